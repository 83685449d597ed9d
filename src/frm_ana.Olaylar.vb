' Handles the events of the main settings window. Paired _kapa/_ac buttons set or clear the Shared
' flags in Ayar and then call ayargoster. The add buttons normalize a text box value and append it
' to a list view unless an identical entry exists, and the delete buttons pass a list view to sil.
' Load reads settings through Frm_giris.dllayaroku with Frm_giris.sifre before loading lists and
' history, and Button5 saves through ayarlarikaydet and then Frm_giris.dllayarla. History details
' are read from a file by BackgroundWorker1, whose progress reports fill lv_gdetay on the UI
' thread.
Partial Public Class frm_ana
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Comparer for lv_gdetay, attached in Load. ColumnClick reads it back from the list view
    ''' before changing the sort column.
    ''' </summary>
    Dim Sorter As New ListViewSorter
    ''' <summary>
    ''' Each motor entry holds a selection flag and a list of text lines.
    ''' </summary>
    Dim motorlar As New List(Of motor)

    ''' <summary>
    ''' Set by MouseDown and cleared by MouseUp on pnl_surukle. The form follows the mouse only
    ''' while it is True.
    ''' </summary>
    Private surukle As Boolean
    ''' <summary>
    ''' Point inside pnl_surukle where the button went down, so the same spot of the panel stays
    ''' under the cursor while dragging.
    ''' </summary>
    Private basmaNoktasi As Point
    ''' <summary>
    ''' When this is True as the worker finishes, RunWorkerCompleted clears it and calls
    ''' gecmisdetay(0) once more.
    ''' </summary>
    Private gecmisbekliyor As Boolean


    ''' <summary>
    ''' Every member is Shared, so these flags act as process-wide switches rather than per-value
    ''' fields. The schedule starts off and the other five features start on. Each flag has a _kapa
    ''' handler that clears it and an _ac handler that sets it.
    ''' </summary>
    Public Structure Ayar
        Public Shared takvim As Boolean = False
        Public Shared ip As Boolean = True
        Public Shared host As Boolean = True
        Public Shared url As Boolean = True
        Public Shared motor As Boolean = True
        Public Shared prg As Boolean = True
    End Structure

    ''' <summary>
    ''' Deletes the destination file and recreates it. For each source path it writes the header, if
    ''' the header is non-empty, and then the whole source text followed by a newline. Missing
    ''' sources are skipped, but their header line is still written. strHeaderText must not be
    ''' Nothing, because its Length is read.
    ''' </summary>
    Private Sub birlestir(ByVal DestinationFileName As String, ByVal strHeaderText As String, ByVal ParamArray srcFiles() As String)
        If System.IO.File.Exists(DestinationFileName) Then Call System.IO.File.Delete(DestinationFileName)
        Using fsDestination As New System.IO.FileStream(DestinationFileName, IO.FileMode.Create)
            Using swDestination As New System.IO.StreamWriter(fsDestination, System.Text.Encoding.UTF8)
                ' Flushes every write straight to the file instead of holding it in the writer's
                ' buffer.
                swDestination.AutoFlush = True
                Dim strCurrentLine As String
                For Each srcFile As String In srcFiles
                    If strHeaderText.Length > 0 Then swDestination.WriteLine(strHeaderText)
                    If System.IO.File.Exists(srcFile) Then
                        Using fsSource As New System.IO.FileStream(srcFile, IO.FileMode.Open)
                            Using srSource As New System.IO.StreamReader(fsSource, System.Text.Encoding.UTF8)
                                ' The appended newline makes the next header start on its own line
                                ' even when the source does not end with a line break.
                                swDestination.Write(srSource.ReadToEnd & System.Environment.NewLine)
                                Do While srSource.Peek <> -1
                                    strCurrentLine = srSource.ReadLine()
                                    If strCurrentLine.Length > 0 Then swDestination.WriteLine(strCurrentLine)
                                Loop
                            End Using
                        End Using
                    End If
                Next
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' The flag must be changed before ayargoster runs so that ayargoster sees the new value. The
    ''' same order holds in every _kapa/_ac handler below.
    ''' </summary>
    Private Sub btn_takvim_kapa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_takvim_kapa.Click
        Ayar.takvim = False
        ayargoster()
    End Sub


    Private Sub btn_ip_kapa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ip_kapa.Click
        Ayar.ip = False
        ayargoster()
    End Sub


    Private Sub btn_site_kapa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_site_kapa.Click
        Ayar.host = False
        ayargoster()
    End Sub


    Private Sub btn_url_kapa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_url_kapa.Click
        Ayar.url = False
        ayargoster()
    End Sub


    Private Sub btn_motor_kapa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_motor_kapa.Click
        Ayar.motor = False
        ayargoster()
    End Sub


    Private Sub btn_takvim_ac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_takvim_ac.Click
        Ayar.takvim = True
        ayargoster()
    End Sub

    Private Sub btn_ip_ac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ip_ac.Click
        Ayar.ip = True
        ayargoster()
    End Sub

    Private Sub btn_site_ac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_site_ac.Click
        Ayar.host = True
        ayargoster()
    End Sub

    Private Sub btn_url_ac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_url_ac.Click
        Ayar.url = True
        ayargoster()
    End Sub

    Private Sub btn_motor_ac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_motor_ac.Click
        Ayar.motor = True
        ayargoster()
    End Sub

    ''' <summary>
    ''' Opens on the about tab. A non-zero result from dllayaroku is treated as failure: the form
    ''' shows an error and returns before loading settings or history and before attaching the
    ''' sorter.
    ''' </summary>
    Private Sub frm_ana_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.tc_mani.SelectTab(Me.tp_hakkinda)
        If Frm_giris.dllayaroku(Frm_giris.sifre) <> 0 Then
            Hata("Ayarlar okunamadı")
            Exit Sub
        End If
        ayarlariyukle()
        gecmisyukle()

        ' Attached last, so after a failed settings read lv_gdetay has no ListViewSorter and
        ' ColumnClick returns without sorting.
        Me.lv_gdetay.ListViewItemSorter = Sorter
    End Sub
    Sub Hata(ByVal msj As String)
        MessageBox.Show(msj, "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Sub
    ''' <summary>
    ''' Returns DialogResult.Yes or DialogResult.No. Callers compare the result against Yes.
    ''' </summary>
    Function Sor(ByVal msj As String) As DialogResult
        Return MessageBox.Show(msj, "Soru", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
    End Function


    Sub Bilgi(ByVal msj As String)
        MessageBox.Show(msj, "Bilgi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>
    ''' Both times are placed on today's date and take only the hour and minute from the pickers,
    ''' with seconds forced to 0. An end time equal to or before the start, such as 09:00 to 08:30,
    ''' is rejected.
    ''' </summary>
    Private Sub btn_takvimekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_takvimekle.Click
        Dim bas As New DateTime(Now.Year, Now.Month, Now.Day, Me.dtp_bas.Value.Hour, Me.dtp_bas.Value.Minute, 0)
        Dim bit As New DateTime(Now.Year, Now.Month, Now.Day, Me.dtp_bit.Value.Hour, Me.dtp_bit.Value.Minute, 0)
        If bit <= bas Then
            Hata("Bitis zamanı Başlangıç zamanından küçük olamaz!")
            Exit Sub
        End If
        ' Maps the day combo index to a digit: 0→"5", 1→"6", 2→"0", 3→"1", 4→"2", 5→"3", 6→"4".
        ' With no selection (-1) the day stays "*".
        Dim gun As String = "*"
        Select Case Me.cb_takvimgun.SelectedIndex
            Case 0
                gun = "5"
            Case 1
                gun = "6"
            Case 2
                gun = "0"
            Case 3
                gun = "1"
            Case 4
                gun = "2"
            Case 5
                gun = "3"
            Case 6
                gun = "4"
        End Select
        ' Only index 1 produces "F". Every other selection, including none, stays "N".
        Dim tip As String = "N"
        If Me.cb_takvimtip.SelectedIndex = 1 Then tip = "F"
        ' Rule text has the form day|start|end|type. For example, index 2, pickers showing 09:00
        ' and 17:00, and type index 1 give "*.*.*.0|09:00|17:00|F".
        Dim s As String = "*.*.*." & gun & "|" & Me.dtp_bas.Text & "|" & Me.dtp_bit.Text & "|" & tip
        ' Duplicates are found by comparing the raw rule kept in sub-item 1, not the description
        ' shown in the first column.
        For i As Integer = 0 To Me.lv_takvim.Items.Count - 1
            If Me.lv_takvim.Items.Item(i).SubItems(1).Text = s Then
                Hata("Daha önce eklenmiş!")
                Exit Sub
            End If
        Next
        ' The first column shows the text produced by takvimaciklama. The raw rule goes into the
        ' second column, where the duplicate check looks for it.
        Dim LVI As ListViewItem = Me.lv_takvim.Items.Add(takvimaciklama(s))
        LVI.SubItems.Add(s)
    End Sub

    Private Sub btn_takvimsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_takvimsil.Click
        sil(Me.lv_takvim)
    End Sub

    Private Sub btn_kelimeekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_kelimeekle.Click
        ' Empty input is ignored without a message. The duplicate check below is an exact,
        ' case-sensitive match.
        If Me.tb_kelime.Text.Length = 0 Then Exit Sub

        For i As Integer = 0 To Me.lv_kelime.Items.Count - 1
            If Me.lv_kelime.Items.Item(i).Text = Me.tb_kelime.Text Then
                Hata("Daha önce eklenmiş!")
                Exit Sub
            End If
        Next
        Me.lv_kelime.Items.Add(Me.tb_kelime.Text)
    End Sub

    Private Sub btn_kelimesil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_kelimesil.Click
        sil(Me.lv_kelime)
    End Sub

    Private Sub tb_kip1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tb_kip1.KeyPress
        ' izinver returns True for a character outside the allowed set, and setting Handled to
        ' True drops the keystroke. The octet boxes accept only digits, * and ?.
        e.Handled = izinver(e.KeyChar, "0123456789*?")
    End Sub

    Private Sub tb_kip2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tb_kip2.KeyPress
        e.Handled = izinver(e.KeyChar, "0123456789*?")
    End Sub

    Private Sub tb_kip3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tb_kip3.KeyPress
        e.Handled = izinver(e.KeyChar, "0123456789*?")
    End Sub

    Private Sub tb_kip4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tb_kip4.KeyPress
        e.Handled = izinver(e.KeyChar, "0123456789*?")
    End Sub

    Private Sub btn_kipekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_kipekle.Click
        ' All four octet boxes must be non-empty before an address is built.
        If Me.tb_kip1.Text.Length = 0 Or Me.tb_kip2.Text.Length = 0 Or Me.tb_kip3.Text.Length = 0 Or Me.tb_kip4.Text.Length = 0 Then
            Hata("IP alanı boş olamaz!")
            Exit Sub
        End If
        Dim lv As ListView
        ' The selected sub-tab picks the target list: tp_kip adds to lv_kip, and any other tab
        ' adds to lv_bip.
        If Me.tc_ip.SelectedTab Is Me.tp_kip Then
            lv = Me.lv_kip
        Else
            lv = Me.lv_bip
        End If
        ' Joins the octets with dots. For example, 10, 0, * and ? give "10.0.*.?".
        Dim s As String = Me.tb_kip1.Text & "." & Me.tb_kip2.Text & "." & Me.tb_kip3.Text & "." & Me.tb_kip4.Text
        For i As Integer = 0 To lv.Items.Count - 1
            If lv.Items.Item(i).Text = s Then
                Hata("Daha önce eklenmiş!")
                Exit Sub
            End If
        Next
        lv.Items.Add(s)
    End Sub

    Private Sub btn_kipsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_kipsil.Click
        sil(Me.lv_kip)
    End Sub

    Private Sub btn_hostekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_hostekle.Click
        Me.tb_host.Text = Me.tb_host.Text.Replace("http://", "")
        Me.tb_host.Text = Me.tb_host.Text.Replace("/", "")
        Me.tb_host.Text = Me.tb_host.Text.Replace("\", "")
        If Me.tb_host.Text.Length = 0 Then
            Hata("Site adresi alanı boş olamaz!")
            Exit Sub
        End If
        Dim lv As ListView
        ' tp_khost selects lv_khost. Any other sub-tab selects lv_bhost.
        If Me.tc_host.SelectedTab Is Me.tp_khost Then
            lv = Me.lv_khost
        Else
            lv = Me.lv_bhost
        End If
        For i As Integer = 0 To lv.Items.Count - 1
            If lv.Items.Item(i).Text = Me.tb_host.Text Then
                Hata("Daha önce eklenmiş!")
                Exit Sub
            End If
        Next
        lv.Items.Add(Me.tb_host.Text)
    End Sub

    Private Sub btn_khostsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_khostsil.Click
        sil(Me.lv_khost)
    End Sub

    Private Sub btn_bhostsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_bhostsil.Click
        sil(Me.lv_bhost)
    End Sub

    Private Sub btn_urlekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_urlekle.Click
        Me.tb_url.Text = Me.tb_url.Text.Replace("http://", "")
        If Me.tb_url.Text.Length = 0 Then
            Hata("Sayfa adresi alanı boş olamaz!")
            Exit Sub
        End If
        Dim lv As ListView
        ' tp_kurl selects lv_kurl. Any other sub-tab selects lv_burl.
        If Me.tc_url.SelectedTab Is Me.tp_kurl Then
            lv = Me.lv_kurl
        Else
            lv = Me.lv_burl
        End If
        For i As Integer = 0 To lv.Items.Count - 1
            If lv.Items.Item(i).Text = Me.tb_url.Text Then
                Hata("Daha önce eklenmiş!")
                Exit Sub
            End If
        Next
        lv.Items.Add(Me.tb_url.Text)
    End Sub

    Private Sub btn_kurlsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_kurlsil.Click
        sil(Me.lv_kurl)
    End Sub

    Private Sub btn_burlsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_burlsil.Click
        sil(Me.lv_burl)
    End Sub

    Private Sub cb_proxy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_proxy.CheckedChanged
        Dim cb As CheckBox
        cb = CType(sender, CheckBox)
        ' Shows image 1 when checked and image 0 when unchecked. cb_gecmis and cb_onbellek use the
        ' same rule.
        If cb.Checked Then cb.ImageIndex = 1 Else cb.ImageIndex = 0

    End Sub

    Private Sub btn_bipsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_bipsil.Click
        sil(Me.lv_bip)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Buttons 1, 2 and 3 open Frm_al through goster with 2, 3 and 4 respectively.
        Frm_al.goster(2)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Frm_al.goster(3)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Frm_al.goster(4)
    End Sub

    Private Sub cb_gecmis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_gecmis.CheckedChanged
        Dim cb As CheckBox
        cb = CType(sender, CheckBox)
        If cb.Checked Then cb.ImageIndex = 1 Else cb.ImageIndex = 0
    End Sub

    Private Sub btn_takvim_ayar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_takvim_ayar.Click
        Me.tc_mani.SelectTab(Me.tp_takvim)
    End Sub

    Private Sub btn_ip_ayar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ip_ayar.Click
        Me.tc_mani.SelectTab(Me.tp_ip)
    End Sub

    Private Sub btn_site_ayar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_site_ayar.Click
        Me.tc_mani.SelectTab(Me.tp_host)
    End Sub

    Private Sub btn_url_ayar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_url_ayar.Click
        Me.tc_mani.SelectTab(Me.tp_url)
    End Sub

    Private Sub btn_motor_ayar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_motor_ayar.Click
        Me.tc_mani.SelectTab(Me.tp_motor)
    End Sub

    Private Sub cb_onbellek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_onbellek.CheckedChanged
        Dim cb As CheckBox
        cb = CType(sender, CheckBox)
        If cb.Checked Then cb.ImageIndex = 1 Else cb.ImageIndex = 0
    End Sub

    Private Sub btn_gyol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_gyol.Click
        ' Only a confirmed folder choice replaces the path and reloads history. Cancelling leaves
        ' both unchanged.
        If Me.fbd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.tb_gyol.Text = Me.fbd.SelectedPath
            gecmisyukle()
        End If
    End Sub

    ''' <summary>
    ''' Returns True to reject a character. Enter and Backspace are always accepted, because
    ''' Keys.Enter (13) and Keys.Back (8) match the codes of those characters. With bk True the
    ''' match is case-sensitive; with bk False both sides are lowercased first. InStr returns 0 when
    ''' the character is absent, which is the rejection case.
    ''' </summary>
    Function izinver(ByVal c As Char, ByVal izinli As String, Optional ByVal bk As Boolean = True) As Boolean
        If (Asc(c) <> Keys.Enter And Asc(c) <> Keys.Back) Then
            Dim s As String = c
            If Not bk Then
                izinli = izinli.ToLower
                s = s.ToLower
            End If
            If InStr(izinli, s) = 0 Then
                Return True
            End If
        End If
        Return False
    End Function

    Private Sub tb_msifre_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tb_msifre.KeyPress
        ' Accepts digits, '-', '_' and lowercase letters. Because bk is left True, an uppercase
        ' letter such as "A" is not found and is blocked.
        e.Handled = izinver(e.KeyChar, "0123456789-_abcdefghjikqlmnoprstuwxvyz")
    End Sub

    Private Sub tb_ysifre_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tb_ysifre.KeyPress
        e.Handled = izinver(e.KeyChar, "0123456789-_abcdefghjikqlmnoprstuwxvyz")
    End Sub


    ''' <summary>
    ''' Checks run in order: both passwords must be 4 to 8 characters long, they must differ, and
    ''' the new one must match the confirmation box. Only then is the change sent to
    ''' dllsifredegistir.
    ''' </summary>
    Private Sub btn_sdegistir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sdegistir.Click
        If Me.tb_msifre.Text.Length < 4 Or Me.tb_msifre.Text.Length > 8 Then
            Hata("Şifre uzunluğu enaz 4 enfazla 8 karakter olmalı!")
            Exit Sub
        End If
        If Me.tb_ysifre.Text.Length < 4 Or Me.tb_ysifre.Text.Length > 8 Then
            Hata("Şifre uzunluğu enaz 4 enfazla 8 karakter olmalı!")
            Exit Sub
        End If
        If Me.tb_msifre.Text = Me.tb_ysifre.Text Then
            Hata("Mevcut şifre ve yeni şifre aynı!")
            Exit Sub
        End If
        If Me.tb_ysifre.Text <> Me.tb_ysifre2.Text Then
            Hata("Şifreler farklı!")
            Exit Sub
        End If
        Dim r As Integer = Frm_giris.dllsifredegistir(Me.tb_msifre.Text, Me.tb_ysifre.Text)
        Select Case r
            Case 0
                ' Keeps the stored password in step with the change, because Load and Button5 pass
                ' Frm_giris.sifre on later calls.
                Frm_giris.sifre = Me.tb_ysifre.Text
                Bilgi("Şifre Değiştirildi")
            ' Result 3 means the current password was wrong. Any other non-zero code is shown as a
            ' number.
            Case 3
                Hata("Şifre Yanlış!")
            Case Else
                Hata("Hata! " & r)
        End Select

    End Sub

    Private Sub frm_ana_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing this form ends the whole application.
        Application.Exit()
    End Sub

    Private Sub lv_gecmis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv_gecmis.SelectedIndexChanged
        ' Changing either the history selection or the detail type reloads the details through
        ' gecmisdetay(0).
        gecmisdetay(0)
    End Sub

    Private Sub cb_gdetay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_gdetay.SelectedIndexChanged
        gecmisdetay(0)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Per-line reports carry no UserState, so only the bar moves. The final
    ''' report carries the built items, which are added in one AddRange.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Me.ProgressBar1.Value = e.ProgressPercentage
        Dim liste As List(Of ListViewItem)
        liste = CType(e.UserState, List(Of ListViewItem))
        If Not liste Is Nothing Then Me.lv_gdetay.Items.AddRange(liste.ToArray)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The flag is cleared before gecmisdetay(0) is called.
        If gecmisbekliyor Then gecmisbekliyor = False : gecmisdetay(0)
    End Sub

    ''' <summary>
    ''' Argument passed to the worker: the record type to filter on and the path of the file to
    ''' read.
    ''' </summary>
    Structure gpar
        Dim tip As String
        Dim dosya As String
    End Structure

    Structure par
        Dim dosya As String
        Dim tip As Integer
        Dim lv As ListView
    End Structure

    ''' <summary>
    ''' Reads the file one line at a time and keeps only lines that split on '|' into exactly five
    ''' fields. With tip "IP", records whose field 2 is "B" contribute their field 3 once each. With
    ''' tip "S", records whose field 2 is "E" do the same. Otherwise a record whose field 2 equals
    ''' tip is kept with all five columns.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim eklenenler As String = "|"
        Dim currentSize As Long
        Dim satirlar As List(Of ListViewItem)
        Dim p As gpar = e.Argument
        Dim s As String
        currentSize = 0
        satirlar = New List(Of ListViewItem)
        Using fsSource As New System.IO.FileStream(p.dosya, IO.FileMode.Open)
            Using srSource As New System.IO.StreamReader(fsSource, System.Text.Encoding.UTF8)
                currentSize = srSource.BaseStream.Length
                ' Scales bytes to percent. For example, for a 2000-byte file oran is 0.05, so
                ' position 1000 reports 50. An empty file skips the loop and reports 100 directly.
                Dim oran As Double = 100 / (currentSize)
                Do While srSource.Peek <> -1
                    s = srSource.ReadLine
                    Dim dizi() As String = s.Split("|")
                    If UBound(dizi) = 4 Then
                        ' The branches are tried in order, so with tip "IP" a record whose field 2
                        ' is itself "IP" still reaches the last branch and is listed in full.
                        If p.tip = "IP" And dizi(2) = "B" Then
                            If InStr(eklenenler, "|" & dizi(3) & "|") = 0 Then
                                Dim LVI As New ListViewItem("")
                                LVI.SubItems.Add("")
                                LVI.SubItems.Add("")
                                LVI.SubItems.Add(dizi(3))
                                LVI.SubItems.Add("")
                                satirlar.Add(LVI)
                                eklenenler = eklenenler & dizi(3) & "|"
                            End If
                        ElseIf p.tip = "S" And dizi(2) = "E" Then
                            If InStr(eklenenler, "|" & dizi(3) & "|") = 0 Then
                                Dim LVI As New ListViewItem("")
                                LVI.SubItems.Add("")
                                LVI.SubItems.Add("")
                                LVI.SubItems.Add(dizi(3))
                                LVI.SubItems.Add("")
                                satirlar.Add(LVI)
                                eklenenler = eklenenler & dizi(3) & "|"
                            End If
                        ElseIf dizi(2) = p.tip Then
                            Dim lvi As New ListViewItem(dizi(0))
                            lvi.SubItems.Add(dizi(1))
                            lvi.SubItems.Add(dizi(2))
                            lvi.SubItems.Add(dizi(3))
                            lvi.SubItems.Add(dizi(4))
                            satirlar.Add(lvi)
                        End If
                    End If
                    ' Position counts bytes the reader has already buffered rather than consumed,
                    ' so the bar moves in buffer-sized steps.
                    Me.BackgroundWorker1.ReportProgress(CType(srSource.BaseStream.Position * oran, Int32))
                Loop
                ' Items are built off the UI thread and passed only in this final report, where
                ' ProgressChanged adds them to the list view.
                Me.BackgroundWorker1.ReportProgress(100, satirlar)

            End Using
        End Using

    End Sub


    Private Sub lv_gdetay_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv_gdetay.ColumnClick
        ' Ignores the click unless Load has attached a ListViewSorter.
        If Not TypeOf (Me.lv_gdetay.ListViewItemSorter) Is ListViewSorter Then
            Exit Sub
        End If

        Sorter = CType(Me.lv_gdetay.ListViewItemSorter, ListViewSorter)


        ' Toggle the ascending sort flag. 
        If Sorter.LastSort = e.Column Then
            If Me.lv_gdetay.Sorting = SortOrder.Ascending Then
                Me.lv_gdetay.Sorting = SortOrder.Descending
            Else
                Me.lv_gdetay.Sorting = SortOrder.Ascending
            End If

        Else
            Me.lv_gdetay.Sorting = SortOrder.Descending
        End If
        Sorter.ByColumn = e.Column


        ' Sort. 
        Me.lv_gdetay.Sort()


    End Sub

    Private Sub pnl_surukle_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnl_surukle.MouseMove
        ' e.Location is relative to the panel. For example, pressing at (10,5) and moving to
        ' (15,8) shifts the form by (5,3), which puts the press point back under the cursor.
        If surukle Then Me.Location += (e.Location - basmaNoktasi)
    End Sub

    Private Sub pnl_surukle_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnl_surukle.MouseUp
        surukle = False
    End Sub

    Private Sub pnl_surukle_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnl_surukle.MouseDown
        surukle = True
        basmaNoktasi = e.Location
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' The first question cancels the exit unless the answer is Yes. The second question
        ' optionally saves through Button5's handler, and the application exits whatever the save
        ' result was.
        If Sor("Çıkmak istediğinizden emin misiniz?") <> Windows.Forms.DialogResult.Yes Then Exit Sub

        If Sor("Değişiklikleri kaydetmek istiyor musunuz?") = Windows.Forms.DialogResult.Yes Then
            Me.Button5.PerformClick()
        End If

        Application.Exit()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Settings are written by ayarlarikaydet first, and then dllayarla is called with the
        ' current password. A result of 0 is reported as success, and any other code is shown.
        Call ayarlarikaydet()
        Dim r As Integer = Frm_giris.dllayarla(Frm_giris.sifre)
        If r = 0 Then
            Bilgi("Ayarlar başarıyla kaydedildi")
        Else
            Hata("Ayarlar geçerli olmadi " & r)
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        motorguncelle()
    End Sub

    Private Sub tc_mani_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles tc_mani.Selected
        ' History is reloaded every time its tab is selected.
        If e.TabPage Is Me.tp_gecmis Then gecmisyukle()
    End Sub

    Private Sub siteac(ByVal URL As String)
        ' Hands the URL to the operating system, which opens it with the default handler for the
        ' scheme.
        System.Diagnostics.Process.Start(URL)
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        siteac("http://www.vendor-site.example")
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        siteac("http://www.ihh.org.tr")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        siteac("http://www.denizfeneri.org.tr")
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        siteac("http://www.kimseyokmu.org.tr")
    End Sub

    Private Sub btn_prg_ayar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_prg_ayar.Click
        Me.tc_mani.SelectTab(Me.tp_prg)
    End Sub

    Private Sub btn_prg_kapa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_prg_kapa.Click
        Ayar.prg = False
        ayargoster()
    End Sub

    Private Sub btn_prg_ac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_prg_ac.Click
        Ayar.prg = True
        ayargoster()
    End Sub

    Private Sub btn_prgsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_prgsil.Click
        Call sil(Me.lv_prg)
    End Sub

    ''' <summary>
    ''' Lowercases the name and removes path separators, wildcard and reserved characters and
    ''' commas. It then deletes listed system executable names wherever they occur. For example,
    ''' "Explorer.EXE" becomes "explorer.exe" and then empty, so it is rejected.
    ''' </summary>
    Private Sub btn_prgekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_prgekle.Click
        Me.tb_prg.Text = Me.tb_prg.Text.ToLower
        Me.tb_prg.Text = Me.tb_prg.Text.Replace("/", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace("\", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace(ControlChars.Quote, "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace("?", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace("|", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace("<", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace(">", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace(":", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace("*", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace(",", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace("winlogon.exe", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace("explorer.exe", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace("svchost.exe", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace("svchcst.exe", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace("mursid.exe", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace("wininit.exe", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace("services.exe", "")
        Me.tb_prg.Text = Me.tb_prg.Text.Replace("namazvakitleri.exe", "")
        If Me.tb_prg.Text.Length = 0 Then
            Hata("Program Adı alanı boş olamaz!")
            Exit Sub
        End If
        Dim lv As ListView = Me.lv_prg

        ' The duplicate check compares the cleaned, lowercased name exactly.
        For i As Integer = 0 To lv.Items.Count - 1
            If lv.Items.Item(i).Text = Me.tb_prg.Text Then
                Hata("Daha önce eklenmiş!")
                Exit Sub
            End If
        Next
        lv.Items.Add(Me.tb_prg.Text)
    End Sub

    ''' <summary>
    ''' secim starts False. satir is Nothing until a list is assigned.
    ''' </summary>
    Public Class motor
        Public secim As Boolean = False
        Public satir As List(Of String)
    End Class

End Class
