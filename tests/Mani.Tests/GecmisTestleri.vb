Imports System.Reflection

Public Class GecmisTestleri
    Inherits Ortam

    Private Shared Function Satirlar(ByVal ana As frm_ana, ByVal sutun As Integer) As String()
        ' Reads column sutun of every detail row in display order, so sort results can be
        ' compared.
        Return ana.lv_gdetay.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(sutun).Text).ToArray()
    End Function

    ''' <summary>Waits for the worker's rows.</summary>
    Private Shared Sub Bekle(ByVal ana As frm_ana)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While ana.BackgroundWorker1.IsBusy
        Application.DoEvents()
    End Sub

    Private Shared Sub SutunaTikla(ByVal ana As frm_ana, ByVal sutun As Integer)
        ' Invokes the protected OnColumnClick through reflection, which raises ColumnClick the way
        ' a header click would.
        GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ana.lv_gdetay, {New ColumnClickEventArgs(sutun)})
    End Sub

    <Fact>
    Public Sub GunlukListelenirSecilenTurGosterilirSutunaGoreSiralanir()
        Directory.CreateDirectory("gecmis")
        ' "bozuk|satir" has too few fields and is expected to be dropped. The other rows are only
        ' partly selected by the view chosen in cb_gdetay.
        Yaz(Path.Combine("gecmis", "141226.mn"),
            "10:01|tarayici|E|beta.org|izin", "10:02|tarayici|E|alfa.org|izin", "bozuk|satir",
            "10:03|oyun.exe|B|10.0.0.2|engel", "10:04|tarayici|E|gama.org|izin", "10:05|tarayici|E|alfa.org|izin")
        Dim ana As frm_ana = GirisYap()
        ana.tb_gyol.Text = Path.Combine(Klasor, "gecmis")
        ana.tc_mani.SelectedTab = ana.tp_gecmis
        Assert.Equal({"14.12.2026"}, Metinler(ana.lv_gecmis))
        ana.lv_gecmis.Items(0).Selected = True
        Bekle(ana)
        ' The default view is expected to show only the B row.
        Assert.Equal({"10.0.0.2"}, Satirlar(ana, 3))
        ana.cb_gdetay.SelectedIndex = 3
        Bekle(ana)
        Assert.Equal({"10:01", "10:02", "10:04", "10:05"}, Satirlar(ana, 0))
        Assert.Equal({"izin", "izin", "izin", "izin"}, Satirlar(ana, 4))
        SutunaTikla(ana, 3)
        ' A first click on a column sorts it descending, a second click ascending. A click on a
        ' different column starts again at descending.
        Assert.Equal({"gama.org", "beta.org", "alfa.org", "alfa.org"}, Satirlar(ana, 3))
        SutunaTikla(ana, 3)
        Assert.Equal({"alfa.org", "alfa.org", "beta.org", "gama.org"}, Satirlar(ana, 3))
        SutunaTikla(ana, 0)
        Assert.Equal({"10:05", "10:04", "10:02", "10:01"}, Satirlar(ana, 0))
        ana.cb_gdetay.SelectedIndex = 1
        Bekle(ana)
        ' View 1 is expected to merge rows by address, so alfa.org appears once, the time column
        ' is empty and the row order is not fixed.
        Assert.Equal({"", "", ""}, Satirlar(ana, 0))
        Assert.Equal({"alfa.org", "beta.org", "gama.org"}, Satirlar(ana, 3).OrderBy(Function(s) s))
    End Sub
End Class
