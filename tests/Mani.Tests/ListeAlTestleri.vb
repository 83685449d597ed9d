''' <summary>
''' Imports site lists from a file into the blocked hosts list through the Frm_al window. It checks
''' that comments, blank lines and duplicates are skipped and that a missing file adds nothing.
''' </summary>
Public Class ListeAlTestleri
    Inherits Ortam

    Private Function Al(ByVal ana As frm_ana, ByVal dosya As String) As List(Of String)
        ana.tc_mani.SelectedTab = ana.tp_host
        Return Yanitla(Sub() ana.Button2.PerformClick(),
                       diyalog:=Sub(f)
                                     Dim pencere As Frm_al = CType(f, Frm_al)
                                     pencere.tb_dosya.Text = Path.Combine(Klasor, dosya)
                                     pencere.btn_al.PerformClick()
                                     ' Cancels only when the window stayed open after a failed
                                     ' load, so Yanitla can return.
                                     If pencere.Visible Then pencere.btn_iptal.PerformClick()
                                 End Sub)
    End Function

    <Fact>
    Public Sub DosyadakiListeEngellenenSitelereEklenir()
        ' The comment line and the blank line are expected to be skipped, Ornek.COM to be
        ' lowercased and then dropped as a duplicate, and the load to show no message.
        Yaz("liste.txt", "# siteler", "Ornek.COM", "", "yeni.org")
        Dim ana As frm_ana = GirisYap()
        ana.lv_khost.Items.Add("ornek.com")
        Assert.Empty(Al(ana, "liste.txt"))
        Assert.Equal({"ornek.com", "yeni.org"}, Metinler(ana.lv_khost))
        Assert.Equal(0, ana.lv_bhost.Items.Count)
    End Sub

    <Fact>
    Public Sub OlmayanDosyaReddedilirHicbirSeyEklenmez()
        Dim ana As frm_ana = GirisYap()
        Assert.Equal({"Dosya bulunamadı!"}, Al(ana, "yok.txt"))
        Assert.Equal(0, ana.lv_khost.Items.Count + ana.lv_bhost.Items.Count)
    End Sub
End Class
