''' <summary>
''' The first window: the password opens the settings through the filter engine's DLL.
''' </summary>
Public Class Frm_giris

    ' Entry points of the filter engine's DLL. Each answers 0 done, 3 wrong password, another
    ' code an error.
    Public Declare Function dllayaroku Lib "mani.dll" (ByVal sifre As String) As Integer
    Public Declare Function dllayarla Lib "mani.dll" (ByVal sifre As String) As Integer
    Public Declare Function dllsifredegistir Lib "mani.dll" (ByVal eski As String, ByVal yeni As String) As Integer

    ' The password that signed in; frm_ana hands it to the engine.
    Public Shared sifre As String = ""

    Private Sub btn_giris_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_giris.Click
        Dim r As Integer = dllayaroku(Me.tb_sifre.Text)
        Select Case r
            Case 0
                sifre = Me.tb_sifre.Text
                Me.Hide()
                frm_ana.Show()
            Case 3
                MessageBox.Show("Şifre Yanlış!", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Case Else
                MessageBox.Show("Hata! " & r, "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
    End Sub

    Private Sub btn_cikis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cikis.Click
        Me.Close()
    End Sub
End Class
