<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_giris
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_sifre = New System.Windows.Forms.TextBox()
        Me.btn_giris = New System.Windows.Forms.Button()
        Me.btn_cikis = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Şifre:"
        Me.tb_sifre.Location = New System.Drawing.Point(60, 12)
        Me.tb_sifre.Name = "tb_sifre"
        Me.tb_sifre.PasswordChar = "*"c
        Me.tb_sifre.Size = New System.Drawing.Size(170, 20)
        Me.tb_sifre.TabIndex = 0
        Me.btn_giris.Location = New System.Drawing.Point(74, 44)
        Me.btn_giris.Name = "btn_giris"
        Me.btn_giris.Size = New System.Drawing.Size(75, 23)
        Me.btn_giris.TabIndex = 1
        Me.btn_giris.Text = "Giriş"
        Me.btn_cikis.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_cikis.Location = New System.Drawing.Point(155, 44)
        Me.btn_cikis.Name = "btn_cikis"
        Me.btn_cikis.Size = New System.Drawing.Size(75, 23)
        Me.btn_cikis.TabIndex = 2
        Me.btn_cikis.Text = "Çıkış"
        Me.AcceptButton = Me.btn_giris
        Me.CancelButton = Me.btn_cikis
        Me.ClientSize = New System.Drawing.Size(244, 79)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tb_sifre)
        Me.Controls.Add(Me.btn_giris)
        Me.Controls.Add(Me.btn_cikis)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Frm_giris"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mani - Giriş"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_sifre As System.Windows.Forms.TextBox
    Friend WithEvents btn_giris As System.Windows.Forms.Button
    Friend WithEvents btn_cikis As System.Windows.Forms.Button
End Class
