Imports System.IO
Imports System.Text
''' <summary>
''' Takes a list from a text file into the IP, site or address list of the main window.
''' </summary>
Public Class Frm_al

    Private p As frm_ana.par

    ''' <summary>
    ''' tip is tc_mani's position of the tab whose list is filled: 2 IP, 3 site, 4 address.
    ''' </summary>
    Public Function goster(ByVal tip As Integer) As DialogResult
        p = New frm_ana.par
        p.tip = tip
        Me.tb_dosya.Text = ""
        Return Me.ShowDialog()
    End Function

    Private Sub btn_gozat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_gozat.Click
        If Me.ofd.ShowDialog = Windows.Forms.DialogResult.OK Then Me.tb_dosya.Text = Me.ofd.FileName
    End Sub

    Private Sub btn_al_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_al.Click
        If Not File.Exists(Me.tb_dosya.Text) Then
            MessageBox.Show("Dosya bulunamadı!", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        p.dosya = Me.tb_dosya.Text
        ' The entries go into the list that shows in the tab's inner tab control, as the add
        ' buttons of that tab choose.
        Select Case p.tip
            Case 2
                If frm_ana.tc_ip.SelectedTab Is frm_ana.tp_kip Then p.lv = frm_ana.lv_kip Else p.lv = frm_ana.lv_bip
            Case 3
                If frm_ana.tc_host.SelectedTab Is frm_ana.tp_khost Then p.lv = frm_ana.lv_khost Else p.lv = frm_ana.lv_bhost
            Case 4
                If frm_ana.tc_url.SelectedTab Is frm_ana.tp_kurl Then p.lv = frm_ana.lv_kurl Else p.lv = frm_ana.lv_burl
        End Select
        For Each s As String In File.ReadAllLines(p.dosya, Encoding.UTF8)
            If s.Length = 0 OrElse s.StartsWith("#") Then Continue For
            ' Lower case, as listkaydet saves the entries.
            s = s.ToLower
            If Not frm_ana.eklenişmi(p.lv, s) Then p.lv.Items.Add(s)
        Next
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
