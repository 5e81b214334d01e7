Imports System.Data.OleDb
Partial Public Class İrsaliyeDizaynı
    Inherits System.Windows.Forms.Form

    ' The fields in the column order of IRSALIYE_DIZAYNI: field n shows column n of "select *".
    ' Column 0 (s0, BTipi_s) is the layout type, the key that KAYDET_Click updates by.
    Private Function Alanlar() As Control()
        ' Entry n must line up with column n of the table: Load copies column n into entry n, and
        ' KAYDET binds entries 1 onward to the UPDATE's placeholders in the same order. Adding,
        ' removing or reordering a control here shifts every later column on both paths.
        Return New Control() {s0, k1, s2, k3, s4, k5, s6, k7, s8, k9, s10, k11, s12, k13, s14, k15, s16, k17, s18, k19,
         s20, k21, s22, k23, s24, k25, s26, k27, s28, k29, s30, k31, s32, k33, s34, k35, s36, k37, s38, k39, s40, k41, s42, k43,
         s44, k45, s46, k47, s48, k49, s50, k51, s52, k53, s54, k55, s56, k57, s58, k59, s60, k61, s62, k63, s64, k65, n66, n67,
         n68, s69, k70, s71, k72, s73, k74, s75, k76, n77, n78, n79, s80, k81, s82, k83, s84, k85, s86, k87, s88, k89, s90, k91,
         s92, k93, s94, k95, s96, k97, s98, k99}
    End Function

    ''' <summary>
    ''' Giris is shown before this form closes, so the main menu is visible again before the
    ''' designer goes away.
    ''' </summary>
    Private Sub KAPAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAPAT.Click
        Giris.Show()
        Me.Close()
    End Sub

    ' Reads the first IRSALIYE_DIZAYNI row, the one the dispatch note print uses.
    Private Sub İrsaliyeDizaynı_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each handler opens its own connection to DATA.mdb, found relative to the working
        ' directory, and closes it when done.
        Dim BAGLAN As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim Dt_Tablo As New DataTable
        Dim da As New OleDbDataAdapter("select * from IRSALIYE_DIZAYNI", BAGLAN)
        BAGLAN.Open()
        da.Fill(Dt_Tablo)
        BAGLAN.Close()
        ' With no layout row, the fields keep their designer values and nothing is copied.
        If Dt_Tablo.Rows.Count = 0 Then
            MsgBox(" İrsaliye dizaynı bulunamadı.")
            Exit Sub
        End If

        Dim Alan() As Control = Alanlar()
        ' Copies by position, so the table needs at least as many columns as Alanlar has entries,
        ' or ItemArray(n) throws.
        For n As Integer = 0 To Alan.Length - 1
            ' A null column becomes an empty string, because DBNull's ToString returns "".
            Alan(n).Text = Dt_Tablo.Rows(0).ItemArray(n).ToString
        Next
    End Sub

    ''' <summary>
    ''' Writes every field back into the row whose layout type equals s0, after the user confirms.
    ''' </summary>
    Private Sub KAYDET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDET.Click
        Dim CEVAP As Integer
        CEVAP = MsgBox("Kaydetme işlemi yapılsın mı?", MsgBoxStyle.YesNo)
        ' Answering No leaves the table untouched and opens no connection.
        If CEVAP = vbNo Then Exit Sub

        Dim BAGLAN As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim KOMUT As New OleDbCommand
        BAGLAN.Open()
        KOMUT.Connection = BAGLAN
        ' The SET list holds one placeholder per column from 1 up and ends with a single
        ' placeholder for the key. With s0 among the controls, that makes as many parameters as
        ' Alanlar has entries.
        KOMUT.CommandText = "UPDATE IRSALIYE_DIZAYNI SET [BTipi_k]=?, [BBelgeNo_s]=?, [BBelgeNo_k]=?, [BGün_s]=?, [Bgün_k]=?, [BAy_s]=?, [Bay_k]=?" &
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
         ", [Boş_s]=?, [Boş_k]=? where Btipi_s= ?"
        ' Positional: columns 1 to 99 in order, then s0 for the WHERE.
        Dim Alan() As Control = Alanlar()
        ' Starts at 1 because entry 0 is the key, bound last for the WHERE. The "?" names are
        ' ignored, and OleDb matches values only by the order they are added.
        For n As Integer = 1 To Alan.Length - 1
            KOMUT.Parameters.AddWithValue("?", Alan(n).Text)
        Next
        ' If s0 was retyped, the update goes to the row of that type, or to no row at all.
        KOMUT.Parameters.AddWithValue("?", s0.Text)
        KOMUT.ExecuteNonQuery()
        BAGLAN.Close()
        MsgBox("Değiştirme işlemi yapıldı.")
    End Sub
End Class
