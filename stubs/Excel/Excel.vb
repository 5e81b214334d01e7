' Stand-in for Microsoft Excel as the program drives it late bound through
' CreateObject("Excel.Application"): Workbooks.Add, Worksheets(1), Range(...).Value / .Font.Bold,
' QueryTables.Add(connection, destination, sql).Refresh, SaveAs, Close, DisplayAlerts and Quit. Mono's CreateObject
' makes the class whose ProgId fits. The sheet keeps the cells it is given; a query table runs
' its SQL through System.Data.OleDb; SaveAs writes the first sheet to the named file as plain
' text, one row a line, cells separated by tabs.
Imports System.Data.OleDb
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Global.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
        ' No dialog is ever shown: SaveAs overwrites without asking.
        Public Property DisplayAlerts As Boolean = True

        ' Nothing stays open: SaveAs has written and closed its file.
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Add() As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly Sayfalar As New List(Of Worksheet) From {New Worksheet}

        Public Function Worksheets(ByVal Index As Integer) As Worksheet
            Return Sayfalar(Index - 1)
        End Function

        Public Sub SaveAs(ByVal Filename As String)
            File.WriteAllText(Filename, Sayfalar(0).Metin(), Encoding.UTF8)
        End Sub

        ' Nothing is kept open between calls, so closing has nothing to write or release.
        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class Worksheet
        ' Cells by (row, column), both from 1.
        Friend ReadOnly Hucreler As New Dictionary(Of Tuple(Of Integer, Integer), Object)
        Public ReadOnly Property QueryTables As QueryTables

        Public Sub New()
            QueryTables = New QueryTables(Me)
        End Sub

        Public Function Range(ByVal Cell1 As String) As Range
            Return New Range(Me, Cell1)
        End Function

        ' The used cells as text: rows from 1 to the last used one, columns from 1 to the last
        ' used one, tabs between cells.
        Friend Function Metin() As String
            Dim sonSatir As Integer = 0, sonSutun As Integer = 0
            For Each k In Hucreler.Keys
                sonSatir = Math.Max(sonSatir, k.Item1)
                sonSutun = Math.Max(sonSutun, k.Item2)
            Next
            Dim yazi As New StringBuilder
            For satir As Integer = 1 To sonSatir
                Dim hucre(sonSutun - 1) As String
                For sutun As Integer = 1 To sonSutun
                    Dim deger As Object = Nothing
                    Hucreler.TryGetValue(Tuple.Create(satir, sutun), deger)
                    hucre(sutun - 1) = HucreMetni(deger)
                Next
                yazi.Append(String.Join(vbTab, hucre)).Append(vbCrLf)
            Next
            Return yazi.ToString()
        End Function

        ' A date without a time shows as the short date, as Excel shows it.
        Private Shared Function HucreMetni(ByVal deger As Object) As String
            If TypeOf deger Is Date AndAlso CDate(deger).TimeOfDay = TimeSpan.Zero Then
                Return CDate(deger).ToShortDateString()
            End If
            Return Convert.ToString(deger)
        End Function
    End Class

    ''' <summary>
    ''' A block of cells given by an address such as "A1", "A2:E6" or "A2:A3:E2" (the smallest
    ''' block holding every cell named).
    ''' </summary>
    Public Class Range
        Private ReadOnly Sayfa As Worksheet
        Friend ReadOnly IlkSatir, IlkSutun, SonSatir, SonSutun As Integer
        Public ReadOnly Property Font As New Font

        Friend Sub New(ByVal sayfa As Worksheet, ByVal adres As String)
            Me.Sayfa = sayfa
            IlkSatir = Integer.MaxValue : IlkSutun = Integer.MaxValue
            For Each hucre In adres.Replace("$", "").ToUpperInvariant().Split(":"c)
                Dim sutun As Integer = 0, i As Integer = 0
                While Char.IsLetter(hucre(i))
                    sutun = sutun * 26 + (AscW(hucre(i)) - AscW("A"c) + 1)
                    i += 1
                End While
                Dim satir As Integer = Integer.Parse(hucre.Substring(i))
                IlkSatir = Math.Min(IlkSatir, satir) : SonSatir = Math.Max(SonSatir, satir)
                IlkSutun = Math.Min(IlkSutun, sutun) : SonSutun = Math.Max(SonSutun, sutun)
            Next
        End Sub

        Public WriteOnly Property Value As Object
            Set(ByVal deger As Object)
                For satir As Integer = IlkSatir To SonSatir
                    For sutun As Integer = IlkSutun To SonSutun
                        Sayfa.Hucreler(Tuple.Create(satir, sutun)) = deger
                    Next
                Next
            End Set
        End Property
    End Class

    ' Plain text has no bold: the setting is kept on the object only.
    Public Class Font
        Public Property Bold As Boolean
    End Class

    Public Class QueryTables
        Private ReadOnly Sayfa As Worksheet

        Friend Sub New(ByVal sayfa As Worksheet)
            Me.Sayfa = sayfa
        End Sub

        Public Function Add(ByVal Connection As String, ByVal Destination As Range, ByVal Sql As String) As QueryTable
            Return New QueryTable(Sayfa, Connection, Destination, Sql)
        End Function
    End Class

    ''' <summary>
    ''' An "OLEDB;..." query: Refresh runs the SQL and writes the field names, then the rows, from
    ''' the destination cell on.
    ''' </summary>
    Public Class QueryTable
        Private ReadOnly Sayfa As Worksheet
        Private ReadOnly BaglantiMetni, Sorgu As String
        Private ReadOnly Hedef As Range

        Friend Sub New(ByVal sayfa As Worksheet, ByVal connection As String, ByVal destination As Range, ByVal sql As String)
            Me.Sayfa = sayfa
            ' The connection is "OLEDB;" and then an OLE DB connection string.
            BaglantiMetni = connection.Substring(connection.IndexOf(";"c) + 1)
            Hedef = destination
            Sorgu = sql
        End Sub

        Public Sub Refresh(ByVal BackgroundQuery As Boolean)
            Dim tablo As New DataTable
            Dim baglanti As New OleDbConnection(BaglantiMetni)
            Dim adaptor As New OleDbDataAdapter(Sorgu, baglanti)
            baglanti.Open()
            adaptor.Fill(tablo)
            baglanti.Close()
            For sutun As Integer = 0 To tablo.Columns.Count - 1
                Sayfa.Hucreler(Tuple.Create(Hedef.IlkSatir, Hedef.IlkSutun + sutun)) = tablo.Columns(sutun).ColumnName
            Next
            For satir As Integer = 0 To tablo.Rows.Count - 1
                For sutun As Integer = 0 To tablo.Columns.Count - 1
                    Dim deger As Object = tablo.Rows(satir)(sutun)
                    Sayfa.Hucreler(Tuple.Create(Hedef.IlkSatir + 1 + satir, Hedef.IlkSutun + sutun)) = If(IsDBNull(deger), Nothing, deger)
                Next
            Next
        End Sub
    End Class

End Namespace
