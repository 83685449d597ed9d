Public Class GirisTestleri
    Inherits Ortam

    <Fact>
    Public Sub YanlisSifreReddedilirDogruSifreAnaPencereyiAcar()
        Dim mesajlar As List(Of String) = Yanitla(Sub() Assert.Null(GirisYap("9999")))
        Assert.Equal({"Şifre Yanlış!"}, mesajlar)
        Dim ana As frm_ana = GirisYap()
        Assert.NotNull(ana)
        Assert.True(ana.Visible)
        Assert.Equal(Sifre, Frm_giris.sifre)
        Assert.False(Application.OpenForms.OfType(Of Frm_giris)().Last().Visible)
    End Sub
End Class
