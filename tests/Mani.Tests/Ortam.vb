Imports System.Reflection
Imports System.Text

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in a new working folder holding the engine stand-in's password "1234", with the
''' filter flags as the program starts them, and closes the windows it opened when it ends.
''' </summary>
Public MustInherit Class Ortam
    Implements IDisposable

    Protected Const Sifre As String = "1234"
    Protected ReadOnly Klasor As String

    Protected Sub New()
        Klasor = Path.Combine(Path.GetTempPath(), "mani-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Klasor)
        Directory.SetCurrentDirectory(Klasor)
        File.WriteAllText("mani.sifre", Sifre)
        frm_ana.Ayar.takvim = False
        frm_ana.Ayar.ip = True
        frm_ana.Ayar.host = True
        frm_ana.Ayar.url = True
        frm_ana.Ayar.motor = True
        frm_ana.Ayar.prg = True
        If Not TypeOf Threading.SynchronizationContext.Current Is WindowsFormsSynchronizationContext Then
            Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        End If
    End Sub

    Protected Shared Sub Yaz(ByVal dosya As String, ByVal ParamArray satirlar() As String)
        File.WriteAllLines(dosya, satirlar, New UTF8Encoding(False))
    End Sub

    Protected Shared Function Metinler(ByVal lv As ListView) As String()
        Return lv.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    ''' <summary>
    ''' Signs in through Frm_giris as the program does and answers the window that it opens.
    ''' </summary>
    Protected Function GirisYap(Optional ByVal s As String = Sifre) As frm_ana
        Dim g As New Frm_giris()
        g.Show()
        g.tb_sifre.Text = s
        g.btn_giris.PerformClick()
        Return Application.OpenForms.OfType(Of frm_ana)().FirstOrDefault()
    End Function

    ''' <summary>
    ''' Runs eylem while a timer answers each modal window that opens over it: a message box with
    ''' cevap, another window once with diyalog. Answers the texts of the message boxes.
    ''' </summary>
    Protected Shared Function Yanitla(ByVal eylem As Action, Optional ByVal cevap As DialogResult = DialogResult.Yes, Optional ByVal diyalog As Action(Of Form) = Nothing) As List(Of String)
        Dim mesajlar As New List(Of String)
        Dim kutu As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm")
        Dim metin As FieldInfo = kutu.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim goruldu As New HashSet(Of Form)
        Dim zaman As New Timer With {.Interval = 20}
        AddHandler zaman.Tick, Sub()
                                   Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Visible AndAlso x.Modal)
                                   If f Is Nothing OrElse Not goruldu.Add(f) Then Return
                                   If kutu.IsInstanceOfType(f) Then
                                       mesajlar.Add(CStr(metin.GetValue(f)))
                                       f.DialogResult = cevap
                                   ElseIf diyalog IsNot Nothing Then
                                       ' Later, so that a box that the window opens finds the timer free.
                                       f.BeginInvoke(diyalog, f)
                                   End If
                               End Sub
        zaman.Start()
        Try
            eylem()
        Finally
            zaman.Dispose()
        End Try
        Return mesajlar
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Klasor, True)
    End Sub
End Class
