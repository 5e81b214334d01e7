Imports System.Data.OleDb
Partial Public Class FaturaDizaynı
    Inherits System.Windows.Forms.Form

    ' The fields in the column order of FATURA_DIZAYNI: field n shows column n of "select *".
    ' Column 0 (s0, BTipi_s) is the layout type, the key that KAYDET_Click updates by.
    Private Function Alanlar() As Control()
        ' Index n of this array is column n of FATURA_DIZAYNI, from s0 to k122, 123 controls in
        ' all. DizaynGetir reads by that index and KAYDET_Click binds parameters in that order, so
        ' a new column needs a control at its position here and a matching SET entry.
        Return New Control() {s0, k1, s2, k3, s4, k5, s6, k7, s8, k9, s10, k11, s12, k13, s14, k15, s16, k17, s18, k19,
         s20, k21, s22, k23, s24, k25, s26, k27, s28, k29, s30, k31, s32, k33, s34, k35, s36, k37, s38, k39, s40, k41, s42, k43,
         s44, k45, s46, k47, s48, k49, s50, k51, s52, k53, s54, k55, s56, k57, s58, k59, s60, k61, s62, k63, s64, k65, n66, n67,
         n68, s69, k70, s71, k72, s73, k74, s75, k76, n77, n78, n79, s80, k81, s82, k83, s84, k85, s86, k87, s88, k89, s90, k91,
         s92, k93, s94, k95, s96, k97, f98, s99, k100, s101, k102, s103, k104, n105, s106, k107, n108, s109, k110, n111, s112,
         k113, n114, s115, k116, n117, s118, k119, n120, s121, k122}
    End Function

    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        ' Shows the main Giris window again before this one closes, so closing the layout editor
        ' returns the user to it.
        Giris.Show()
        Me.Close()
    End Sub

    Private Sub FaturaDizaynı_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DizaynGetir()
    End Sub

    Private Sub GETIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GETIR.Click
        DizaynGetir()
    End Sub

    ' Reads the FATURA_DIZAYNI row of the type chosen in Form ("0 - NORMAL" is type "0"), as the
    ' invoice print picks it by BTipi_s.
    Private Sub DizaynGetir()
        Dim BAGLAN As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim Dt_Tablo As New DataTable
        Dim da As New OleDbDataAdapter("select * from FATURA_DIZAYNI where BTipi_s=?", BAGLAN)
        ' Only the first character of Form's text is used, so "0 - NORMAL" selects type "0"; a
        ' type code must therefore be one character long.
        da.SelectCommand.Parameters.AddWithValue("?", Mid(Form.Text, 1, 1))
        BAGLAN.Open()
        da.Fill(Dt_Tablo)
        BAGLAN.Close()
        ' When no row exists, the fields keep whatever they showed before.
        If Dt_Tablo.Rows.Count = 0 Then
            MsgBox(" Fatura dizaynı bulunamadı.")
            Exit Sub
        End If

        Dim Alan() As Control = Alanlar()
        ' The row must have at least 123 columns: fewer makes ItemArray(n) throw, and any extra
        ' columns are ignored.
        For n As Integer = 0 To Alan.Length - 1
            ' A Null column gives an empty string here, since DBNull converts to one.
            Alan(n).Text = Dt_Tablo.Rows(0).ItemArray(n).ToString
        Next
    End Sub

    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        Dim CEVAP As Integer
        CEVAP = MsgBox("Kaydetme işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        If CEVAP = vbNo Then Exit Sub

        Dim BAGLAN As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbCommand
        BAGLAN.Open()
        KOMUT.Connection = BAGLAN
        ' OleDb binds "?" placeholders by position only, so the SET list order must follow the
        ' Alanlar order from k1 on; the parameter names passed below play no part.
        KOMUT.CommandText = "UPDATE FATURA_DIZAYNI SET [BTipi_k]=?, [BBelgeNo_s]=?, [BBelgeNo_k]=?, [BGün_s]=?, [Bgün_k]=?, [BAy_s]=?, [Bay_k]=?" &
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
        ' Positional: columns 1 to 122 in order, then s0 for the WHERE.
        Dim Alan() As Control = Alanlar()
        ' Starts at 1 because s0 is the key, which is bound last for the WHERE clause.
        For n As Integer = 1 To Alan.Length - 1
            KOMUT.Parameters.AddWithValue("?", Alan(n).Text)
        Next
        ' Matches the row by the type shown in s0, not by Form; editing s0 after loading updates
        ' another type's row, or none.
        KOMUT.Parameters.AddWithValue("?", s0.Text)
        ' The count of updated rows is not checked, so the confirmation below also appears when no
        ' row matched.
        KOMUT.ExecuteNonQuery()
        BAGLAN.Close()
        MsgBox("Değiştirme işlemi yapıldı.")
    End Sub

    Private Sub Label45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
