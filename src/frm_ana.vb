' Loads and saves the form's filter settings in one UTF-8 text file, "ayarlar.txt". The file is
' split into sections, each opened by a marker line such as "#ayar#" or "#kip#" and closed by
' "###". ayarlarikaydet writes the sections through the *kaydet methods. ayarlariyukle reads each
' marker and passes the same StreamReader to the matching *yukle method, which reads up to "###"
' so the dispatcher resumes at the next marker. The Ayar flags and the motorlar list are shared
' state: the loaders fill them, ayarkontrol may clear flags, and ayargoster shows each flag on its
' button pair and label. History files in a chosen folder are listed here and read on
' BackgroundWorker1.
Imports System.IO
Imports System.Text
Partial Public Class frm_ana
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For each of the six Ayar flags, one button of its pair is enabled and the other disabled.
    ''' When the flag is set, the _kapa button is enabled and the label reads as running; when it is
    ''' clear, only the _ac button is enabled and the label reads as stopped.
    ''' </summary>
    Public Sub ayargoster()
        Dim calisir As String = "Çalışır Durumda"
        Dim durdurulmus As String = "Durdurulmuş"
        Dim ad As String = "Takvim"

        If Ayar.takvim Then
            btn_takvim_kapa.Enabled = True
            btn_takvim_ac.Enabled = False
            lbl_takvim_bilgi.Text = String.Format("{0} {1}", ad, calisir)
        Else
            btn_takvim_kapa.Enabled = False
            btn_takvim_ac.Enabled = True
            lbl_takvim_bilgi.Text = String.Format("{0} {1}", ad, durdurulmus)
        End If
        ad = "IP Kontrolü"
        If Ayar.ip Then
            btn_ip_kapa.Enabled = True
            btn_ip_ac.Enabled = False
            lbl_ip_bilgi.Text = String.Format("{0} {1}", ad, calisir)
        Else
            btn_ip_kapa.Enabled = False
            btn_ip_ac.Enabled = True
            lbl_ip_bilgi.Text = String.Format("{0} {1}", ad, durdurulmus)
        End If
        ad = "Site Kontrolü"
        If Ayar.host Then
            btn_site_kapa.Enabled = True
            btn_site_ac.Enabled = False
            lbl_site_bilgi.Text = String.Format("{0} {1}", ad, calisir)
        Else
            btn_site_kapa.Enabled = False
            btn_site_ac.Enabled = True
            lbl_site_bilgi.Text = String.Format("{0} {1}", ad, durdurulmus)
        End If
        ad = "Adres Kontrolü"
        If Ayar.url Then
            btn_url_kapa.Enabled = True
            btn_url_ac.Enabled = False
            lbl_url_bilgi.Text = String.Format("{0} {1}", ad, calisir)
        Else
            btn_url_kapa.Enabled = False
            btn_url_ac.Enabled = True
            lbl_url_bilgi.Text = String.Format("{0} {1}", ad, durdurulmus)
        End If
        ad = "Arama Kontrolü"
        If Ayar.motor Then
            btn_motor_kapa.Enabled = True
            btn_motor_ac.Enabled = False
            lbl_motor_bilgi.Text = String.Format("{0} {1}", ad, calisir)
        Else
            btn_motor_kapa.Enabled = False
            btn_motor_ac.Enabled = True
            lbl_motor_bilgi.Text = String.Format("{0} {1}", ad, durdurulmus)
        End If
        ad = "Program Kontrolü"
        If Ayar.prg Then
            btn_prg_kapa.Enabled = True
            btn_prg_ac.Enabled = False
            lbl_prg_bilgi.Text = String.Format("{0} {1}", ad, calisir)
        Else
            btn_prg_kapa.Enabled = False
            btn_prg_ac.Enabled = True
            lbl_prg_bilgi.Text = String.Format("{0} {1}", ad, durdurulmus)
        End If

        ' When history is on, an empty path falls back to the application's startup folder, and
        ' the folder is created if it is missing, so gecmisyukle has a directory to scan.
        If cb_gecmis.Checked Then
            If tb_gyol.Text.Length = 0 Then tb_gyol.Text = Application.StartupPath
            If Not Directory.Exists(tb_gyol.Text) Then System.IO.Directory.CreateDirectory(tb_gyol.Text)
        End If
    End Sub
    ''' <summary>
    ''' Reads key=value lines from the caller's reader until "###" or end of stream. For flag keys
    ''' only the value "1" gives True; any other value gives False. Lines with an unknown key are
    ''' ignored.
    ''' </summary>
    Public Sub ayaryukle(ByRef r As StreamReader)
        While Not r.Peek = -1
            Dim l As String = r.ReadLine
            ' Returning here leaves the shared reader just past "###", so ayarlariyukle's loop
            ' reads the next section marker.
            If l = "###" Then Return
            If l.StartsWith("takvim=") Then Ayar.takvim = l.Replace("takvim=", "") = "1"
            If l.StartsWith("ip=") Then Ayar.ip = l.Replace("ip=", "") = "1"
            If l.StartsWith("host=") Then Ayar.host = l.Replace("host=", "") = "1"
            If l.StartsWith("url=") Then Ayar.url = l.Replace("url=", "") = "1"
            If l.StartsWith("motor=") Then Ayar.motor = l.Replace("motor=", "") = "1"
            If l.StartsWith("prg=") Then Ayar.prg = l.Replace("prg=", "") = "1"
            If l.StartsWith("proxy=") Then cb_proxy.Checked = l.Replace("proxy=", "") = "1"
            If l.StartsWith("onbellek=") Then cb_onbellek.Checked = l.Replace("onbellek=", "") = "1"
            If l.StartsWith("gecmis=") Then cb_gecmis.Checked = l.Replace("gecmis=", "") = "1"
            If l.StartsWith("gyol=") Then tb_gyol.Text = l.Replace("gyol=", "")
        End While
    End Sub
    ''' <summary>
    ''' Each non-comment line becomes a list item. Its shown text comes from takvimaciklama, and
    ''' subitem 1 keeps the raw line, which takvimkaydet writes back unchanged.
    ''' </summary>
    Public Sub takvimyukle(ByRef r As StreamReader)
        cb_takvimgun.SelectedIndex = 0
        cb_takvimtip.SelectedIndex = 0
        lv_takvim.Items.Clear()
        lv_takvim.Columns(0).Width = lv_takvim.Width - 25

        ' The start and end pickers are reset to 08:00 and 22:00 of the current day on every load.
        dtp_bas.Value = New Date(Now.Year, Now.Month, Now.Day, 8, 0, 0)
        dtp_bit.Value = New Date(Now.Year, Now.Month, Now.Day, 22, 0, 0)
        While Not r.Peek = -1
            Dim l As String = r.ReadLine
            If l = "###" Then Return
            ' Each line needs at least one character, because Substring(0, 1) reads the first
            ' character to skip "#" comment lines.
            If Not l.Substring(0, 1) = "#" Then
                Dim litem As New ListViewItem(takvimaciklama(l))
                litem.SubItems.Add(l)
                lv_takvim.Items.Add(litem)
            End If
        End While
    End Sub
    ''' <summary>
    ''' Each engine line looks like "&gt;" plus one digit plus a name, and the following lines
    ''' starting with "p" or "h" belong to that engine. After "&gt;kelimeler&gt;", every remaining
    ''' line up to "###" is a keyword. For example, "&gt;1abc" adds "abc" as a checked item whose
    ''' subitem is the engine's index in motorlar.
    ''' </summary>
    Public Sub motoryukle(ByRef r As StreamReader)
        motorlar.Clear()
        lv_kelime.Items.Clear()
        lv_kelime.Columns(0).Width = lv_kelime.Width - 25
        lv_motor.Items.Clear()
        lv_motor.Columns(0).Width = lv_motor.Width - 25
        Dim kelime_al As Boolean = False
        Dim m As motor
        While Not r.Peek = -1
            Dim s As String = r.ReadLine
            If s = "###" Then Return
            If kelime_al Then
                lv_kelime.Items.Add(s)
            Else
                ' This test must come before the ">" test below, because ">kelimeler>" also starts
                ' with ">" and would otherwise be read as an engine.
                If s = ">kelimeler>" Then 'kelime alıcı
                    kelime_al = True
                Else
                    If s.Substring(0, 1) = ">" Then
                        m = New motor
                        m.satir = New List(Of String)
                        m.satir.Add(s)
                        motorlar.Add(m)
                        Dim litem As ListViewItem = lv_motor.Items.Add(s.Substring(2))
                        ' The character after ">" is converted with CInt, and only 1 checks the
                        ' item. A non-digit in that position fails the conversion.
                        litem.Checked = CInt(s.Substring(1, 1)) = 1
                        ' Subitem 1 stores the engine's index in motorlar, which motorkaydet uses
                        ' to find that engine's lines again.
                        litem.SubItems.Add((motorlar.Count - 1).ToString)
                    Else
                        ' Continuation lines are appended to the most recent engine. Lines
                        ' starting with any other character are dropped.
                        If s.Substring(0, 1) = "p" Or s.Substring(0, 1) = "h" Then m.satir.Add(s)
                    End If
                End If
            End If
        End While
    End Sub
    ''' <summary>
    ''' tip values 0 to 6 choose the list. The same numbers, paired with the same markers, are used
    ''' by ayarlariyukle and listkaydet.
    ''' </summary>
    Public Sub listyukle(ByRef r As StreamReader, ByVal tip As Byte)
        Dim l As ListView
        'mod kısmını belirle
        Select Case tip
            Case 0
                l = lv_kip
            Case 1
                l = lv_bip
            Case 2
                l = lv_khost
            Case 3
                l = lv_bhost
            Case 4
                l = lv_kurl
            Case 5
                l = lv_burl
            Case 6
                l = lv_prg
        End Select
        l.Items.Clear()
        While Not r.Peek = -1
            Dim s As String = r.ReadLine
            If s = "###" Then Return
            ' Lines starting with "#" are treated as comments. Every other line is added exactly
            ' as read, including its case.
            If Not s.Substring(0, 1) = "#" Then
                l.Items.Add(s)
            End If
        End While
    End Sub

    ''' <summary>
    ''' Replaces the engine definitions from a file the user picks, which must begin with
    ''' "#motortanim#". The header is checked before anything is cleared, so a wrong file leaves the
    ''' current engines in place. Unlike motoryukle, it has no keyword mode and leaves lv_kelime
    ''' untouched.
    ''' </summary>
    Private Sub motorguncelle()
        Dim m As motor
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            If File.Exists(ofd.FileName) Then
                Using fs As New FileStream(ofd.FileName, FileMode.Open)
                    Using f As New StreamReader(fs, Encoding.UTF8)
                        If Not f.ReadLine = "#motortanim#" Then Hata("Motor Tanim Dosyası değil") : Return
                        motorlar.Clear()
                        lv_motor.Items.Clear()
                        While Not f.Peek = -1
                            Dim s As String = f.ReadLine
                            ' Returning from inside the Using blocks still disposes the reader and
                            ' the file stream.
                            If s = "###" Then Return
                            If s.Substring(0, 1) = ">" Then
                                m = New motor
                                m.satir = New List(Of String)
                                m.satir.Add(s)
                                motorlar.Add(m)
                                Dim litem As ListViewItem = lv_motor.Items.Add(s.Substring(2))
                                litem.Checked = CInt(s.Substring(1, 1)) = 1
                                litem.SubItems.Add((motorlar.Count - 1).ToString)
                            Else
                                If s.Substring(0, 1) = "p" Or s.Substring(0, 1) = "h" Then m.satir.Add(s)
                            End If
                        End While
                    End Using
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' Section markers may appear in any order. Lines between sections that are not known markers
    ''' are skipped. Without the file, the controls keep their current values, and ayargoster still
    ''' runs at the end.
    ''' </summary>
    Public Sub ayarlariyukle()
        If File.Exists("ayarlar.txt") Then
            Using fs As New FileStream("ayarlar.txt", FileMode.Open)
                Using r As New StreamReader(fs, Encoding.UTF8)
                    While Not r.Peek = -1
                        Dim sradaki As String = r.ReadLine
                        If sradaki = "#ayar#" Then
                            ayaryukle(r)
                        ElseIf sradaki = "#takvim#" Then
                            takvimyukle(r)
                        ElseIf sradaki = "#motor#" Then
                            motoryukle(r)
                        ElseIf sradaki = "#kip#" Then
                            listyukle(r, 0)
                        ElseIf sradaki = "#bip#" Then
                            listyukle(r, 1)
                        ElseIf sradaki = "#khost#" Then
                            listyukle(r, 2)
                        ElseIf sradaki = "#bhost#" Then
                            listyukle(r, 3)
                        ElseIf sradaki = "#kurl#" Then
                            listyukle(r, 4)
                        ElseIf sradaki = "#burl#" Then
                            listyukle(r, 5)
                        ElseIf sradaki = "#prg#" Then
                            listyukle(r, 6)
                        End If
                    End While
                End Using
            End Using
        End If
        ayargoster()
    End Sub
    ''' <summary>
    ''' If history is on but no folder is given, an error is shown and nothing is written.
    ''' ayarlarikaydet still writes the other sections, so the next load keeps the flags already in
    ''' memory.
    ''' </summary>
    Public Sub ayarkaydet(ByRef w As StreamWriter)
        If cb_gecmis.Checked Then
            If tb_gyol.Text.Length = 0 Then Hata("İşlem geçmişi dosyalarının konumunu seçin!") : Return
            If Not Directory.Exists(tb_gyol.Text) Then System.IO.Directory.CreateDirectory(tb_gyol.Text)
        End If
        w.WriteLine("#ayar#")
        ' In VB, CInt(True) is -1, so Math.Abs turns it into 1, and False stays 0. This matches
        ' the "1" test in ayaryukle.
        w.WriteLine("takvim=" & Math.Abs(CInt(Ayar.takvim)))
        w.WriteLine("ip=" & Math.Abs(CInt(Ayar.ip)))
        w.WriteLine("host=" & Math.Abs(CInt(Ayar.host)))
        w.WriteLine("url=" & Math.Abs(CInt(Ayar.url)))
        w.WriteLine("motor=" & Math.Abs(CInt(Ayar.motor)))
        w.WriteLine("prg=" & Math.Abs(CInt(Ayar.prg)))
        w.WriteLine("proxy=" & Math.Abs(CInt(cb_proxy.Checked)))
        w.WriteLine("onbellek=" & Math.Abs(CInt(cb_onbellek.Checked)))
        w.WriteLine("gecmis=" & Math.Abs(CInt(cb_gecmis.Checked)))
        w.WriteLine("gyol=" & tb_gyol.Text)
        w.WriteLine("###")
    End Sub
    ''' <summary>
    ''' Writes the raw schedule line kept in subitem 1, not the description shown to the user.
    ''' </summary>
    Public Sub takvimkaydet(ByRef w As StreamWriter)
        w.WriteLine("#takvim#")
        For i = 0 To lv_takvim.Items.Count - 1
            w.WriteLine(lv_takvim.Items(i).SubItems(1).Text)
        Next
        w.WriteLine("###")
    End Sub
    ''' <summary>
    ''' Writes the marker for tip and then each item in lowercase. After a save and reload, entries
    ''' that differ only in case look identical.
    ''' </summary>
    Public Sub listkaydet(ByRef w As StreamWriter, ByVal tip As Byte)
        Dim l As ListView
        Select Case tip
            Case 0
                l = lv_kip : w.WriteLine("#kip#")
            Case 1
                l = lv_bip : w.WriteLine("#bip#")
            Case 2
                l = lv_khost : w.WriteLine("#khost#")
            Case 3
                l = lv_bhost : w.WriteLine("#bhost#")
            Case 4
                l = lv_kurl : w.WriteLine("#kurl#")
            Case 5
                l = lv_burl : w.WriteLine("#burl#")
            Case 6
                l = lv_prg : w.WriteLine("#prg#")
        End Select
        For i = 0 To l.Items.Count - 1
            w.WriteLine(l.Items(i).Text.ToLower)
        Next
        w.WriteLine("###")
    End Sub
    ''' <summary>
    ''' Each engine's first line is rebuilt from the list item's current check state plus the name
    ''' part of satir(0). For example, an unchecked item whose stored line is "&gt;1abc" is written
    ''' as "&gt;0abc". The remaining stored lines follow unchanged.
    ''' </summary>
    Public Sub motorkaydet(ByRef w As StreamWriter)
        w.WriteLine("#motor#")
        Dim m As Integer
        For i = 0 To lv_motor.Items.Count - 1
            ' The index text is converted to Integer implicitly. It relies on subitem 1 having
            ' been set by motoryukle or motorguncelle.
            m = lv_motor.Items(i).SubItems(1).Text
            w.WriteLine(">" & Math.Abs(CInt(lv_motor.Items(i).Checked)) & motorlar(m).satir(0).Substring(2))
            For n = 1 To motorlar(m).satir.Count - 1
                w.WriteLine(motorlar(m).satir(n))
            Next
        Next
        ' The keyword block goes last, because motoryukle treats every line after this marker as a
        ' keyword until "###".
        w.WriteLine(">kelimeler>")
        For i = 0 To lv_kelime.Items.Count - 1
            w.WriteLine(lv_kelime.Items(i).Text.ToLower)
        Next
        w.WriteLine("###")
    End Sub
    ''' <summary>
    ''' ayarkontrol runs first, so any flags it turns off are the ones saved. FileMode.Create
    ''' overwrites an existing file with the new sections.
    ''' </summary>
    Public Sub ayarlarikaydet()
        If Not ayarkontrol() Then Return
        Using fs As New FileStream("ayarlar.txt", FileMode.Create)
            Using w As New StreamWriter(fs, Encoding.UTF8)
                ayarkaydet(w)
                takvimkaydet(w)
                listkaydet(w, 0)
                listkaydet(w, 1)
                listkaydet(w, 2)
                listkaydet(w, 3)
                listkaydet(w, 4)
                listkaydet(w, 5)
                listkaydet(w, 6)
                motorkaydet(w)
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' For the schedule, it only warns when no entry ends in "N" or none ends in "F"; the schedule
    ''' flag stays set. For the other five features, it clears the flag when the list it checks is
    ''' empty. That list is lv_kip for ip, lv_khost for host, lv_kurl for url, lv_kelime for motor,
    ''' and lv_prg for prg. The buttons are then refreshed.
    ''' </summary>
    Public Function ayarkontrol() As Boolean
        If Ayar.takvim Then
            Dim nvar As Boolean = False
            Dim fvar As Boolean = False
            For i = 0 To lv_takvim.Items.Count - 1
                Dim t As String = lv_takvim.Items(i).SubItems(1).Text
                If t.EndsWith("N") Then nvar = True
                If t.EndsWith("F") Then fvar = True
            Next
            If Not nvar Then Bilgi("Takvim açık fakat hiç internete bağlantı izni verilmemiş" & vbNewLine & "Dikkat! İnternete bağlanılanamayacak")
            If Not fvar Then Bilgi("Takvim açık fakat kötü içerik engelleme yapılmamış" & vbNewLine & "Dikkat! Kötü içeriğe izin verilecek")
        End If
        If Ayar.ip Then
            If lv_kip.Items.Count = 0 Then Bilgi("IP engelleme açık Fakat hiç engelleme kaydı yok." & vbNewLine & "IP engelleme kapatıldı.") : Ayar.ip = False
        End If
        If Ayar.host Then
            If lv_khost.Items.Count = 0 Then Bilgi("Site engelleme açık Fakat hiç engelleme kaydı yok." & vbNewLine & "Site engelleme kapatıldı.") : Ayar.host = False
        End If
        If Ayar.url Then
            If lv_kurl.Items.Count = 0 Then Bilgi("Adres engelleme açık Fakat hiç engelleme kaydı yok." & vbNewLine & "Adres engelleme kapatıldı.") : Ayar.url = False
        End If
        If Ayar.motor Then
            If lv_kelime.Items.Count = 0 Then Bilgi("Arama engelleme açık Fakat hiç engelleme kaydı yok." & vbNewLine & "Arama engelleme kapatıldı.") : Ayar.motor = False
        End If
        If Ayar.prg Then
            If lv_prg.Items.Count = 0 Then Bilgi("Program engelleme açık Fakat hiç engelleme kaydı yok." & vbNewLine & "Program engelleme kapatıldı.") : Ayar.prg = False
        End If
        ayargoster()
        Return True
    End Function
    ''' <summary>
    ''' Fields are separated by "|". Part 3 of the dot-split first field selects the day: "*" or "0"
    ''' to "6". Fields 1 and 2 are shown as given. Field 3 equal to "N" chooses the allow text, and
    ''' any other value chooses the block text. For example, "a.b.c.1|08:00|22:00|N" gives
    ''' "Pazartesi 08:00 22:00 arası internete izin ver". A day value outside those cases leaves the
    ''' day empty.
    ''' </summary>
    Public Function takvimaciklama(ByVal t As String) As String
        'çöz
        Dim arr As String() = t.Split("|"c)
        Dim tr As String() = arr(0).Split("."c)
        Dim gun As String = "" 'Hangi gün
        Select Case tr(3)
            Case "*"
                gun = "Hergün"
            Case "0"
                gun = "Pazar"
            Case "1"
                gun = "Pazartesi"
            Case "2"
                gun = "Salı"
            Case "3"
                gun = "Çarşamba"
            Case "4"
                gun = "Perşembe"
            Case "5"
                gun = "Cuma"
            Case "6"
                gun = "Cumartesi"
        End Select
        Dim tip As String
        If arr(3) = "N" Then
            tip = "internete izin ver"
        Else
            tip = "istenmeyen içeriğe mani ol"
        End If
        Return String.Format("{0} {1} {2} arası {3}", gun, arr(1), arr(2), tip)
    End Function
    ''' <summary>
    ''' Lists each "*.mn" file in the history folder. The first six characters of its name become
    ''' three dotted pairs, with "20" placed before the last pair, so "123456.mn" shows as
    ''' "12.34.2056". Names shorter than six characters fail in Substring. The full path goes in
    ''' subitem 1 for gecmisdetay.
    ''' </summary>
    Public Sub gecmisyukle()
        cb_gdetay.SelectedIndex = 0
        If tb_gyol.Text.Length > 0 Then
            If Directory.Exists(tb_gyol.Text) Then
                lv_gecmis.Clear()
                Dim tarih As String = ""
                Dim dir As DirectoryInfo = New DirectoryInfo(tb_gyol.Text)
                Dim files As FileInfo() = dir.GetFiles("*.mn")
                For Each file As FileInfo In files
                    tarih = file.Name.Substring(0, 2) & "." & file.Name.Substring(2, 2) & ".20" & file.Name.Substring(4, 2)
                    Dim litem As New ListViewItem(tarih)
                    litem.SubItems.Add(file.FullName)
                    lv_gecmis.Items.Add(litem)
                Next
            End If
        End If
    End Sub
    Public Sub gecmisdetay(ByVal tip As Byte)
        ' A request made while the worker is busy runs again when the worker completes.
        If BackgroundWorker1.IsBusy Then gecmisbekliyor = True : Exit Sub
        lv_gdetay.Items.Clear()
        If lv_gecmis.SelectedItems.Count > 0 Then
            If File.Exists(lv_gecmis.SelectedItems(0).SubItems(1).Text) Then
                Dim p As New gpar
                p.dosya = lv_gecmis.SelectedItems(0).SubItems(1).Text
                ' Only the text before the first "-" of the selected option is passed to the
                ' worker.
                p.tip = cb_gdetay.Text.Split("-"c)(0)
                ' The file is read on the background worker.
                BackgroundWorker1.RunWorkerAsync(p)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Removes every checked item once the user confirms. BeginUpdate and EndUpdate hold redrawing
    ''' until all removals are done.
    ''' </summary>
    Public Sub sil(ByRef lv As ListView)
        If lv.CheckedItems.Count > 0 Then
            If Sor("Silmek istediğinizden emin misiniz?") = Windows.Forms.DialogResult.Yes Then
                lv.BeginUpdate()
                For Each l As ListViewItem In lv.CheckedItems
                    lv.Items.Remove(l)
                Next
                lv.EndUpdate()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True at the first item whose text matches sat exactly; the comparison is
    ''' case-sensitive. An empty list returns False.
    ''' </summary>
    Public Function eklenişmi(ByRef lv As ListView, ByVal sat As String) As Boolean
        For i As Integer = 0 To lv.Items.Count - 1
            If lv.Items(i).Text = sat Then Return True
        Next
        Return False
    End Function
End Class
