' Shows a stored invoice print layout from the FIS_DIZAYNI table in DATA.mdb, lets the user edit
' it, and writes it back. On load, each column of the first row returned is copied by position
' into the text control whose numeric suffix equals that column's index. Saving first checks a
' license file, then asks for confirmation, then writes every control back through one positional
' UPDATE keyed on the text in s0. The control numbers tie together three orders that must stay
' aligned: the column order read at load, the SET list in the UPDATE, and the parameter array.
' Closing shows the Giris form before this form closes.
Partial Public Class FisDizaynı
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label

    ''' <summary>
    ''' Giris is shown before this form closes. If the order were reversed and this were the last
    ''' open form, the application could exit before Giris appeared.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the whole layout table but uses only row 0. Every column is addressed by its ordinal
    ''' rather than its name, so adding, removing or reordering table columns shifts every value
    ''' into the wrong control.
    ''' </summary>
    Private Sub FisDizaynı_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The relative Data Source is resolved against the process's current working directory,
        ' not the executable's folder.
        Dim BAGLAN As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim Dt_Tablo As Data.DataTable
        Dim da As New OleDb.OleDbDataAdapter("select * from  FIS_DIZAYNI ", BAGLAN)

        ' The adapter opens and closes the connection itself when it finds it closed, so the
        ' explicit Open and Close here only bracket the single Fill.
        BAGLAN.Open()
        Dt_Tablo = New DataTable
        da.Fill(Dt_Tablo)
        BAGLAN.Close()
        Dim K As Double = Dt_Tablo.Rows.Count
        ' Rows.Count is never negative, so in practice only an empty table takes this path. The
        ' form stays open with its designer-default texts, and a later save would match no row.
        If K = 0 Or K = -1 Then
            MsgBox(" Fatura dizaynı bulunamadı.")
            Exit Sub
        End If

        ' A database NULL becomes DBNull, and its ToString gives an empty string, so empty columns
        ' show as blank fields rather than throwing.
        s0.Text = Dt_Tablo.Rows(0).ItemArray(0).ToString
        s2.Text = Dt_Tablo.Rows(0).ItemArray(2).ToString
        s4.Text = Dt_Tablo.Rows(0).ItemArray(4).ToString
        s6.Text = Dt_Tablo.Rows(0).ItemArray(6).ToString
        s8.Text = Dt_Tablo.Rows(0).ItemArray(8).ToString
        s10.Text = Dt_Tablo.Rows(0).ItemArray(10).ToString
        s12.Text = Dt_Tablo.Rows(0).ItemArray(12).ToString
        s14.Text = Dt_Tablo.Rows(0).ItemArray(14).ToString
        s16.Text = Dt_Tablo.Rows(0).ItemArray(16).ToString
        s18.Text = Dt_Tablo.Rows(0).ItemArray(18).ToString
        s20.Text = Dt_Tablo.Rows(0).ItemArray(20).ToString
        s22.Text = Dt_Tablo.Rows(0).ItemArray(22).ToString
        s24.Text = Dt_Tablo.Rows(0).ItemArray(24).ToString
        s26.Text = Dt_Tablo.Rows(0).ItemArray(26).ToString
        s28.Text = Dt_Tablo.Rows(0).ItemArray(28).ToString
        s30.Text = Dt_Tablo.Rows(0).ItemArray(30).ToString
        s32.Text = Dt_Tablo.Rows(0).ItemArray(32).ToString
        s34.Text = Dt_Tablo.Rows(0).ItemArray(34).ToString
        s36.Text = Dt_Tablo.Rows(0).ItemArray(36).ToString
        s38.Text = Dt_Tablo.Rows(0).ItemArray(38).ToString
        s40.Text = Dt_Tablo.Rows(0).ItemArray(40).ToString
        s42.Text = Dt_Tablo.Rows(0).ItemArray(42).ToString
        s44.Text = Dt_Tablo.Rows(0).ItemArray(44).ToString
        s46.Text = Dt_Tablo.Rows(0).ItemArray(46).ToString
        s48.Text = Dt_Tablo.Rows(0).ItemArray(48).ToString
        s50.Text = Dt_Tablo.Rows(0).ItemArray(50).ToString
        s52.Text = Dt_Tablo.Rows(0).ItemArray(52).ToString
        s54.Text = Dt_Tablo.Rows(0).ItemArray(54).ToString
        s56.Text = Dt_Tablo.Rows(0).ItemArray(56).ToString
        s58.Text = Dt_Tablo.Rows(0).ItemArray(58).ToString
        s60.Text = Dt_Tablo.Rows(0).ItemArray(60).ToString
        s62.Text = Dt_Tablo.Rows(0).ItemArray(62).ToString
        s64.Text = Dt_Tablo.Rows(0).ItemArray(64).ToString
        s69.Text = Dt_Tablo.Rows(0).ItemArray(69).ToString
        s71.Text = Dt_Tablo.Rows(0).ItemArray(71).ToString
        s73.Text = Dt_Tablo.Rows(0).ItemArray(73).ToString
        s75.Text = Dt_Tablo.Rows(0).ItemArray(75).ToString
        ' The k-prefixed controls take the odd column indexes that sit beside the s-prefixed ones.
        ' For example, k1 receives column 1 while s0 receives column 0.
        k1.Text = Dt_Tablo.Rows(0).ItemArray(1).ToString
        k3.Text = Dt_Tablo.Rows(0).ItemArray(3).ToString
        k5.Text = Dt_Tablo.Rows(0).ItemArray(5).ToString
        k7.Text = Dt_Tablo.Rows(0).ItemArray(7).ToString
        k9.Text = Dt_Tablo.Rows(0).ItemArray(9).ToString
        k11.Text = Dt_Tablo.Rows(0).ItemArray(11).ToString
        k13.Text = Dt_Tablo.Rows(0).ItemArray(13).ToString
        k15.Text = Dt_Tablo.Rows(0).ItemArray(15).ToString
        k17.Text = Dt_Tablo.Rows(0).ItemArray(17).ToString
        k19.Text = Dt_Tablo.Rows(0).ItemArray(19).ToString
        k21.Text = Dt_Tablo.Rows(0).ItemArray(21).ToString
        k23.Text = Dt_Tablo.Rows(0).ItemArray(23).ToString
        k25.Text = Dt_Tablo.Rows(0).ItemArray(25).ToString
        k27.Text = Dt_Tablo.Rows(0).ItemArray(27).ToString
        k29.Text = Dt_Tablo.Rows(0).ItemArray(29).ToString
        k31.Text = Dt_Tablo.Rows(0).ItemArray(31).ToString
        k33.Text = Dt_Tablo.Rows(0).ItemArray(33).ToString
        k35.Text = Dt_Tablo.Rows(0).ItemArray(35).ToString
        k37.Text = Dt_Tablo.Rows(0).ItemArray(37).ToString
        k39.Text = Dt_Tablo.Rows(0).ItemArray(39).ToString
        k41.Text = Dt_Tablo.Rows(0).ItemArray(41).ToString
        k43.Text = Dt_Tablo.Rows(0).ItemArray(43).ToString
        k45.Text = Dt_Tablo.Rows(0).ItemArray(45).ToString
        k47.Text = Dt_Tablo.Rows(0).ItemArray(47).ToString
        k49.Text = Dt_Tablo.Rows(0).ItemArray(49).ToString
        k51.Text = Dt_Tablo.Rows(0).ItemArray(51).ToString
        k53.Text = Dt_Tablo.Rows(0).ItemArray(53).ToString
        k55.Text = Dt_Tablo.Rows(0).ItemArray(55).ToString
        k57.Text = Dt_Tablo.Rows(0).ItemArray(57).ToString
        k59.Text = Dt_Tablo.Rows(0).ItemArray(59).ToString
        k61.Text = Dt_Tablo.Rows(0).ItemArray(61).ToString
        k63.Text = Dt_Tablo.Rows(0).ItemArray(63).ToString
        k65.Text = Dt_Tablo.Rows(0).ItemArray(65).ToString
        k70.Text = Dt_Tablo.Rows(0).ItemArray(70).ToString
        k72.Text = Dt_Tablo.Rows(0).ItemArray(72).ToString
        k74.Text = Dt_Tablo.Rows(0).ItemArray(74).ToString
        k76.Text = Dt_Tablo.Rows(0).ItemArray(76).ToString
        ' Indexes 66 to 68 and 77 to 79 go to n-prefixed controls. In the UPDATE these positions
        ' line up with the bare not1 to not3 and not11 to not13 columns.
        n66.Text = Dt_Tablo.Rows(0).ItemArray(66).ToString
        n67.Text = Dt_Tablo.Rows(0).ItemArray(67).ToString
        n68.Text = Dt_Tablo.Rows(0).ItemArray(68).ToString
        n77.Text = Dt_Tablo.Rows(0).ItemArray(77).ToString
        n78.Text = Dt_Tablo.Rows(0).ItemArray(78).ToString
        n79.Text = Dt_Tablo.Rows(0).ItemArray(79).ToString
        s80.Text = Dt_Tablo.Rows(0).ItemArray(80).ToString
        k81.Text = Dt_Tablo.Rows(0).ItemArray(81).ToString
        s82.Text = Dt_Tablo.Rows(0).ItemArray(82).ToString
        k83.Text = Dt_Tablo.Rows(0).ItemArray(83).ToString
        s84.Text = Dt_Tablo.Rows(0).ItemArray(84).ToString
        k85.Text = Dt_Tablo.Rows(0).ItemArray(85).ToString
        s86.Text = Dt_Tablo.Rows(0).ItemArray(86).ToString
        k87.Text = Dt_Tablo.Rows(0).ItemArray(87).ToString
        s88.Text = Dt_Tablo.Rows(0).ItemArray(88).ToString
        k89.Text = Dt_Tablo.Rows(0).ItemArray(89).ToString
        s90.Text = Dt_Tablo.Rows(0).ItemArray(90).ToString
        k91.Text = Dt_Tablo.Rows(0).ItemArray(91).ToString
        s92.Text = Dt_Tablo.Rows(0).ItemArray(92).ToString
        k93.Text = Dt_Tablo.Rows(0).ItemArray(93).ToString
        s94.Text = Dt_Tablo.Rows(0).ItemArray(94).ToString
        k95.Text = Dt_Tablo.Rows(0).ItemArray(95).ToString
        s96.Text = Dt_Tablo.Rows(0).ItemArray(96).ToString
        k97.Text = Dt_Tablo.Rows(0).ItemArray(97).ToString
        ' Column 98 is the only one read into an f-prefixed control. On save it becomes the 98th
        ' placeholder, which is FiyatSayı.
        f98.Text = Dt_Tablo.Rows(0).ItemArray(98).ToString
        s99.Text = Dt_Tablo.Rows(0).ItemArray(99).ToString
        k100.Text = Dt_Tablo.Rows(0).ItemArray(100).ToString
        s101.Text = Dt_Tablo.Rows(0).ItemArray(101).ToString
        k102.Text = Dt_Tablo.Rows(0).ItemArray(102).ToString
        s103.Text = Dt_Tablo.Rows(0).ItemArray(103).ToString
        k104.Text = Dt_Tablo.Rows(0).ItemArray(104).ToString
        n105.Text = Dt_Tablo.Rows(0).ItemArray(105).ToString
        s106.Text = Dt_Tablo.Rows(0).ItemArray(106).ToString
        k107.Text = Dt_Tablo.Rows(0).ItemArray(107).ToString
        n108.Text = Dt_Tablo.Rows(0).ItemArray(108).ToString
        s109.Text = Dt_Tablo.Rows(0).ItemArray(109).ToString
        k110.Text = Dt_Tablo.Rows(0).ItemArray(110).ToString
        n111.Text = Dt_Tablo.Rows(0).ItemArray(111).ToString
        s112.Text = Dt_Tablo.Rows(0).ItemArray(112).ToString
        k113.Text = Dt_Tablo.Rows(0).ItemArray(113).ToString
        n114.Text = Dt_Tablo.Rows(0).ItemArray(114).ToString
        s115.Text = Dt_Tablo.Rows(0).ItemArray(115).ToString
        k116.Text = Dt_Tablo.Rows(0).ItemArray(116).ToString
        n117.Text = Dt_Tablo.Rows(0).ItemArray(117).ToString
        s118.Text = Dt_Tablo.Rows(0).ItemArray(118).ToString
        k119.Text = Dt_Tablo.Rows(0).ItemArray(119).ToString
        n120.Text = Dt_Tablo.Rows(0).ItemArray(120).ToString
        s121.Text = Dt_Tablo.Rows(0).ItemArray(121).ToString
        k122.Text = Dt_Tablo.Rows(0).ItemArray(122).ToString
    End Sub

    ''' <summary>
    ''' Saving is gated by a license file, then a Yes/No confirmation. A wrong license value stops
    ''' the save but leaves the form open, while a missing file also closes the form.
    ''' </summary>
    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        If System.IO.File.Exists("c:\windows\lisanssys.txt") = True Then
            Dim LS As String = System.IO.File.ReadAllText("C:\\windows\\lisanssys.Txt")
            ' The whole file text must equal the fixed value exactly, since it is not trimmed. A
            ' trailing newline or space therefore fails the check just like any other content.
            If LS = "157100" Then
            Else
                MsgBox("Demoda fatura dizaynı yapamazsınız.")
                Exit Sub
            End If
        Else
            MsgBox("Lisans hatası : Lisans dosyası bulunamadı.")
            Me.Close()
            Exit Sub
        End If
        Dim BAGLAN As OleDb.OleDbConnection
        Dim KOMUT As OleDb.OleDbCommand
        Dim CEVAP As Integer
        Dim ETKILENEN As Integer

        ' MsgBox returns a MsgBoxResult, which is compared against vbNo. Any answer other than No
        ' continues to the save.
        CEVAP = MsgBox("Kaydetme işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If CEVAP = vbNo Then Exit Sub

        BAGLAN = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        KOMUT = New OleDb.OleDbCommand
        BAGLAN.Open()
        ' The Finally block closes the connection even when building the parameters or
        ' ExecuteNonQuery throws. The exception still propagates, so neither result message
        ' appears in that case.
        Try

        KOMUT.Connection = BAGLAN
        ' OleDb ignores parameter names and binds each "?" strictly by position. This statement
        ' has 122 placeholders in SET plus one in WHERE, 123 in total. Btipi_s is not in the SET
        ' list, so the key value shown in s0 is never changed by a save.
        KOMUT.CommandText = "UPDATE FIS_DIZAYNI SET [BTipi_k]=?, [BBelgeNo_s]=?, [BBelgeNo_k]=?, [BGün_s]=?, [Bgün_k]=?, [BAy_s]=?, [Bay_k]=?" &
         ", [Byıl_s]=?, [Byıl_k]=?, [BTarih_s]=?, [BTarih_k]=?" &
         ", [BCariKodu_s]=?, [BCariKodu_k]=?, [BÜnvan1_s]=?, [BÜnvan1_k]=?" &
         ", [BÜnvan2_s]=?, [BÜnvan2_k]=?, [BAdres1_s]=?, [BAdres1_k]=?" &
         ", [BAdres2_s]=?, [BAdres2_k]=?, [Bİlçe_s]=?, [Bİlçe_k]=?" &
         ", [Bİl_s]=?, [Bİl_k]=?, [BVergiDairesi_s]=?, [BVergiDairesi_k]=?" &
         ", [BVergiNo_s]=?, [BVergiNo_k]=?, [HStokKodu_s]=?, [HStokKodu_k]=?" &
         ", [HStokAdı_s]=?, [HStokAdı_k]=?,[HMiktar_s]=?, [HMiktar_k]=?" &
         ", [HFiyat_s]=?, [HFiyat_k]=?, [HTutar_s]=?, [HTutar_k]=?, [BToplam_s]=?" &
         ", [BToplam_k]=?, [BKDV_s]=?, [BKDV_k]=?, [BYekün_s]=?, [BYekün_k]=?" &
         ", [BYYekün_s]=?, [BYYekün_k]=?, [SevkGün_s]=?, [SevkGün_k]=?, [SevkAy_s]=?" &
         ", [Sevkay_k]=?, [SevkYıl_s]=?, [SevkYıl_k]=?, [Saat_s]=?, [Saat_k]=?" &
         ", [Açıklama1_s]=?, [Açıklama1_k]=?, [Açıklama2_s]=?, [Açıklama2_k]=?" &
         ", [not1_s]=?, [not1_k]=?, [not2_s]=?, [not2_k]=?" &
         ", [not3_s]=?, [not3_k]=?, [not1]=?, [not2]=?, [not3]=?" &
         ", [Stok_Birim_s]=?, [Stok_Birim_k]=?, [not11_s]=?, [not11_k]=?" &
         ", [not12_s]=?, [not12_k]=?, [not13_s]=?, [not13_k]=?, [not11]=?" &
         ", [not12]=?, [not13]=?, [Stok_KDV_s]=?, [Stok_KDV_k]=?" &
         ", [Bİskonto_s]=?, [Bİskonto_k]=?, [BNetToplam_s]=?, [BNetToplam_k]=?" &
         ", [BTevkifat_s]=?, [BTevkifat_k]=?, [BKdv1_s]=?, [BKdv1_k]=?" &
         ", [BKdv8_s]=?, [BKdv8_k]=?, [BKdv18_s]=?, [BKdv18_k]=?" &
         ", [Ödeme_s]=?, [Ödeme_k]=?, [Vade_s]=?, [Vade_k]=?" &
         ", [FiyatSayı]=?, [OBakiye_s]=?, [OBakiye_k]=?" &
         ", [FYekün_s]=?, [FYekün_k]=?, [ŞBakiye_s]=?" &
         ", [ŞBakiye_k]=?, [sabit1_n]=?, [sabit1_s]=?, [sabit1_k]=?, " &
         "[sabit2_n]=?, [sabit2_s]=?, [sabit2_k]=?, [sabit3_n]=?, [sabit3_s]=?, [sabit3_k]=?, " &
         "[sabit4_n]=?, [sabit4_s]=?, [sabit4_k]=?, [sabit5_n]=?, [sabit5_s]=?, [sabit5_k]=?, " &
         "[sabit6_n]=?, [sabit6_s]=?, [sabit6_k]=? where Btipi_s= ?"
        ' The array's order is the binding order. It runs k1, s2, k3 and so on through k122 in the
        ' same sequence as the SET list, then ends with s0 for the WHERE placeholder. For example,
        ' n66 is the 66th entry and feeds not1. Inserting or moving one control here shifts every
        ' later value into the wrong column.
        For Each DEGER As Control In New Control() {k1, s2, k3, s4, k5, s6, k7, s8, k9, s10, k11, s12, k13, s14, k15, s16, k17, s18, k19, s20,
         k21, s22, k23, s24, k25, s26, k27, s28, k29, s30, k31, s32, k33, s34, k35, s36, k37, s38, k39, s40, k41, s42, k43, s44, k45, s46, k47,
         s48, k49, s50, k51, s52, k53, s54, k55, s56, k57, s58, k59, s60, k61, s62, k63, s64, k65, n66, n67, n68, s69, k70, s71, k72, s73, k74,
         s75, k76, n77, n78, n79, s80, k81, s82, k83, s84, k85, s86, k87, s88, k89, s90, k91, s92, k93, s94, k95, s96, k97, f98, s99, k100,
         s101, k102, s103, k104, n105, s106, k107, n108, s109, k110, n111, s112, k113, n114, s115, k116, n117, s118, k119, n120, s121, k122, s0}
            ' Every value is sent as the control's text. Jet must convert it to each column's
            ' type, and any value it cannot convert makes ExecuteNonQuery throw.
            KOMUT.Parameters.AddWithValue("?", DEGER.Text)
        Next
        ' Every row whose Btipi_s equals s0's text is updated. If s0 was edited to a value not in
        ' the table, no row changes, and the user is told that nothing was saved.
        ETKILENEN = KOMUT.ExecuteNonQuery()
        Finally
            BAGLAN.Close()
        End Try
        ' ETKILENEN keeps its default of 0 unless ExecuteNonQuery returned, so reaching this line
        ' always means the update ran and reported its row count.
        If ETKILENEN = 0 Then
            MsgBox("Kayıt bulunamadı, değiştirme işlemi yapılmadı.")
            Exit Sub
        End If
        MsgBox("Değiştirme işlemi yapıldı.")

        Exit Sub
    End Sub


    Private Sub Label45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label45.Click

    End Sub
End Class
