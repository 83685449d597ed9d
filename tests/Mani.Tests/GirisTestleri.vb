''' <summary>
''' Covers the sign-in window, saved settings surviving a restart, and the password change. Every
''' test signs in through GirisYap and reads message box texts through Yanitla. The password test
''' also checks that saving writes mani.uygulanan identical to ayarlar.txt. The old password then
''' fails and only the new one opens the main window.
''' </summary>
Public Class GirisTestleri
    Inherits Ortam

    <Fact>
    Public Sub YanlisSifreReddedilirDogruSifreAnaPencereyiAcar()
        Dim mesajlar As List(Of String) = Yanitla(Sub() Assert.Null(GirisYap("9999")))
        Assert.Equal({"Şifre Yanlış!"}, mesajlar)
        ' After a wrong password the sign-in window must stay visible and no main window opens.
        Assert.True(Application.OpenForms.OfType(Of Frm_giris)().Last().Visible)
        Dim ana As frm_ana = GirisYap()
        Assert.NotNull(ana)
        Assert.True(ana.Visible)
        Assert.Equal(Sifre, Frm_giris.sifre)
        Assert.False(Application.OpenForms.OfType(Of Frm_giris)().Last().Visible)
    End Sub

    <Fact>
    Public Sub KaydedilenAyarlarSonrakiAcilistaGeriOkunur()
        Dim ana As frm_ana = GirisYap()
        ana.tc_mani.SelectedTab = ana.tp_host
        ana.tb_host.Text = "ornek.com"
        ana.btn_hostekle.PerformClick()
        Assert.Equal("Ayarlar başarıyla kaydedildi", Yanitla(Sub() ana.Button5.PerformClick()).Last())
        ana.Dispose()
        ' The host still comes back after ayarlar.txt is deleted, so the reload does not depend
        ' only on that file.
        File.Delete("ayarlar.txt")
        ana = GirisYap()
        Assert.Equal({"ornek.com"}, Metinler(ana.lv_khost))
    End Sub

    <Fact>
    Public Sub SifreDegistirilirYanlisMevcutSifreVeFarkliTekrarReddedilir()
        Dim ana As frm_ana = GirisYap()
        ana.tc_mani.SelectedTab = ana.tp_diger
        Dim mesajlar As List(Of String) = Yanitla(
            Sub()
                ' The wrong current password is checked first, then the mismatched repeat, and
                ' only the third try succeeds.
                ana.tb_msifre.Text = "4321" : ana.tb_ysifre.Text = "yeni12" : ana.tb_ysifre2.Text = "yeni12"
                ana.btn_sdegistir.PerformClick()
                ana.tb_msifre.Text = Sifre : ana.tb_ysifre2.Text = "yeni13"
                ana.btn_sdegistir.PerformClick()
                ana.tb_ysifre2.Text = "yeni12"
                ana.btn_sdegistir.PerformClick()
            End Sub)
        Assert.Equal({"Şifre Yanlış!", "Şifreler farklı!", "Şifre Değiştirildi"}, mesajlar)
        Assert.Equal("Ayarlar başarıyla kaydedildi", Yanitla(Sub() ana.Button5.PerformClick()).Last())
        Assert.Equal(File.ReadAllText("ayarlar.txt"), File.ReadAllText("mani.uygulanan"))
        ana.Dispose()
        Assert.Equal({"Şifre Yanlış!"}, Yanitla(Sub() Assert.Null(GirisYap(Sifre))))
        Assert.NotNull(GirisYap("yeni12"))
    End Sub
End Class
