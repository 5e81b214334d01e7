Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DATADataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DATADataSet
    Inherits Global.System.Data.DataSet
    
    Private tableNORTENIX_SATIS_FATURA_HARE As NORTENIX_SATIS_FATURA_HAREDataTable
    
    Private tableNORTENIX_SATIS_FATURA_BILGI As NORTENIX_SATIS_FATURA_BILGIDataTable
    
    Private tableNORTENIX_CARI As NORTENIX_CARIDataTable
    
    Private tableNORTENIX_STOK As NORTENIX_STOKDataTable
    
    Private tableSMAKBUZB As SMAKBUZBDataTable
    
    Private tableOZELKOD_FATURA As OZELKOD_FATURADataTable
    
    Private tableBANKA As BANKADataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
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
            If (Not (ds.Tables("SMAKBUZB")) Is Nothing) Then
                MyBase.Tables.Add(New SMAKBUZBDataTable(ds.Tables("SMAKBUZB")))
            End If
            If (Not (ds.Tables("OZELKOD_FATURA")) Is Nothing) Then
                MyBase.Tables.Add(New OZELKOD_FATURADataTable(ds.Tables("OZELKOD_FATURA")))
            End If
            If (Not (ds.Tables("BANKA")) Is Nothing) Then
                MyBase.Tables.Add(New BANKADataTable(ds.Tables("BANKA")))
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NORTENIX_SATIS_FATURA_HARE() As NORTENIX_SATIS_FATURA_HAREDataTable
        Get
            Return Me.tableNORTENIX_SATIS_FATURA_HARE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NORTENIX_SATIS_FATURA_BILGI() As NORTENIX_SATIS_FATURA_BILGIDataTable
        Get
            Return Me.tableNORTENIX_SATIS_FATURA_BILGI
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NORTENIX_CARI() As NORTENIX_CARIDataTable
        Get
            Return Me.tableNORTENIX_CARI
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NORTENIX_STOK() As NORTENIX_STOKDataTable
        Get
            Return Me.tableNORTENIX_STOK
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SMAKBUZB() As SMAKBUZBDataTable
        Get
            Return Me.tableSMAKBUZB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OZELKOD_FATURA() As OZELKOD_FATURADataTable
        Get
            Return Me.tableOZELKOD_FATURA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BANKA() As BANKADataTable
        Get
            Return Me.tableBANKA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DATADataSet = CType(MyBase.Clone,DATADataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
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
            If (Not (ds.Tables("SMAKBUZB")) Is Nothing) Then
                MyBase.Tables.Add(New SMAKBUZBDataTable(ds.Tables("SMAKBUZB")))
            End If
            If (Not (ds.Tables("OZELKOD_FATURA")) Is Nothing) Then
                MyBase.Tables.Add(New OZELKOD_FATURADataTable(ds.Tables("OZELKOD_FATURA")))
            End If
            If (Not (ds.Tables("BANKA")) Is Nothing) Then
                MyBase.Tables.Add(New BANKADataTable(ds.Tables("BANKA")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        Me.tableSMAKBUZB = CType(MyBase.Tables("SMAKBUZB"),SMAKBUZBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSMAKBUZB) Is Nothing) Then
                Me.tableSMAKBUZB.InitVars
            End If
        End If
        Me.tableOZELKOD_FATURA = CType(MyBase.Tables("OZELKOD_FATURA"),OZELKOD_FATURADataTable)
        If (initTable = true) Then
            If (Not (Me.tableOZELKOD_FATURA) Is Nothing) Then
                Me.tableOZELKOD_FATURA.InitVars
            End If
        End If
        Me.tableBANKA = CType(MyBase.Tables("BANKA"),BANKADataTable)
        If (initTable = true) Then
            If (Not (Me.tableBANKA) Is Nothing) Then
                Me.tableBANKA.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DATADataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DATADataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableNORTENIX_SATIS_FATURA_HARE = New NORTENIX_SATIS_FATURA_HAREDataTable()
        MyBase.Tables.Add(Me.tableNORTENIX_SATIS_FATURA_HARE)
        Me.tableNORTENIX_SATIS_FATURA_BILGI = New NORTENIX_SATIS_FATURA_BILGIDataTable()
        MyBase.Tables.Add(Me.tableNORTENIX_SATIS_FATURA_BILGI)
        Me.tableNORTENIX_CARI = New NORTENIX_CARIDataTable()
        MyBase.Tables.Add(Me.tableNORTENIX_CARI)
        Me.tableNORTENIX_STOK = New NORTENIX_STOKDataTable()
        MyBase.Tables.Add(Me.tableNORTENIX_STOK)
        Me.tableSMAKBUZB = New SMAKBUZBDataTable()
        MyBase.Tables.Add(Me.tableSMAKBUZB)
        Me.tableOZELKOD_FATURA = New OZELKOD_FATURADataTable()
        MyBase.Tables.Add(Me.tableOZELKOD_FATURA)
        Me.tableBANKA = New BANKADataTable()
        MyBase.Tables.Add(Me.tableBANKA)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeNORTENIX_SATIS_FATURA_HARE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeNORTENIX_SATIS_FATURA_BILGI() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeNORTENIX_CARI() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeNORTENIX_STOK() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSMAKBUZB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeOZELKOD_FATURA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeBANKA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DATADataSet = New DATADataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub NORTENIX_SATIS_FATURA_HARERowChangeEventHandler(ByVal sender As Object, ByVal e As NORTENIX_SATIS_FATURA_HARERowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub NORTENIX_SATIS_FATURA_BILGIRowChangeEventHandler(ByVal sender As Object, ByVal e As NORTENIX_SATIS_FATURA_BILGIRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub NORTENIX_CARIRowChangeEventHandler(ByVal sender As Object, ByVal e As NORTENIX_CARIRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub NORTENIX_STOKRowChangeEventHandler(ByVal sender As Object, ByVal e As NORTENIX_STOKRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub SMAKBUZBRowChangeEventHandler(ByVal sender As Object, ByVal e As SMAKBUZBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub OZELKOD_FATURARowChangeEventHandler(ByVal sender As Object, ByVal e As OZELKOD_FATURARowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub BANKARowChangeEventHandler(ByVal sender As Object, ByVal e As BANKARowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class NORTENIX_SATIS_FATURA_HAREDataTable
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "NORTENIX_SATIS_FATURA_HARE"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HBelgeNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHBelgeNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HStokKoduColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHStokKodu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HStokAdıColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHStokAdı
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HKdvOranıColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHKdvOranı
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HBirimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHBirim
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HMiktarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHMiktar
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event NORTENIX_SATIS_FATURA_HARERowChanging As NORTENIX_SATIS_FATURA_HARERowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event NORTENIX_SATIS_FATURA_HARERowChanged As NORTENIX_SATIS_FATURA_HARERowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event NORTENIX_SATIS_FATURA_HARERowDeleting As NORTENIX_SATIS_FATURA_HARERowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event NORTENIX_SATIS_FATURA_HARERowDeleted As NORTENIX_SATIS_FATURA_HARERowChangeEventHandler
        
    End Class
    
End Class
