''' <summary>
''' Drives the main window through its own controls after a real sign-in. It checks how a prepared
''' settings file fills the lists and status labels, how entries are added, checked and deleted, and
''' how saving writes the file back. Each test writes ayarlar.txt with AyarDosyasi or keeps the base
''' class flags, then signs in with GirisYap. Clicks run inside Yanitla, which answers message boxes
''' and returns their texts in order. Tabs are selected before clicks, and in one test the selected
''' inner tab decides which list gets the entry.
''' </summary>
Public Class AnaPencereTestleri
    Inherits Ortam

    ''' <summary>
    ''' Builds ayarlar.txt from sections that each open with a #name# line and close with ###. Extra
    ''' lines in ekler go after the last section, so a test can add a whole section such as #kurl#.
    ''' With no ekler the address list stays empty, and the save test depends on that.
    ''' </summary>
    Private Shared Sub AyarDosyasi(ByVal ParamArray ekler() As String)
        Dim satirlar As New List(Of String) From {
            "#ayar#", "takvim=1", "ip=0", "host=1", "url=1", "motor=1", "prg=1", "proxy=1", "onbellek=0", "gecmis=0", "gyol=", "###",
            "#takvim#", "# yorum", "*.*.*.1|08:00|17:00|N", "###",
            "#kip#", "10.0.0.1", "###",
            "#khost#", "ornek.com", "###",
            "#prg#", "oyun.exe", "###",
            "#motor#", ">1Arama", "pq=", "harama.example", ">0Diger", ">kelimeler>", "kumar", "###"}
        satirlar.AddRange(ekler)
        Yaz("ayarlar.txt", satirlar.ToArray())
    End Sub

    <Fact>
    Public Sub AcilistaAyarDosyasiListelereVeDurumSatirlarinaOkunur()
        AyarDosyasi("#kurl#", "ornek.com/sayfa", "###")
        Dim ana As frm_ana = GirisYap()
        ' ip=0 in the file is expected to show the stopped label, with only the open button
        ' enabled.
        Assert.Equal("IP Kontrolü Durdurulmuş", ana.lbl_ip_bilgi.Text)
        Assert.True(ana.btn_ip_ac.Enabled)
        Assert.False(ana.btn_ip_kapa.Enabled)
        Assert.Equal("Takvim Çalışır Durumda", ana.lbl_takvim_bilgi.Text)
        Assert.True(ana.cb_proxy.Checked)
        Assert.False(ana.cb_onbellek.Checked)
        ' The "# yorum" line in the takvim section is expected to be skipped, so the single data
        ' row becomes one readable row.
        Assert.Equal({"Pazartesi 08:00 17:00 arası internete izin ver"}, Metinler(ana.lv_takvim))
        Assert.Equal({"10.0.0.1"}, Metinler(ana.lv_kip))
        Assert.Equal({"ornek.com/sayfa"}, Metinler(ana.lv_kurl))
        Assert.Equal({"oyun.exe"}, Metinler(ana.lv_prg))
        ' The ">1" and ">0" prefixes are expected to give a checked and an unchecked engine. The
        ' pq= and h lines between them add no rows.
        Assert.Equal({"Arama", "Diger"}, Metinler(ana.lv_motor))
        Assert.True(ana.lv_motor.Items(0).Checked)
        Assert.False(ana.lv_motor.Items(1).Checked)
        ' Lines after ">kelimeler>" are expected in the keyword list, not among the engines.
        Assert.Equal({"kumar"}, Metinler(ana.lv_kelime))
    End Sub

    <Fact>
    Public Sub FiltreKapatilipAcilir()
        ' No settings file is written here, so the site filter starts from the flag the base class
        ' sets to True.
        Dim ana As frm_ana = GirisYap()
        ana.tc_mani.SelectedTab = ana.tp_baslangic
        ana.btn_site_kapa.PerformClick()
        Assert.Equal("Site Kontrolü Durdurulmuş", ana.lbl_site_bilgi.Text)
        Assert.True(ana.btn_site_ac.Enabled)
        ana.btn_site_ac.PerformClick()
        Assert.Equal("Site Kontrolü Çalışır Durumda", ana.lbl_site_bilgi.Text)
        Assert.False(ana.btn_site_ac.Enabled)
    End Sub

    <Fact>
    Public Sub TakvimSatiriEklenirVeIsaretliSatirSilinir()
        AyarDosyasi()
        Dim ana As frm_ana = GirisYap()
        ana.tc_mani.SelectedTab = ana.tp_takvim
        ana.cb_takvimtip.SelectedIndex = 1
        ana.dtp_bas.Value = Today.AddHours(8)
        ana.dtp_bit.Value = Today.AddHours(17)
        ' The second identical add is refused as a duplicate. The third add has its end equal to
        ' its start and is refused as well, so an equal end time does not count as later.
        Dim mesajlar As List(Of String) = Yanitla(Sub()
                                                      ana.btn_takvimekle.PerformClick()
                                                      ana.btn_takvimekle.PerformClick()
                                                      ana.dtp_bit.Value = Today.AddHours(8)
                                                      ana.btn_takvimekle.PerformClick()
                                                  End Sub)
        Assert.Equal({"Daha önce eklenmiş!", "Bitis zamanı Başlangıç zamanından küçük olamaz!"}, mesajlar)
        ' Two rows remain: the one from the file and the first add.
        Assert.Equal(2, ana.lv_takvim.Items.Count)
        Assert.Equal("*.*.*.5|08:00|17:00|F", ana.lv_takvim.Items(1).SubItems(1).Text)
        Assert.Equal("Cuma 08:00 17:00 arası istenmeyen içeriğe mani ol", ana.lv_takvim.Items(1).Text)
        ana.lv_takvim.Items(0).Checked = True
        ' Deleting the checked file row asks for confirmation, and Yanitla answers Yes by default.
        Assert.Equal({"Silmek istediğinizden emin misiniz?"}, Yanitla(Sub() ana.btn_takvimsil.PerformClick()))
        Assert.Equal({"Cuma 08:00 17:00 arası istenmeyen içeriğe mani ol"}, Metinler(ana.lv_takvim))
    End Sub

    <Fact>
    Public Sub ListelereKayitEklenirHataliKayitReddedilir()
        AyarDosyasi()
        Dim ana As frm_ana = GirisYap()
        Dim mesajlar As List(Of String) = Yanitla(
            Sub()
                ana.tc_mani.SelectedTab = ana.tp_ip
                ' The same 10.0.0.* goes into lv_kip, then into lv_bip after the inner tab switch.
                ' No duplicate message appears because the two lists are checked separately.
                ana.tb_kip1.Text = "10" : ana.tb_kip2.Text = "0" : ana.tb_kip3.Text = "0" : ana.tb_kip4.Text = "*"
                ana.btn_kipekle.PerformClick()
                ana.tc_ip.SelectedTab = ana.tp_bip
                ana.btn_kipekle.PerformClick()
                ' Clearing the last octet produces the first message, the empty IP message.
                ana.tb_kip4.Text = ""
                ana.btn_kipekle.PerformClick()
                ana.tc_mani.SelectedTab = ana.tp_host
                ana.tb_host.Text = "http://www.ornek.org/"
                ana.btn_hostekle.PerformClick()
                ana.tc_mani.SelectedTab = ana.tp_url
                ana.tb_url.Text = "http://ornek.org/a/b"
                ana.btn_urlekle.PerformClick()
                ana.tc_mani.SelectedTab = ana.tp_motor
                ' kumar already comes from the file, which gives the duplicate message.
                ana.tb_kelime.Text = "kumar"
                ana.btn_kelimeekle.PerformClick()
                ana.tb_kelime.Text = "bahis"
                ana.btn_kelimeekle.PerformClick()
                ana.tc_mani.SelectedTab = ana.tp_prg
                ' Explorer.exe is expected to be refused with the empty program name message, the
                ' third message.
                ana.tb_prg.Text = "Explorer.exe"
                ana.btn_prgekle.PerformClick()
                ' This is expected to be stored lowercased with the colon and backslash removed,
                ' as "cyeni oyun.exe".
                ana.tb_prg.Text = "C:\Yeni Oyun.EXE"
                ana.btn_prgekle.PerformClick()
            End Sub)
        Assert.Equal({"IP alanı boş olamaz!", "Daha önce eklenmiş!", "Program Adı alanı boş olamaz!"}, mesajlar)
        Assert.Equal({"10.0.0.1", "10.0.0.*"}, Metinler(ana.lv_kip))
        Assert.Equal({"10.0.0.*"}, Metinler(ana.lv_bip))
        Assert.Equal({"ornek.com", "www.ornek.org"}, Metinler(ana.lv_khost))
        Assert.Equal({"ornek.org/a/b"}, Metinler(ana.lv_kurl))
        Assert.Equal({"kumar", "bahis"}, Metinler(ana.lv_kelime))
        Assert.Equal({"oyun.exe", "cyeni oyun.exe"}, Metinler(ana.lv_prg))
    End Sub

    <Fact>
    Public Sub AyarlarKaydedilipGeriOkunurBosListeliFiltreKapanir()
        AyarDosyasi()
        Dim ana As frm_ana = GirisYap()
        ana.lv_motor.Items(0).Checked = False
        ' Adding straight to the ListView skips the add button's checks, so only saving can
        ' lowercase this entry.
        ana.lv_khost.Items.Add("Buyuk.COM")
        ' The address filter is on but lv_kurl is empty, because no #kurl# section was written.
        ' The save therefore turns that filter off and writes url=0.
        Dim mesajlar As List(Of String) = Yanitla(Sub() ana.ayarlarikaydet())
        Assert.Equal({"Takvim açık fakat kötü içerik engelleme yapılmamış" & vbNewLine & "Dikkat! Kötü içeriğe izin verilecek",
                      "Adres engelleme açık Fakat hiç engelleme kaydı yok." & vbNewLine & "Adres engelleme kapatıldı."}, mesajlar)
        Assert.Equal("Adres Kontrolü Durdurulmuş", ana.lbl_url_bilgi.Text)
        Dim satirlar As String() = File.ReadAllLines("ayarlar.txt")
        Assert.Contains("url=0", satirlar)
        Assert.Contains("takvim=1", satirlar)
        Assert.Contains("buyuk.com", satirlar)
        ' The motor section is written back in its original layout, with ">0" now marking the
        ' unchecked engine.
        Assert.Equal({"#motor#", ">0Arama", "pq=", "harama.example", ">0Diger", ">kelimeler>", "kumar", "###"}, satirlar.Skip(Array.IndexOf(satirlar, "#motor#")))
        ana.Dispose()
        ' After a fresh sign-in, the turned-off filter, the lowercased host and the unchecked
        ' engine are all expected to persist.
        ana = GirisYap()
        Assert.Equal("Adres Kontrolü Durdurulmuş", ana.lbl_url_bilgi.Text)
        Assert.Equal({"ornek.com", "buyuk.com"}, Metinler(ana.lv_khost))
        Assert.False(ana.lv_motor.Items(0).Checked)
        Assert.Equal({"Pazartesi 08:00 17:00 arası internete izin ver"}, Metinler(ana.lv_takvim))
    End Sub

    <Fact>
    Public Sub MotorTanimlariDosyadanYuklenirBaskaDosyaReddedilir()
        AyarDosyasi()
        Yaz("motorlar.txt", "#motortanim#", ">1Yeni", "pk=", "hyeni.example", "###")
        ' baska.txt lacks the #motortanim# header line, so it should be refused.
        Yaz("baska.txt", ">1Sahte", "###")
        Dim ana As frm_ana = GirisYap()
        ana.tc_mani.SelectedTab = ana.tp_motor
        ' The refused file comes first, so the list can be checked while it still holds the
        ' engines from the settings file. The valid file then replaces them.
        For Each dosya As String In {"baska.txt", "motorlar.txt"}
            ana.ofd.FileName = Path.Combine(Klasor, dosya)
            Dim mesajlar As List(Of String) = Yanitla(Sub() ana.Button6.PerformClick(), diyalog:=Sub(f) f.AcceptButton.PerformClick())
            Assert.Equal(If(dosya = "baska.txt", {"Motor Tanim Dosyası değil"}, New String() {}), mesajlar)
            Assert.Equal(If(dosya = "baska.txt", {"Arama", "Diger"}, {"Yeni"}), Metinler(ana.lv_motor))
        Next
        Assert.True(ana.lv_motor.Items(0).Checked)
        Assert.Equal({"kumar"}, Metinler(ana.lv_kelime))
    End Sub

    <Fact>
    Public Sub TusSuzgeciYalnizIzinliKarakterleriGecirir()
        Dim ana As frm_ana = GirisYap()
        ' The test expects False for characters inside the set and True otherwise. Backspace still
        ' gives False, and a third argument of False makes "A" pass against "abc".
        Assert.False(ana.izinver("7"c, "0123456789*?"))
        Assert.True(ana.izinver("a"c, "0123456789*?"))
        Assert.False(ana.izinver(ChrW(Keys.Back), "0123456789*?"))
        Assert.True(ana.izinver("A"c, "abc"))
        Assert.False(ana.izinver("A"c, "abc", False))
    End Sub
End Class
