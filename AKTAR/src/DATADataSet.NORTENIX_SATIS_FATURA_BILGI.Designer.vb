Option Strict Off
Option Explicit On

Partial Public Class DATADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class NORTENIX_SATIS_FATURA_BILGIDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddNORTENIX_SATIS_FATURA_BILGIRow(ByVal row As NORTENIX_SATIS_FATURA_BILGIRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddNORTENIX_SATIS_FATURA_BILGIRow(ByVal BBelgeNo As String, ByVal BTipi As String, ByVal BAçıklama As String, ByVal BCariKodu As String, ByVal BÜnvan As String, ByVal BAy As String, ByVal BGün As String, ByVal BToplam As String, ByVal BKDV As String, ByVal BYekün As String, ByVal BAçıklama1 As String, ByVal BAçıklama2 As String) As NORTENIX_SATIS_FATURA_BILGIRow
            Dim rowNORTENIX_SATIS_FATURA_BILGIRow As NORTENIX_SATIS_FATURA_BILGIRow = CType(Me.NewRow,NORTENIX_SATIS_FATURA_BILGIRow)
            Dim columnValuesArray() As Object = New Object() {BBelgeNo, BTipi, BAçıklama, BCariKodu, BÜnvan, BAy, BGün, BToplam, BKDV, BYekün, BAçıklama1, BAçıklama2}
            rowNORTENIX_SATIS_FATURA_BILGIRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowNORTENIX_SATIS_FATURA_BILGIRow)
            Return rowNORTENIX_SATIS_FATURA_BILGIRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As NORTENIX_SATIS_FATURA_BILGIDataTable = CType(MyBase.Clone,NORTENIX_SATIS_FATURA_BILGIDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NORTENIX_SATIS_FATURA_BILGIDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewNORTENIX_SATIS_FATURA_BILGIRow() As NORTENIX_SATIS_FATURA_BILGIRow
            Return CType(Me.NewRow,NORTENIX_SATIS_FATURA_BILGIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New NORTENIX_SATIS_FATURA_BILGIRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NORTENIX_SATIS_FATURA_BILGIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent NORTENIX_SATIS_FATURA_BILGIRowChanged(Me, New NORTENIX_SATIS_FATURA_BILGIRowChangeEvent(CType(e.Row,NORTENIX_SATIS_FATURA_BILGIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent NORTENIX_SATIS_FATURA_BILGIRowChanging(Me, New NORTENIX_SATIS_FATURA_BILGIRowChangeEvent(CType(e.Row,NORTENIX_SATIS_FATURA_BILGIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent NORTENIX_SATIS_FATURA_BILGIRowDeleted(Me, New NORTENIX_SATIS_FATURA_BILGIRowChangeEvent(CType(e.Row,NORTENIX_SATIS_FATURA_BILGIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent NORTENIX_SATIS_FATURA_BILGIRowDeleting(Me, New NORTENIX_SATIS_FATURA_BILGIRowChangeEvent(CType(e.Row,NORTENIX_SATIS_FATURA_BILGIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveNORTENIX_SATIS_FATURA_BILGIRow(ByVal row As NORTENIX_SATIS_FATURA_BILGIRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DATADataSet = New DATADataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "NORTENIX_SATIS_FATURA_BILGIDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class NORTENIX_CARIDataTable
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "NORTENIX_CARI"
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
        Public ReadOnly Property CariKoduColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCariKodu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property İsim1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnİsim1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property İsim2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnİsim2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Adres1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdres1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Adres2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdres2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PostaKoduColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostaKodu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property İlçeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnİlçe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property İlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnİl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TelefonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelefon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VergiDairesiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVergiDairesi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VergiNumarasıColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVergiNumarası
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As NORTENIX_CARIRow
            Get
                Return CType(Me.Rows(index),NORTENIX_CARIRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event NORTENIX_CARIRowChanging As NORTENIX_CARIRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event NORTENIX_CARIRowChanged As NORTENIX_CARIRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event NORTENIX_CARIRowDeleting As NORTENIX_CARIRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event NORTENIX_CARIRowDeleted As NORTENIX_CARIRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddNORTENIX_CARIRow(ByVal row As NORTENIX_CARIRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddNORTENIX_CARIRow(ByVal CariKodu As String, ByVal İsim1 As String, ByVal İsim2 As String, ByVal Adres1 As String, ByVal Adres2 As String, ByVal PostaKodu As String, ByVal İlçe As String, ByVal İl As String, ByVal Telefon As String, ByVal Fax As String, ByVal VergiDairesi As String, ByVal VergiNumarası As String) As NORTENIX_CARIRow
            Dim rowNORTENIX_CARIRow As NORTENIX_CARIRow = CType(Me.NewRow,NORTENIX_CARIRow)
            Dim columnValuesArray() As Object = New Object() {CariKodu, İsim1, İsim2, Adres1, Adres2, PostaKodu, İlçe, İl, Telefon, Fax, VergiDairesi, VergiNumarası}
            rowNORTENIX_CARIRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowNORTENIX_CARIRow)
            Return rowNORTENIX_CARIRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByCariKodu(ByVal CariKodu As String) As NORTENIX_CARIRow
            Return CType(Me.Rows.Find(New Object() {CariKodu}),NORTENIX_CARIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As NORTENIX_CARIDataTable = CType(MyBase.Clone,NORTENIX_CARIDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NORTENIX_CARIDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
    End Class
    
End Class
