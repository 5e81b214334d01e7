Public Class GirisTestleri
    <Fact>
    Public Sub Acilis_firma_bilgilerini_ve_giris_penceresini_gosterir()
        Ortam.Calis(Sub()
                        Dim loginGoruldu = False
                        Ortam.Diyalog = Sub(f)
                                            loginGoruldu = TypeOf f Is AKTAR.Login
                                            f.Close()
                                        End Sub
                        Dim giris = AKTAR.My.MyProject.Forms.Giris
                        giris.Show()
                        Ortam.Bekle(300)
                        Assert.True(loginGoruldu)
                        Assert.Contains("ÖRNEK", giris.e1.Text)
                    End Sub)
    End Sub
End Class
