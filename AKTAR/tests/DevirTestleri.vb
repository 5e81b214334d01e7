Public Class DevirTestleri
    ' README's example: DEVIR's typed DataSet is filled and read back through its typed rows.
    <Fact>
    Public Sub Tipli_DataSet_doldurulur_ve_okunur()
        Dim ds As New DEVIR.DATADataSet()
        ds.NORTENIX_STOK.AddNORTENIX_STOKRow("ST001", "G1", "GRUP", "KALEM", "ADET", "18", "DAHİL", "10", "12", "0", "0", "869000000001")
        Assert.Equal("KALEM", ds.NORTENIX_STOK.FindByStokKodu("ST001").Stokİsmi)
        Assert.Throws(Of ConstraintException)(Sub() ds.NORTENIX_STOK.AddNORTENIX_STOKRow("ST001", "", "", "", "", "", "", "", "", "", "", ""))
    End Sub
End Class
