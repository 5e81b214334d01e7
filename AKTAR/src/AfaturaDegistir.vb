' A Windows Forms window whose members are the text boxes, labels, buttons, combo boxes, check
' boxes, panels, tab pages, menu and status strips, picture box and data grid that make up its
' layout. The constructor calls InitializeComponent and Dispose releases the designer component
' container, then always defers to the base form. Every control field is Friend and WithEvents, so
' code elsewhere in the assembly can reach a control by name and any handler bound with a Handles
' clause follows whichever instance the field holds. No control logic lives here; the fields only
' name the controls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AfaturaDegistir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields below start out as Nothing, so any setup code that reads or changes a
    ''' control must run after the InitializeComponent call in this constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is True only on an explicit Dispose call, not during finalization,
        ' when other managed objects may already be gone. The Nothing check matters because the
        ' container exists only if the form holds components that need it.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container releases the non-visual components it owns; the visible
            ' controls are released separately through the base form.
            components.Dispose()
        End If
        ' This runs whether or not the container existed, so the window handle and the child
        ' controls are released on every path.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the field is WithEvents, assigning a new TextBox to it moves any Handles-bound event
    ''' handlers off the old instance and onto the new one. Setting it to Nothing detaches those
    ''' handlers. The same holds for every control field below.
    ''' </summary>
    Friend WithEvents HHSatırno As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BSaat As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents BYıl As System.Windows.Forms.TextBox
    Friend WithEvents BVergiDairesi As System.Windows.Forms.TextBox
    Friend WithEvents Hoşgeldiniz As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents BUygulanacakFiyat As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Bİl As System.Windows.Forms.TextBox
    Friend WithEvents Bİlçe As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button fields such as this one, EKLE, SİL, KAPAT, İPTALET and ODEME_KAYDET raise Click
    ''' events. Any handler that uses a Handles clause binds through these WithEvents fields.
    ''' </summary>
    Friend WithEvents DEĞİŞTİR As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BBelgeNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BCariKodu As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BÜnvan1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BGün As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BAy As System.Windows.Forms.TextBox
    Friend WithEvents BCariKodu_Bul As System.Windows.Forms.Button
    Friend WithEvents Bünvan2 As System.Windows.Forms.TextBox
    Friend WithEvents BVergiNumarası As System.Windows.Forms.TextBox
    Friend WithEvents BAdres1 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents BAdres2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents HFiyat As System.Windows.Forms.TextBox
    Friend WithEvents HStokKodu As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents HStokAdı As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents HKdvOranı As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents HBirim As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents HMiktar As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents HTutar As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents HStokKodu_Bul As System.Windows.Forms.Button
    Friend WithEvents EKLE As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents KAPAT As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents İPTALET As System.Windows.Forms.Button
    ''' <summary>
    ''' The grid and the ten text-box columns that follow are separate fields. The grid reaches
    ''' those columns only when they are added to its Columns collection, and the order of that
    ''' collection sets each column's index.
    ''' </summary>
    Friend WithEvents dg1 As System.Windows.Forms.DataGridView
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' Text-box columns store cell values as objects, so anything numeric read back from these
    ''' cells has to be converted before it is used in arithmetic.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents BVadeGün As System.Windows.Forms.TextBox
    Friend WithEvents SİL As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' Only the selected tab page is visible at a time. Its controls still exist while hidden, so
    ''' their values can be read or set whether or not the page is shown.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents S As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents PT As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents P As System.Windows.Forms.TextBox
    ''' <summary>
    ''' For a ComboBox, the Text property and SelectedItem can differ when the user types a value,
    ''' so code that reads these fields must choose which one it relies on.
    ''' </summary>
    Friend WithEvents BÖdeme As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents BPartNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents BAçıklama1 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents BAçıklama2 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents BAçıklama As System.Windows.Forms.TextBox
    Friend WithEvents yyekün As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SatırSayısı As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents BKdv18 As System.Windows.Forms.TextBox
    Friend WithEvents I As System.Windows.Forms.TextBox
    Friend WithEvents BKdv8 As System.Windows.Forms.TextBox
    Friend WithEvents BKdv1 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents IT As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The Checked property of each check box field, this one and İADE, is a Boolean that is False
    ''' unless it is set otherwise.
    ''' </summary>
    Friend WithEvents TVar As System.Windows.Forms.CheckBox
    Friend WithEvents BT As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Bİskonto As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents BNetToplam As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents BTevkifat As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents BYekün As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents BKDV As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BToplam As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Barkodu As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A PictureBox shows whatever Image is assigned to it. Replacing that Image does not dispose
    ''' the previous one, so any earlier bitmap must be released by the code that assigns it.
    ''' </summary>
    Friend WithEvents barkodgoster As System.Windows.Forms.PictureBox
    Friend WithEvents St As System.Windows.Forms.ComboBox
    Friend WithEvents İADE As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This is the last control field. The class adds no other members after the declarations.
    ''' </summary>
    Friend WithEvents ODEME_KAYDET As System.Windows.Forms.Button
End Class
