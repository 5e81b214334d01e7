' Stands in for System.Data.OleDb.OleDbParameter and OleDbParameterCollection with the Jet provider:
' they only hold the values, which OleDbCommand hands to SQLite (Mono.Data.Sqlite) by position.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Overrides Property DbType As DbType = DbType.Object
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        ''' <summary>
        ''' Starts as Nothing here; the real ParameterName defaults to an empty string.
        ''' </summary>
        Public Overrides Property ParameterName As String
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
            DbType = DbType.Object
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly Items As New List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter(parameterName, value)
            Items.Add(p)
            Return p
        End Function

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return Items(index)
            End Get
            Set(ByVal value As OleDbParameter)
                Items(index) = value
            End Set
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return Items
            End Get
        End Property

        Public Overrides Function Add(ByVal value As Object) As Integer
            ' Nothing is added without a check here, where the real Add throws
            ' ArgumentNullException.
            Items.Add(CType(value, OleDbParameter))
            Return Items.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each v In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            Items.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return Items.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(Items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return Items.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return Items(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            ' An unknown name gives -1, so the list throws ArgumentOutOfRangeException where the
            ' real collection throws IndexOutOfRangeException; RemoveAt and SetParameter by name
            ' do the same.
            Return Items(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return Items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return Items.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            Items.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            Items.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            Items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            Items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            Items(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            Items(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

End Namespace
