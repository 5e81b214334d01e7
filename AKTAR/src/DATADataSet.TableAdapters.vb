Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Namespace DATADataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class NORTENIX_STOKTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Created on the first read of Adapter and then reused; Fill points its SelectCommand at
        ''' CommandCollection(0) on each call.
        ''' </summary>
        Private _adapter As OleDbDataAdapter
        
        ''' <summary>
        ''' Each adapter instance creates its own connection on the first read of Connection. It is
        ''' never opened here, because the data adapter opens and closes it around each Fill.
        ''' </summary>
        Private _connection As OleDbConnection
        
        ''' <summary>
        ''' Holds the queries this adapter can run. Index 0 is the SELECT used by Fill, and the
        ''' array is built on the first read of CommandCollection.
        ''' </summary>
        Private _commandCollection() As OleDbCommand
        
        ''' <summary>
        ''' When True, Fill empties the target table first, so the table ends up holding exactly the
        ''' rows read from the database.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' A Boolean field starts as False, so without this line every Fill would add rows to
            ' whatever the table already holds.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                ' Lazy creation: the adapter is built on first use, so constructing the component
                ' creates no database objects until Fill runs.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Connection() As OleDbConnection
            Get
                ' Each instance creates its own connection on first use, so two adapters in this
                ' file never share one.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                ' Reading this property builds the command array and, through
                ' InitCommandCollection, also forces creation of the connection.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' Created without commands; the select command is attached later, in Fill.
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' Jet 4.0 provider with a relative file name. The DATA.mdb that opens is the one in
            ' the process's working directory when the connection opens, and it is the same file
            ' the forms of this program open directly.
            Me._connection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' In Visual Basic the bound in New OleDbCommand(0) {} is the last index, so this array
            ' has exactly one element, at index 0.
            Me._commandCollection = New OleDbCommand(0) {}
            Me._commandCollection(0) = New OleDbCommand()
            ' Going through the Connection property rather than the field makes sure the
            ' connection exists before it is attached.
            Me._commandCollection(0).Connection = Me.Connection
            ' Fill maps the result to the typed table by column name. A column renamed here but
            ' not in the typed table would be added as a new column under the adapter's default
            ' schema action, while the typed column stays empty.
            Me._commandCollection(0).CommandText = "SELECT StokKodu, GrupKodu, GrupAdı, Stokİsmi, Birim, [Satış KDV Oranı], [KDV TİPİ], [FİYAT 1], [FİYAT 2], [FİYAT 3], [FİYAT 4], BARKODU FROM NORTENIX_STOK"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DATADataSet.NORTENIX_STOKDataTable) As Integer
            ' Assigned on every call, so the adapter always runs the index-0 query even if
            ' SelectCommand was changed in between.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' Example: the table holds 5 rows and the query returns 3. With ClearBeforeFill True
            ' the table ends with 3 rows. With False and no primary key on the table, Fill appends
            ' and the table ends with 8; with a key, matching rows are refreshed instead.
            If (Me.ClearBeforeFill = true) Then
                ' A table passed as Nothing fails here with a NullReferenceException when clearing
                ' is on.
                dataTable.Clear
            End If
            ' The adapter opens the closed connection, reads, then closes it again, so callers
            ' need not manage the connection. The result is the number of rows added or refreshed
            ' (3 in the example above), not the table's total.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class NORTENIX_CARITableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Same lazy adapter as in NORTENIX_STOKTableAdapter; Fill gives it its select command on
        ''' each call.
        ''' </summary>
        Private _adapter As OleDbDataAdapter
        
        ''' <summary>
        ''' A connection separate from the other adapters' ones, created on the first read of
        ''' Connection.
        ''' </summary>
        Private _connection As OleDbConnection
        
        ''' <summary>
        ''' One-element array; index 0 is the NORTENIX_CARI SELECT run by Fill.
        ''' </summary>
        Private _commandCollection() As OleDbCommand
        
        ''' <summary>
        ''' Decides whether Fill empties the table before loading; the constructor sets it to True.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Without this, the field would default to False and repeated Fill calls would
            ' accumulate rows.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                ' The first read builds the command and, through Connection, the connection it
                ' runs on.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' Same relative DATA.mdb as the other adapters and the forms, resolved against the
            ' working directory when the connection opens.
            Me._connection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' A bound of 0 gives one slot.
            Me._commandCollection = New OleDbCommand(0) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' These column names must match the typed NORTENIX_CARIDataTable columns, because Fill
            ' maps by name.
            Me._commandCollection(0).CommandText = "SELECT CariKodu, İsim1, İsim2, Adres1, Adres2, PostaKodu, İlçe, İl, Telefon, Fax, VergiDairesi, VergiNumarası FROM NORTENIX_CARI"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DATADataSet.NORTENIX_CARIDataTable) As Integer
            ' Rebinds the index-0 select command on each call.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With clearing off, the rows read are appended to or merged into what the table
            ' already holds, as traced in NORTENIX_STOKTableAdapter.Fill.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Returns the count of rows loaded by this call; the adapter opens and closes the
            ' connection itself.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class OZELKOD_FATURATableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Created lazily by Adapter; Fill assigns its select command.
        ''' </summary>
        Private _adapter As OleDbDataAdapter
        
        ''' <summary>
        ''' This adapter's own connection, created lazily and left closed between Fill calls.
        ''' </summary>
        Private _connection As OleDbConnection
        
        ''' <summary>
        ''' A single command, at index 0, reading OZELKOD_FATURA.
        ''' </summary>
        Private _commandCollection() As OleDbCommand
        
        ''' <summary>
        ''' True after construction, so each Fill replaces the table's contents.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Makes a freshly built adapter replace rather than add to the rows already in the
            ' table.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                ' Building the command here also creates the connection, through the Connection
                ' property.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' Same relative Jet database file as the other adapters in this file.
            Me._connection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' Upper bound 0, so one command.
            Me._commandCollection = New OleDbCommand(0) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Reads every row with no WHERE or ORDER BY, so the order of rows in the filled table
            ' is whatever Jet returns.
            Me._commandCollection(0).CommandText = "SELECT KODU, ADI FROM OZELKOD_FATURA"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DATADataSet.OZELKOD_FATURADataTable) As Integer
            ' The select command is reassigned on each call, so the adapter always runs index 0.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' Clearing first means a table holding 10 rows, filled from a table of 4, ends with 4.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The adapter opens the connection if it is closed and closes it afterwards; the
            ' returned count covers only the rows of this call.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class BANKATableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Lazily created; Fill attaches the BANKA select command to it on each call.
        ''' </summary>
        Private _adapter As OleDbDataAdapter
        
        ''' <summary>
        ''' Own connection per adapter instance, opened only for the duration of Fill by the
        ''' adapter.
        ''' </summary>
        Private _connection As OleDbConnection
        
        ''' <summary>
        ''' One-element array whose index 0 is the BANKA SELECT.
        ''' </summary>
        Private _commandCollection() As OleDbCommand
        
        ''' <summary>
        ''' Set True in the constructor; when False, Fill keeps existing rows.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The field would otherwise start as False and Fill would keep earlier rows.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Connection() As OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As OleDbCommand()
            Get
                ' The first access builds both the command and, through Connection, its
                ' connection.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New OleDbDataAdapter()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' Same relative DATA.mdb file that FBankaWin opens with an identical connection
            ' string.
            Me._connection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' One slot, index 0.
            Me._commandCollection = New OleDbCommand(0) {}
            Me._commandCollection(0) = New OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Same columns that FBankaWin reads, but without its ORDER BY BankaAdı, so rows come
            ' in no guaranteed order.
            Me._commandCollection(0).CommandText = "SELECT BankaKodu, BankaAdı, Şube, HesapNo, IBAN FROM BANKA"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DATADataSet.BANKADataTable) As Integer
            ' Uses index 0 on each call, whatever SelectCommand held before.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' When True the table is emptied, so the result reflects only the database rows.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The adapter opens and closes the connection around the read; the return value is the
            ' number of rows added or refreshed.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
End Namespace
