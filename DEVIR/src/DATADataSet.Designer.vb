'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DATADataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DATADataSet
    Inherits Global.System.Data.DataSet
    
    Private tableNORTENIX_SATIS_FATURA_HARE As NORTENIX_SATIS_FATURA_HAREDataTable
    
    Private tableNORTENIX_SATIS_FATURA_BILGI As NORTENIX_SATIS_FATURA_BILGIDataTable
    
    Private tableNORTENIX_CARI As NORTENIX_CARIDataTable
    
    Private tableNORTENIX_STOK As NORTENIX_STOKDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("NORTENIX_SATIS_FATURA_HARE")) Is Nothing) Then
                MyBase.Tables.Add(New NORTENIX_SATIS_FATURA_HAREDataTable(ds.Tables("NORTENIX_SATIS_FATURA_HARE")))
            End If
            If (Not (ds.Tables("NORTENIX_SATIS_FATURA_BILGI")) Is Nothing) Then
                MyBase.Tables.Add(New NORTENIX_SATIS_FATURA_BILGIDataTable(ds.Tables("NORTENIX_SATIS_FATURA_BILGI")))
            End If
            If (Not (ds.Tables("NORTENIX_CARI")) Is Nothing) Then
                MyBase.Tables.Add(New NORTENIX_CARIDataTable(ds.Tables("NORTENIX_CARI")))
            End If
            If (Not (ds.Tables("NORTENIX_STOK")) Is Nothing) Then
                MyBase.Tables.Add(New NORTENIX_STOKDataTable(ds.Tables("NORTENIX_STOK")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NORTENIX_SATIS_FATURA_HARE() As NORTENIX_SATIS_FATURA_HAREDataTable
        Get
            Return Me.tableNORTENIX_SATIS_FATURA_HARE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NORTENIX_SATIS_FATURA_BILGI() As NORTENIX_SATIS_FATURA_BILGIDataTable
        Get
            Return Me.tableNORTENIX_SATIS_FATURA_BILGI
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NORTENIX_CARI() As NORTENIX_CARIDataTable
        Get
            Return Me.tableNORTENIX_CARI
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NORTENIX_STOK() As NORTENIX_STOKDataTable
        Get
            Return Me.tableNORTENIX_STOK
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DATADataSet = CType(MyBase.Clone,DATADataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("NORTENIX_SATIS_FATURA_HARE")) Is Nothing) Then
                MyBase.Tables.Add(New NORTENIX_SATIS_FATURA_HAREDataTable(ds.Tables("NORTENIX_SATIS_FATURA_HARE")))
            End If
            If (Not (ds.Tables("NORTENIX_SATIS_FATURA_BILGI")) Is Nothing) Then
                MyBase.Tables.Add(New NORTENIX_SATIS_FATURA_BILGIDataTable(ds.Tables("NORTENIX_SATIS_FATURA_BILGI")))
            End If
            If (Not (ds.Tables("NORTENIX_CARI")) Is Nothing) Then
                MyBase.Tables.Add(New NORTENIX_CARIDataTable(ds.Tables("NORTENIX_CARI")))
            End If
            If (Not (ds.Tables("NORTENIX_STOK")) Is Nothing) Then
                MyBase.Tables.Add(New NORTENIX_STOKDataTable(ds.Tables("NORTENIX_STOK")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableNORTENIX_SATIS_FATURA_HARE = CType(MyBase.Tables("NORTENIX_SATIS_FATURA_HARE"),NORTENIX_SATIS_FATURA_HAREDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNORTENIX_SATIS_FATURA_HARE) Is Nothing) Then
                Me.tableNORTENIX_SATIS_FATURA_HARE.InitVars
            End If
        End If
        Me.tableNORTENIX_SATIS_FATURA_BILGI = CType(MyBase.Tables("NORTENIX_SATIS_FATURA_BILGI"),NORTENIX_SATIS_FATURA_BILGIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNORTENIX_SATIS_FATURA_BILGI) Is Nothing) Then
                Me.tableNORTENIX_SATIS_FATURA_BILGI.InitVars
            End If
        End If
        Me.tableNORTENIX_CARI = CType(MyBase.Tables("NORTENIX_CARI"),NORTENIX_CARIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNORTENIX_CARI) Is Nothing) Then
                Me.tableNORTENIX_CARI.InitVars
            End If
        End If
        Me.tableNORTENIX_STOK = CType(MyBase.Tables("NORTENIX_STOK"),NORTENIX_STOKDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNORTENIX_STOK) Is Nothing) Then
                Me.tableNORTENIX_STOK.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DATADataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DATADataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableNORTENIX_SATIS_FATURA_HARE = New NORTENIX_SATIS_FATURA_HAREDataTable
        MyBase.Tables.Add(Me.tableNORTENIX_SATIS_FATURA_HARE)
        Me.tableNORTENIX_SATIS_FATURA_BILGI = New NORTENIX_SATIS_FATURA_BILGIDataTable
        MyBase.Tables.Add(Me.tableNORTENIX_SATIS_FATURA_BILGI)
        Me.tableNORTENIX_CARI = New NORTENIX_CARIDataTable
        MyBase.Tables.Add(Me.tableNORTENIX_CARI)
        Me.tableNORTENIX_STOK = New NORTENIX_STOKDataTable
        MyBase.Tables.Add(Me.tableNORTENIX_STOK)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeNORTENIX_SATIS_FATURA_HARE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeNORTENIX_SATIS_FATURA_BILGI() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeNORTENIX_CARI() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeNORTENIX_STOK() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DATADataSet = New DATADataSet
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub NORTENIX_SATIS_FATURA_HARERowChangeEventHandler(ByVal sender As Object, ByVal e As NORTENIX_SATIS_FATURA_HARERowChangeEvent)
    
    Public Delegate Sub NORTENIX_SATIS_FATURA_BILGIRowChangeEventHandler(ByVal sender As Object, ByVal e As NORTENIX_SATIS_FATURA_BILGIRowChangeEvent)
    
    Public Delegate Sub NORTENIX_CARIRowChangeEventHandler(ByVal sender As Object, ByVal e As NORTENIX_CARIRowChangeEvent)
    
    Public Delegate Sub NORTENIX_STOKRowChangeEventHandler(ByVal sender As Object, ByVal e As NORTENIX_STOKRowChangeEvent)
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class NORTENIX_SATIS_FATURA_HAREDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnHBelgeNo As Global.System.Data.DataColumn
        
        Private columnHStokKodu As Global.System.Data.DataColumn
        
        Private columnHStokAdı As Global.System.Data.DataColumn
        
        Private columnHKdvOranı As Global.System.Data.DataColumn
        
        Private columnHBirim As Global.System.Data.DataColumn
        
        Private columnHMiktar As Global.System.Data.DataColumn
        
        Private columnHFiyat As Global.System.Data.DataColumn
        
        Private columnHTutar As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "NORTENIX_SATIS_FATURA_HARE"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HBelgeNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHBelgeNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HStokKoduColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHStokKodu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HStokAdıColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHStokAdı
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HKdvOranıColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHKdvOranı
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HBirimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHBirim
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HMiktarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHMiktar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HFiyatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHFiyat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HTutarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHTutar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As NORTENIX_SATIS_FATURA_HARERow
            Get
                Return CType(Me.Rows(index),NORTENIX_SATIS_FATURA_HARERow)
            End Get
        End Property
        
        Public Event NORTENIX_SATIS_FATURA_HARERowChanging As NORTENIX_SATIS_FATURA_HARERowChangeEventHandler
        
        Public Event NORTENIX_SATIS_FATURA_HARERowChanged As NORTENIX_SATIS_FATURA_HARERowChangeEventHandler
        
        Public Event NORTENIX_SATIS_FATURA_HARERowDeleting As NORTENIX_SATIS_FATURA_HARERowChangeEventHandler
        
        Public Event NORTENIX_SATIS_FATURA_HARERowDeleted As NORTENIX_SATIS_FATURA_HARERowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddNORTENIX_SATIS_FATURA_HARERow(ByVal row As NORTENIX_SATIS_FATURA_HARERow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddNORTENIX_SATIS_FATURA_HARERow(ByVal HBelgeNo As String, ByVal HStokKodu As String, ByVal HStokAdı As String, ByVal HKdvOranı As String, ByVal HBirim As String, ByVal HMiktar As String, ByVal HFiyat As String, ByVal HTutar As String) As NORTENIX_SATIS_FATURA_HARERow
            Dim rowNORTENIX_SATIS_FATURA_HARERow As NORTENIX_SATIS_FATURA_HARERow = CType(Me.NewRow,NORTENIX_SATIS_FATURA_HARERow)
            Dim columnValuesArray() As Object = New Object() {HBelgeNo, HStokKodu, HStokAdı, HKdvOranı, HBirim, HMiktar, HFiyat, HTutar}
            rowNORTENIX_SATIS_FATURA_HARERow.ItemArray = columnValuesArray
            Me.Rows.Add(rowNORTENIX_SATIS_FATURA_HARERow)
            Return rowNORTENIX_SATIS_FATURA_HARERow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As NORTENIX_SATIS_FATURA_HAREDataTable = CType(MyBase.Clone,NORTENIX_SATIS_FATURA_HAREDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NORTENIX_SATIS_FATURA_HAREDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnHBelgeNo = MyBase.Columns("HBelgeNo")
            Me.columnHStokKodu = MyBase.Columns("HStokKodu")
            Me.columnHStokAdı = MyBase.Columns("HStokAdı")
            Me.columnHKdvOranı = MyBase.Columns("HKdvOranı")
            Me.columnHBirim = MyBase.Columns("HBirim")
            Me.columnHMiktar = MyBase.Columns("HMiktar")
            Me.columnHFiyat = MyBase.Columns("HFiyat")
            Me.columnHTutar = MyBase.Columns("HTutar")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnHBelgeNo = New Global.System.Data.DataColumn("HBelgeNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHBelgeNo)
            Me.columnHStokKodu = New Global.System.Data.DataColumn("HStokKodu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHStokKodu)
            Me.columnHStokAdı = New Global.System.Data.DataColumn("HStokAdı", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHStokAdı)
            Me.columnHKdvOranı = New Global.System.Data.DataColumn("HKdvOranı", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHKdvOranı)
            Me.columnHBirim = New Global.System.Data.DataColumn("HBirim", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHBirim)
            Me.columnHMiktar = New Global.System.Data.DataColumn("HMiktar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHMiktar)
            Me.columnHFiyat = New Global.System.Data.DataColumn("HFiyat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHFiyat)
            Me.columnHTutar = New Global.System.Data.DataColumn("HTutar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHTutar)
            Me.columnHBelgeNo.MaxLength = 50
            Me.columnHStokKodu.MaxLength = 50
            Me.columnHStokAdı.MaxLength = 50
            Me.columnHKdvOranı.MaxLength = 50
            Me.columnHBirim.MaxLength = 50
            Me.columnHMiktar.MaxLength = 50
            Me.columnHFiyat.MaxLength = 50
            Me.columnHTutar.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewNORTENIX_SATIS_FATURA_HARERow() As NORTENIX_SATIS_FATURA_HARERow
            Return CType(Me.NewRow,NORTENIX_SATIS_FATURA_HARERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New NORTENIX_SATIS_FATURA_HARERow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NORTENIX_SATIS_FATURA_HARERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.NORTENIX_SATIS_FATURA_HARERowChangedEvent) Is Nothing) Then
                RaiseEvent NORTENIX_SATIS_FATURA_HARERowChanged(Me, New NORTENIX_SATIS_FATURA_HARERowChangeEvent(CType(e.Row,NORTENIX_SATIS_FATURA_HARERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.NORTENIX_SATIS_FATURA_HARERowChangingEvent) Is Nothing) Then
                RaiseEvent NORTENIX_SATIS_FATURA_HARERowChanging(Me, New NORTENIX_SATIS_FATURA_HARERowChangeEvent(CType(e.Row,NORTENIX_SATIS_FATURA_HARERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.NORTENIX_SATIS_FATURA_HARERowDeletedEvent) Is Nothing) Then
                RaiseEvent NORTENIX_SATIS_FATURA_HARERowDeleted(Me, New NORTENIX_SATIS_FATURA_HARERowChangeEvent(CType(e.Row,NORTENIX_SATIS_FATURA_HARERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.NORTENIX_SATIS_FATURA_HARERowDeletingEvent) Is Nothing) Then
                RaiseEvent NORTENIX_SATIS_FATURA_HARERowDeleting(Me, New NORTENIX_SATIS_FATURA_HARERowChangeEvent(CType(e.Row,NORTENIX_SATIS_FATURA_HARERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveNORTENIX_SATIS_FATURA_HARERow(ByVal row As NORTENIX_SATIS_FATURA_HARERow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DATADataSet = New DATADataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "NORTENIX_SATIS_FATURA_HAREDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
        
        Private Sub NORTENIX_SATIS_FATURA_HAREDataTable_NORTENIX_SATIS_FATURA_HARERowChanging(ByVal sender As Object, ByVal e As NORTENIX_SATIS_FATURA_HARERowChangeEvent) Handles Me.NORTENIX_SATIS_FATURA_HARERowChanging
        End Sub
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class NORTENIX_SATIS_FATURA_BILGIDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnBBelgeNo As Global.System.Data.DataColumn
        
        Private columnBTipi As Global.System.Data.DataColumn
        
        Private columnBAçıklama As Global.System.Data.DataColumn
        
        Private columnBCariKodu As Global.System.Data.DataColumn
        
        Private columnBÜnvan As Global.System.Data.DataColumn
        
        Private columnBAy As Global.System.Data.DataColumn
        
        Private columnBGün As Global.System.Data.DataColumn
        
        Private columnBToplam As Global.System.Data.DataColumn
        
        Private columnBKDV As Global.System.Data.DataColumn
        
        Private columnBYekün As Global.System.Data.DataColumn
        
        Private columnBAçıklama1 As Global.System.Data.DataColumn
        
        Private columnBAçıklama2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "NORTENIX_SATIS_FATURA_BILGI"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BBelgeNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBBelgeNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BTipiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBTipi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BAçıklamaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBAçıklama
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BCariKoduColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBCariKodu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BÜnvanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBÜnvan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BAyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBAy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BGünColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBGün
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BToplamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBToplam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BKDVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKDV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BYekünColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBYekün
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BAçıklama1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBAçıklama1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BAçıklama2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBAçıklama2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As NORTENIX_SATIS_FATURA_BILGIRow
            Get
                Return CType(Me.Rows(index),NORTENIX_SATIS_FATURA_BILGIRow)
            End Get
        End Property
        
        Public Event NORTENIX_SATIS_FATURA_BILGIRowChanging As NORTENIX_SATIS_FATURA_BILGIRowChangeEventHandler
        
        Public Event NORTENIX_SATIS_FATURA_BILGIRowChanged As NORTENIX_SATIS_FATURA_BILGIRowChangeEventHandler
        
        Public Event NORTENIX_SATIS_FATURA_BILGIRowDeleting As NORTENIX_SATIS_FATURA_BILGIRowChangeEventHandler
        
        Public Event NORTENIX_SATIS_FATURA_BILGIRowDeleted As NORTENIX_SATIS_FATURA_BILGIRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddNORTENIX_SATIS_FATURA_BILGIRow(ByVal row As NORTENIX_SATIS_FATURA_BILGIRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddNORTENIX_SATIS_FATURA_BILGIRow(ByVal BBelgeNo As String, ByVal BTipi As String, ByVal BAçıklama As String, ByVal BCariKodu As String, ByVal BÜnvan As String, ByVal BAy As String, ByVal BGün As String, ByVal BToplam As String, ByVal BKDV As String, ByVal BYekün As String, ByVal BAçıklama1 As String, ByVal BAçıklama2 As String) As NORTENIX_SATIS_FATURA_BILGIRow
            Dim rowNORTENIX_SATIS_FATURA_BILGIRow As NORTENIX_SATIS_FATURA_BILGIRow = CType(Me.NewRow,NORTENIX_SATIS_FATURA_BILGIRow)
            Dim columnValuesArray() As Object = New Object() {BBelgeNo, BTipi, BAçıklama, BCariKodu, BÜnvan, BAy, BGün, BToplam, BKDV, BYekün, BAçıklama1, BAçıklama2}
            rowNORTENIX_SATIS_FATURA_BILGIRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowNORTENIX_SATIS_FATURA_BILGIRow)
            Return rowNORTENIX_SATIS_FATURA_BILGIRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As NORTENIX_SATIS_FATURA_BILGIDataTable = CType(MyBase.Clone,NORTENIX_SATIS_FATURA_BILGIDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NORTENIX_SATIS_FATURA_BILGIDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnBBelgeNo = MyBase.Columns("BBelgeNo")
            Me.columnBTipi = MyBase.Columns("BTipi")
            Me.columnBAçıklama = MyBase.Columns("BAçıklama")
            Me.columnBCariKodu = MyBase.Columns("BCariKodu")
            Me.columnBÜnvan = MyBase.Columns("BÜnvan")
            Me.columnBAy = MyBase.Columns("BAy")
            Me.columnBGün = MyBase.Columns("BGün")
            Me.columnBToplam = MyBase.Columns("BToplam")
            Me.columnBKDV = MyBase.Columns("BKDV")
            Me.columnBYekün = MyBase.Columns("BYekün")
            Me.columnBAçıklama1 = MyBase.Columns("BAçıklama1")
            Me.columnBAçıklama2 = MyBase.Columns("BAçıklama2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnBBelgeNo = New Global.System.Data.DataColumn("BBelgeNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBBelgeNo)
            Me.columnBTipi = New Global.System.Data.DataColumn("BTipi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTipi)
            Me.columnBAçıklama = New Global.System.Data.DataColumn("BAçıklama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBAçıklama)
            Me.columnBCariKodu = New Global.System.Data.DataColumn("BCariKodu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBCariKodu)
            Me.columnBÜnvan = New Global.System.Data.DataColumn("BÜnvan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBÜnvan)
            Me.columnBAy = New Global.System.Data.DataColumn("BAy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBAy)
            Me.columnBGün = New Global.System.Data.DataColumn("BGün", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBGün)
            Me.columnBToplam = New Global.System.Data.DataColumn("BToplam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBToplam)
            Me.columnBKDV = New Global.System.Data.DataColumn("BKDV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKDV)
            Me.columnBYekün = New Global.System.Data.DataColumn("BYekün", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBYekün)
            Me.columnBAçıklama1 = New Global.System.Data.DataColumn("BAçıklama1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBAçıklama1)
            Me.columnBAçıklama2 = New Global.System.Data.DataColumn("BAçıklama2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBAçıklama2)
            Me.columnBBelgeNo.AllowDBNull = false
            Me.columnBBelgeNo.MaxLength = 50
            Me.columnBTipi.MaxLength = 50
            Me.columnBAçıklama.MaxLength = 50
            Me.columnBCariKodu.MaxLength = 50
            Me.columnBÜnvan.MaxLength = 50
            Me.columnBAy.MaxLength = 50
            Me.columnBGün.MaxLength = 50
            Me.columnBToplam.MaxLength = 50
            Me.columnBKDV.MaxLength = 50
            Me.columnBYekün.MaxLength = 50
            Me.columnBAçıklama1.MaxLength = 50
            Me.columnBAçıklama2.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewNORTENIX_SATIS_FATURA_BILGIRow() As NORTENIX_SATIS_FATURA_BILGIRow
            Return CType(Me.NewRow,NORTENIX_SATIS_FATURA_BILGIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New NORTENIX_SATIS_FATURA_BILGIRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NORTENIX_SATIS_FATURA_BILGIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.NORTENIX_SATIS_FATURA_BILGIRowChangedEvent) Is Nothing) Then
                RaiseEvent NORTENIX_SATIS_FATURA_BILGIRowChanged(Me, New NORTENIX_SATIS_FATURA_BILGIRowChangeEvent(CType(e.Row,NORTENIX_SATIS_FATURA_BILGIRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.NORTENIX_SATIS_FATURA_BILGIRowChangingEvent) Is Nothing) Then
                RaiseEvent NORTENIX_SATIS_FATURA_BILGIRowChanging(Me, New NORTENIX_SATIS_FATURA_BILGIRowChangeEvent(CType(e.Row,NORTENIX_SATIS_FATURA_BILGIRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.NORTENIX_SATIS_FATURA_BILGIRowDeletedEvent) Is Nothing) Then
                RaiseEvent NORTENIX_SATIS_FATURA_BILGIRowDeleted(Me, New NORTENIX_SATIS_FATURA_BILGIRowChangeEvent(CType(e.Row,NORTENIX_SATIS_FATURA_BILGIRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.NORTENIX_SATIS_FATURA_BILGIRowDeletingEvent) Is Nothing) Then
                RaiseEvent NORTENIX_SATIS_FATURA_BILGIRowDeleting(Me, New NORTENIX_SATIS_FATURA_BILGIRowChangeEvent(CType(e.Row,NORTENIX_SATIS_FATURA_BILGIRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveNORTENIX_SATIS_FATURA_BILGIRow(ByVal row As NORTENIX_SATIS_FATURA_BILGIRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DATADataSet = New DATADataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "NORTENIX_SATIS_FATURA_BILGIDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class NORTENIX_CARIDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnCariKodu As Global.System.Data.DataColumn
        
        Private columnİsim1 As Global.System.Data.DataColumn
        
        Private columnİsim2 As Global.System.Data.DataColumn
        
        Private columnAdres1 As Global.System.Data.DataColumn
        
        Private columnAdres2 As Global.System.Data.DataColumn
        
        Private columnPostaKodu As Global.System.Data.DataColumn
        
        Private columnİlçe As Global.System.Data.DataColumn
        
        Private columnİl As Global.System.Data.DataColumn
        
        Private columnTelefon As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnVergiDairesi As Global.System.Data.DataColumn
        
        Private columnVergiNumarası As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "NORTENIX_CARI"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CariKoduColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCariKodu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property İsim1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnİsim1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property İsim2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnİsim2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Adres1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdres1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Adres2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdres2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostaKoduColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostaKodu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property İlçeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnİlçe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property İlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnİl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TelefonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelefon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VergiDairesiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVergiDairesi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VergiNumarasıColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVergiNumarası
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As NORTENIX_CARIRow
            Get
                Return CType(Me.Rows(index),NORTENIX_CARIRow)
            End Get
        End Property
        
        Public Event NORTENIX_CARIRowChanging As NORTENIX_CARIRowChangeEventHandler
        
        Public Event NORTENIX_CARIRowChanged As NORTENIX_CARIRowChangeEventHandler
        
        Public Event NORTENIX_CARIRowDeleting As NORTENIX_CARIRowChangeEventHandler
        
        Public Event NORTENIX_CARIRowDeleted As NORTENIX_CARIRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddNORTENIX_CARIRow(ByVal row As NORTENIX_CARIRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddNORTENIX_CARIRow(ByVal CariKodu As String, ByVal İsim1 As String, ByVal İsim2 As String, ByVal Adres1 As String, ByVal Adres2 As String, ByVal PostaKodu As String, ByVal İlçe As String, ByVal İl As String, ByVal Telefon As String, ByVal Fax As String, ByVal VergiDairesi As String, ByVal VergiNumarası As String) As NORTENIX_CARIRow
            Dim rowNORTENIX_CARIRow As NORTENIX_CARIRow = CType(Me.NewRow,NORTENIX_CARIRow)
            Dim columnValuesArray() As Object = New Object() {CariKodu, İsim1, İsim2, Adres1, Adres2, PostaKodu, İlçe, İl, Telefon, Fax, VergiDairesi, VergiNumarası}
            rowNORTENIX_CARIRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowNORTENIX_CARIRow)
            Return rowNORTENIX_CARIRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByCariKodu(ByVal CariKodu As String) As NORTENIX_CARIRow
            Return CType(Me.Rows.Find(New Object() {CariKodu}),NORTENIX_CARIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As NORTENIX_CARIDataTable = CType(MyBase.Clone,NORTENIX_CARIDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NORTENIX_CARIDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCariKodu = MyBase.Columns("CariKodu")
            Me.columnİsim1 = MyBase.Columns("İsim1")
            Me.columnİsim2 = MyBase.Columns("İsim2")
            Me.columnAdres1 = MyBase.Columns("Adres1")
            Me.columnAdres2 = MyBase.Columns("Adres2")
            Me.columnPostaKodu = MyBase.Columns("PostaKodu")
            Me.columnİlçe = MyBase.Columns("İlçe")
            Me.columnİl = MyBase.Columns("İl")
            Me.columnTelefon = MyBase.Columns("Telefon")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnVergiDairesi = MyBase.Columns("VergiDairesi")
            Me.columnVergiNumarası = MyBase.Columns("VergiNumarası")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCariKodu = New Global.System.Data.DataColumn("CariKodu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCariKodu)
            Me.columnİsim1 = New Global.System.Data.DataColumn("İsim1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnİsim1)
            Me.columnİsim2 = New Global.System.Data.DataColumn("İsim2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnİsim2)
            Me.columnAdres1 = New Global.System.Data.DataColumn("Adres1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdres1)
            Me.columnAdres2 = New Global.System.Data.DataColumn("Adres2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdres2)
            Me.columnPostaKodu = New Global.System.Data.DataColumn("PostaKodu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostaKodu)
            Me.columnİlçe = New Global.System.Data.DataColumn("İlçe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnİlçe)
            Me.columnİl = New Global.System.Data.DataColumn("İl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnİl)
            Me.columnTelefon = New Global.System.Data.DataColumn("Telefon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelefon)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnVergiDairesi = New Global.System.Data.DataColumn("VergiDairesi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVergiDairesi)
            Me.columnVergiNumarası = New Global.System.Data.DataColumn("VergiNumarası", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVergiNumarası)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCariKodu}, true))
            Me.columnCariKodu.AllowDBNull = false
            Me.columnCariKodu.Unique = true
            Me.columnCariKodu.MaxLength = 15
            Me.columnİsim1.MaxLength = 25
            Me.columnİsim2.MaxLength = 25
            Me.columnAdres1.MaxLength = 30
            Me.columnAdres2.MaxLength = 30
            Me.columnPostaKodu.MaxLength = 10
            Me.columnİlçe.MaxLength = 15
            Me.columnİl.MaxLength = 15
            Me.columnTelefon.MaxLength = 20
            Me.columnFax.MaxLength = 20
            Me.columnVergiDairesi.MaxLength = 15
            Me.columnVergiNumarası.MaxLength = 15
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewNORTENIX_CARIRow() As NORTENIX_CARIRow
            Return CType(Me.NewRow,NORTENIX_CARIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New NORTENIX_CARIRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NORTENIX_CARIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.NORTENIX_CARIRowChangedEvent) Is Nothing) Then
                RaiseEvent NORTENIX_CARIRowChanged(Me, New NORTENIX_CARIRowChangeEvent(CType(e.Row,NORTENIX_CARIRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.NORTENIX_CARIRowChangingEvent) Is Nothing) Then
                RaiseEvent NORTENIX_CARIRowChanging(Me, New NORTENIX_CARIRowChangeEvent(CType(e.Row,NORTENIX_CARIRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.NORTENIX_CARIRowDeletedEvent) Is Nothing) Then
                RaiseEvent NORTENIX_CARIRowDeleted(Me, New NORTENIX_CARIRowChangeEvent(CType(e.Row,NORTENIX_CARIRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.NORTENIX_CARIRowDeletingEvent) Is Nothing) Then
                RaiseEvent NORTENIX_CARIRowDeleting(Me, New NORTENIX_CARIRowChangeEvent(CType(e.Row,NORTENIX_CARIRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveNORTENIX_CARIRow(ByVal row As NORTENIX_CARIRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DATADataSet = New DATADataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "NORTENIX_CARIDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class NORTENIX_STOKDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnStokKodu As Global.System.Data.DataColumn
        
        Private columnGrupKodu As Global.System.Data.DataColumn
        
        Private columnGrupAdı As Global.System.Data.DataColumn
        
        Private columnStokİsmi As Global.System.Data.DataColumn
        
        Private columnBirim As Global.System.Data.DataColumn
        
        Private columnSatış_KDV_Oranı As Global.System.Data.DataColumn
        
        Private columnKDV_TİPİ As Global.System.Data.DataColumn
        
        Private columnFİYAT_1 As Global.System.Data.DataColumn
        
        Private columnFİYAT_2 As Global.System.Data.DataColumn
        
        Private columnFİYAT_3 As Global.System.Data.DataColumn
        
        Private columnFİYAT_4 As Global.System.Data.DataColumn
        
        Private columnBARKODU As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "NORTENIX_STOK"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StokKoduColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStokKodu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GrupKoduColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrupKodu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GrupAdıColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrupAdı
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StokİsmiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStokİsmi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BirimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBirim
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Satış_KDV_OranıColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSatış_KDV_Oranı
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KDV_TİPİColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKDV_TİPİ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FİYAT_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFİYAT_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FİYAT_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFİYAT_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FİYAT_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFİYAT_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FİYAT_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFİYAT_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BARKODUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBARKODU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As NORTENIX_STOKRow
            Get
                Return CType(Me.Rows(index),NORTENIX_STOKRow)
            End Get
        End Property
        
        Public Event NORTENIX_STOKRowChanging As NORTENIX_STOKRowChangeEventHandler
        
        Public Event NORTENIX_STOKRowChanged As NORTENIX_STOKRowChangeEventHandler
        
        Public Event NORTENIX_STOKRowDeleting As NORTENIX_STOKRowChangeEventHandler
        
        Public Event NORTENIX_STOKRowDeleted As NORTENIX_STOKRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddNORTENIX_STOKRow(ByVal row As NORTENIX_STOKRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddNORTENIX_STOKRow(ByVal StokKodu As String, ByVal GrupKodu As String, ByVal GrupAdı As String, ByVal Stokİsmi As String, ByVal Birim As String, ByVal Satış_KDV_Oranı As String, ByVal KDV_TİPİ As String, ByVal FİYAT_1 As String, ByVal FİYAT_2 As String, ByVal FİYAT_3 As String, ByVal FİYAT_4 As String, ByVal BARKODU As String) As NORTENIX_STOKRow
            Dim rowNORTENIX_STOKRow As NORTENIX_STOKRow = CType(Me.NewRow,NORTENIX_STOKRow)
            Dim columnValuesArray() As Object = New Object() {StokKodu, GrupKodu, GrupAdı, Stokİsmi, Birim, Satış_KDV_Oranı, KDV_TİPİ, FİYAT_1, FİYAT_2, FİYAT_3, FİYAT_4, BARKODU}
            rowNORTENIX_STOKRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowNORTENIX_STOKRow)
            Return rowNORTENIX_STOKRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByStokKodu(ByVal StokKodu As String) As NORTENIX_STOKRow
            Return CType(Me.Rows.Find(New Object() {StokKodu}),NORTENIX_STOKRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As NORTENIX_STOKDataTable = CType(MyBase.Clone,NORTENIX_STOKDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NORTENIX_STOKDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnStokKodu = MyBase.Columns("StokKodu")
            Me.columnGrupKodu = MyBase.Columns("GrupKodu")
            Me.columnGrupAdı = MyBase.Columns("GrupAdı")
            Me.columnStokİsmi = MyBase.Columns("Stokİsmi")
            Me.columnBirim = MyBase.Columns("Birim")
            Me.columnSatış_KDV_Oranı = MyBase.Columns("Satış KDV Oranı")
            Me.columnKDV_TİPİ = MyBase.Columns("KDV TİPİ")
            Me.columnFİYAT_1 = MyBase.Columns("FİYAT 1")
            Me.columnFİYAT_2 = MyBase.Columns("FİYAT 2")
            Me.columnFİYAT_3 = MyBase.Columns("FİYAT 3")
            Me.columnFİYAT_4 = MyBase.Columns("FİYAT 4")
            Me.columnBARKODU = MyBase.Columns("BARKODU")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnStokKodu = New Global.System.Data.DataColumn("StokKodu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStokKodu)
            Me.columnGrupKodu = New Global.System.Data.DataColumn("GrupKodu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrupKodu)
            Me.columnGrupAdı = New Global.System.Data.DataColumn("GrupAdı", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrupAdı)
            Me.columnStokİsmi = New Global.System.Data.DataColumn("Stokİsmi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStokİsmi)
            Me.columnBirim = New Global.System.Data.DataColumn("Birim", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBirim)
            Me.columnSatış_KDV_Oranı = New Global.System.Data.DataColumn("Satış KDV Oranı", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSatış_KDV_Oranı)
            Me.columnKDV_TİPİ = New Global.System.Data.DataColumn("KDV TİPİ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKDV_TİPİ)
            Me.columnFİYAT_1 = New Global.System.Data.DataColumn("FİYAT 1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFİYAT_1)
            Me.columnFİYAT_2 = New Global.System.Data.DataColumn("FİYAT 2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFİYAT_2)
            Me.columnFİYAT_3 = New Global.System.Data.DataColumn("FİYAT 3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFİYAT_3)
            Me.columnFİYAT_4 = New Global.System.Data.DataColumn("FİYAT 4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFİYAT_4)
            Me.columnBARKODU = New Global.System.Data.DataColumn("BARKODU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBARKODU)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnStokKodu}, true))
            Me.columnStokKodu.AllowDBNull = false
            Me.columnStokKodu.Unique = true
            Me.columnStokKodu.MaxLength = 50
            Me.columnGrupKodu.MaxLength = 50
            Me.columnGrupAdı.MaxLength = 50
            Me.columnStokİsmi.MaxLength = 50
            Me.columnBirim.MaxLength = 50
            Me.columnSatış_KDV_Oranı.MaxLength = 50
            Me.columnKDV_TİPİ.MaxLength = 50
            Me.columnFİYAT_1.MaxLength = 50
            Me.columnFİYAT_2.MaxLength = 50
            Me.columnFİYAT_3.MaxLength = 50
            Me.columnFİYAT_4.MaxLength = 50
            Me.columnBARKODU.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewNORTENIX_STOKRow() As NORTENIX_STOKRow
            Return CType(Me.NewRow,NORTENIX_STOKRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New NORTENIX_STOKRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NORTENIX_STOKRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.NORTENIX_STOKRowChangedEvent) Is Nothing) Then
                RaiseEvent NORTENIX_STOKRowChanged(Me, New NORTENIX_STOKRowChangeEvent(CType(e.Row,NORTENIX_STOKRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.NORTENIX_STOKRowChangingEvent) Is Nothing) Then
                RaiseEvent NORTENIX_STOKRowChanging(Me, New NORTENIX_STOKRowChangeEvent(CType(e.Row,NORTENIX_STOKRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.NORTENIX_STOKRowDeletedEvent) Is Nothing) Then
                RaiseEvent NORTENIX_STOKRowDeleted(Me, New NORTENIX_STOKRowChangeEvent(CType(e.Row,NORTENIX_STOKRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.NORTENIX_STOKRowDeletingEvent) Is Nothing) Then
                RaiseEvent NORTENIX_STOKRowDeleting(Me, New NORTENIX_STOKRowChangeEvent(CType(e.Row,NORTENIX_STOKRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveNORTENIX_STOKRow(ByVal row As NORTENIX_STOKRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DATADataSet = New DATADataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "NORTENIX_STOKDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class NORTENIX_SATIS_FATURA_HARERow
        Inherits Global.System.Data.DataRow
        
        Private tableNORTENIX_SATIS_FATURA_HARE As NORTENIX_SATIS_FATURA_HAREDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNORTENIX_SATIS_FATURA_HARE = CType(Me.Table,NORTENIX_SATIS_FATURA_HAREDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HBelgeNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HBelgeNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HBelgeNo' in table 'NORTENIX_SATIS_FATURA_HARE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HBelgeNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HStokKodu() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HStokKoduColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HStokKodu' in table 'NORTENIX_SATIS_FATURA_HARE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HStokKoduColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HStokAdı() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HStokAdıColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HStokAdı' in table 'NORTENIX_SATIS_FATURA_HARE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HStokAdıColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HKdvOranı() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HKdvOranıColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HKdvOranı' in table 'NORTENIX_SATIS_FATURA_HARE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HKdvOranıColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HBirim() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HBirimColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HBirim' in table 'NORTENIX_SATIS_FATURA_HARE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HBirimColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HMiktar() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HMiktarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HMiktar' in table 'NORTENIX_SATIS_FATURA_HARE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HMiktarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HFiyat() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HFiyatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HFiyat' in table 'NORTENIX_SATIS_FATURA_HARE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HFiyatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HTutar() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HTutarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HTutar' in table 'NORTENIX_SATIS_FATURA_HARE' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HTutarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHBelgeNoNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_HARE.HBelgeNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHBelgeNoNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HBelgeNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHStokKoduNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_HARE.HStokKoduColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHStokKoduNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HStokKoduColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHStokAdıNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_HARE.HStokAdıColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHStokAdıNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HStokAdıColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHKdvOranıNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_HARE.HKdvOranıColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHKdvOranıNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HKdvOranıColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHBirimNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_HARE.HBirimColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHBirimNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HBirimColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHMiktarNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_HARE.HMiktarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHMiktarNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HMiktarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHFiyatNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_HARE.HFiyatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHFiyatNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HFiyatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHTutarNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_HARE.HTutarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHTutarNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_HARE.HTutarColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class NORTENIX_SATIS_FATURA_BILGIRow
        Inherits Global.System.Data.DataRow
        
        Private tableNORTENIX_SATIS_FATURA_BILGI As NORTENIX_SATIS_FATURA_BILGIDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNORTENIX_SATIS_FATURA_BILGI = CType(Me.Table,NORTENIX_SATIS_FATURA_BILGIDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BBelgeNo() As String
            Get
                Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BBelgeNoColumn),String)
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BBelgeNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BTipi() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BTipiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BTipi' in table 'NORTENIX_SATIS_FATURA_BILGI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BTipiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BAçıklama() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAçıklamaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BAçıklama' in table 'NORTENIX_SATIS_FATURA_BILGI' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAçıklamaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BCariKodu() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BCariKoduColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BCariKodu' in table 'NORTENIX_SATIS_FATURA_BILGI' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BCariKoduColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BÜnvan() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BÜnvanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BÜnvan' in table 'NORTENIX_SATIS_FATURA_BILGI' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BÜnvanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BAy() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BAy' in table 'NORTENIX_SATIS_FATURA_BILGI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BGün() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BGünColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BGün' in table 'NORTENIX_SATIS_FATURA_BILGI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BGünColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BToplam() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BToplamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BToplam' in table 'NORTENIX_SATIS_FATURA_BILGI' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BToplamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BKDV() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BKDVColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BKDV' in table 'NORTENIX_SATIS_FATURA_BILGI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BKDVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BYekün() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BYekünColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BYekün' in table 'NORTENIX_SATIS_FATURA_BILGI' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BYekünColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BAçıklama1() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAçıklama1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BAçıklama1' in table 'NORTENIX_SATIS_FATURA_BILGI' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAçıklama1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BAçıklama2() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAçıklama2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BAçıklama2' in table 'NORTENIX_SATIS_FATURA_BILGI' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAçıklama2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBTipiNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_BILGI.BTipiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBTipiNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BTipiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBAçıklamaNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAçıklamaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBAçıklamaNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAçıklamaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBCariKoduNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_BILGI.BCariKoduColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBCariKoduNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BCariKoduColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBÜnvanNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_BILGI.BÜnvanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBÜnvanNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BÜnvanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBAyNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBAyNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBGünNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_BILGI.BGünColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBGünNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BGünColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBToplamNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_BILGI.BToplamColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBToplamNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BToplamColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBKDVNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_BILGI.BKDVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBKDVNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BKDVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBYekünNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_BILGI.BYekünColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBYekünNull()
            Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BYekünColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBAçıklama1Null() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAçıklama1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBAçıklama1Null()
            Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAçıklama1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBAçıklama2Null() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAçıklama2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBAçıklama2Null()
            Me(Me.tableNORTENIX_SATIS_FATURA_BILGI.BAçıklama2Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class NORTENIX_CARIRow
        Inherits Global.System.Data.DataRow
        
        Private tableNORTENIX_CARI As NORTENIX_CARIDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNORTENIX_CARI = CType(Me.Table,NORTENIX_CARIDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CariKodu() As String
            Get
                Return CType(Me(Me.tableNORTENIX_CARI.CariKoduColumn),String)
            End Get
            Set
                Me(Me.tableNORTENIX_CARI.CariKoduColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property İsim1() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_CARI.İsim1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'İsim1' in table 'NORTENIX_CARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_CARI.İsim1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property İsim2() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_CARI.İsim2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'İsim2' in table 'NORTENIX_CARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_CARI.İsim2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Adres1() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_CARI.Adres1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adres1' in table 'NORTENIX_CARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_CARI.Adres1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Adres2() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_CARI.Adres2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adres2' in table 'NORTENIX_CARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_CARI.Adres2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostaKodu() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_CARI.PostaKoduColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostaKodu' in table 'NORTENIX_CARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_CARI.PostaKoduColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property İlçe() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_CARI.İlçeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'İlçe' in table 'NORTENIX_CARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_CARI.İlçeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property İl() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_CARI.İlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'İl' in table 'NORTENIX_CARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_CARI.İlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Telefon() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_CARI.TelefonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Telefon' in table 'NORTENIX_CARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_CARI.TelefonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_CARI.FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fax' in table 'NORTENIX_CARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_CARI.FaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VergiDairesi() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_CARI.VergiDairesiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VergiDairesi' in table 'NORTENIX_CARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_CARI.VergiDairesiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VergiNumarası() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_CARI.VergiNumarasıColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VergiNumarası' in table 'NORTENIX_CARI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_CARI.VergiNumarasıColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isİsim1Null() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_CARI.İsim1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setİsim1Null()
            Me(Me.tableNORTENIX_CARI.İsim1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isİsim2Null() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_CARI.İsim2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setİsim2Null()
            Me(Me.tableNORTENIX_CARI.İsim2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdres1Null() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_CARI.Adres1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdres1Null()
            Me(Me.tableNORTENIX_CARI.Adres1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdres2Null() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_CARI.Adres2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdres2Null()
            Me(Me.tableNORTENIX_CARI.Adres2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostaKoduNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_CARI.PostaKoduColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostaKoduNull()
            Me(Me.tableNORTENIX_CARI.PostaKoduColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsİlçeNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_CARI.İlçeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetİlçeNull()
            Me(Me.tableNORTENIX_CARI.İlçeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsİlNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_CARI.İlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetİlNull()
            Me(Me.tableNORTENIX_CARI.İlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTelefonNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_CARI.TelefonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTelefonNull()
            Me(Me.tableNORTENIX_CARI.TelefonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFaxNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_CARI.FaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFaxNull()
            Me(Me.tableNORTENIX_CARI.FaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVergiDairesiNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_CARI.VergiDairesiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVergiDairesiNull()
            Me(Me.tableNORTENIX_CARI.VergiDairesiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVergiNumarasıNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_CARI.VergiNumarasıColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVergiNumarasıNull()
            Me(Me.tableNORTENIX_CARI.VergiNumarasıColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class NORTENIX_STOKRow
        Inherits Global.System.Data.DataRow
        
        Private tableNORTENIX_STOK As NORTENIX_STOKDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNORTENIX_STOK = CType(Me.Table,NORTENIX_STOKDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StokKodu() As String
            Get
                Return CType(Me(Me.tableNORTENIX_STOK.StokKoduColumn),String)
            End Get
            Set
                Me(Me.tableNORTENIX_STOK.StokKoduColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GrupKodu() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_STOK.GrupKoduColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrupKodu' in table 'NORTENIX_STOK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_STOK.GrupKoduColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GrupAdı() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_STOK.GrupAdıColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrupAdı' in table 'NORTENIX_STOK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_STOK.GrupAdıColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Stokİsmi() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_STOK.StokİsmiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stokİsmi' in table 'NORTENIX_STOK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_STOK.StokİsmiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Birim() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_STOK.BirimColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Birim' in table 'NORTENIX_STOK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_STOK.BirimColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Satış_KDV_Oranı() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_STOK.Satış_KDV_OranıColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Satış KDV Oranı' in table 'NORTENIX_STOK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_STOK.Satış_KDV_OranıColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KDV_TİPİ() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_STOK.KDV_TİPİColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KDV TİPİ' in table 'NORTENIX_STOK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_STOK.KDV_TİPİColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FİYAT_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_STOK.FİYAT_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FİYAT 1' in table 'NORTENIX_STOK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_STOK.FİYAT_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FİYAT_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_STOK.FİYAT_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FİYAT 2' in table 'NORTENIX_STOK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_STOK.FİYAT_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FİYAT_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_STOK.FİYAT_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FİYAT 3' in table 'NORTENIX_STOK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_STOK.FİYAT_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FİYAT_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_STOK.FİYAT_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FİYAT 4' in table 'NORTENIX_STOK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_STOK.FİYAT_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BARKODU() As String
            Get
                Try 
                    Return CType(Me(Me.tableNORTENIX_STOK.BARKODUColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BARKODU' in table 'NORTENIX_STOK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNORTENIX_STOK.BARKODUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGrupKoduNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_STOK.GrupKoduColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGrupKoduNull()
            Me(Me.tableNORTENIX_STOK.GrupKoduColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGrupAdıNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_STOK.GrupAdıColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGrupAdıNull()
            Me(Me.tableNORTENIX_STOK.GrupAdıColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStokİsmiNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_STOK.StokİsmiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStokİsmiNull()
            Me(Me.tableNORTENIX_STOK.StokİsmiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBirimNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_STOK.BirimColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBirimNull()
            Me(Me.tableNORTENIX_STOK.BirimColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSatış_KDV_OranıNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_STOK.Satış_KDV_OranıColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSatış_KDV_OranıNull()
            Me(Me.tableNORTENIX_STOK.Satış_KDV_OranıColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKDV_TİPİNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_STOK.KDV_TİPİColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKDV_TİPİNull()
            Me(Me.tableNORTENIX_STOK.KDV_TİPİColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFİYAT_1Null() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_STOK.FİYAT_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFİYAT_1Null()
            Me(Me.tableNORTENIX_STOK.FİYAT_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFİYAT_2Null() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_STOK.FİYAT_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFİYAT_2Null()
            Me(Me.tableNORTENIX_STOK.FİYAT_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFİYAT_3Null() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_STOK.FİYAT_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFİYAT_3Null()
            Me(Me.tableNORTENIX_STOK.FİYAT_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFİYAT_4Null() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_STOK.FİYAT_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFİYAT_4Null()
            Me(Me.tableNORTENIX_STOK.FİYAT_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBARKODUNull() As Boolean
            Return Me.IsNull(Me.tableNORTENIX_STOK.BARKODUColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBARKODUNull()
            Me(Me.tableNORTENIX_STOK.BARKODUColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class NORTENIX_SATIS_FATURA_HARERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As NORTENIX_SATIS_FATURA_HARERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As NORTENIX_SATIS_FATURA_HARERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As NORTENIX_SATIS_FATURA_HARERow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class NORTENIX_SATIS_FATURA_BILGIRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As NORTENIX_SATIS_FATURA_BILGIRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As NORTENIX_SATIS_FATURA_BILGIRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As NORTENIX_SATIS_FATURA_BILGIRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class NORTENIX_CARIRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As NORTENIX_CARIRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As NORTENIX_CARIRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As NORTENIX_CARIRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class NORTENIX_STOKRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As NORTENIX_STOKRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As NORTENIX_STOKRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As NORTENIX_STOKRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
