<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_al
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
        Me.tb_dosya = New System.Windows.Forms.TextBox()
        Me.btn_gozat = New System.Windows.Forms.Button()
        Me.btn_al = New System.Windows.Forms.Button()
        Me.btn_iptal = New System.Windows.Forms.Button()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Liste dosyası:"
        Me.tb_dosya.Location = New System.Drawing.Point(95, 12)
        Me.tb_dosya.Name = "tb_dosya"
        Me.tb_dosya.Size = New System.Drawing.Size(250, 20)
        Me.tb_dosya.TabIndex = 0
        Me.btn_gozat.Location = New System.Drawing.Point(351, 10)
        Me.btn_gozat.Name = "btn_gozat"
        Me.btn_gozat.Size = New System.Drawing.Size(30, 23)
        Me.btn_gozat.TabIndex = 1
        Me.btn_gozat.Text = "..."
        Me.btn_al.Location = New System.Drawing.Point(225, 44)
        Me.btn_al.Name = "btn_al"
        Me.btn_al.Size = New System.Drawing.Size(75, 23)
        Me.btn_al.TabIndex = 2
        Me.btn_al.Text = "Listeyi Al"
        Me.btn_iptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_iptal.Location = New System.Drawing.Point(306, 44)
        Me.btn_iptal.Name = "btn_iptal"
        Me.btn_iptal.Size = New System.Drawing.Size(75, 23)
        Me.btn_iptal.TabIndex = 3
        Me.btn_iptal.Text = "İptal"
        Me.ofd.Filter = "Metin dosyaları|*.txt|Tüm dosyalar|*.*"
        Me.AcceptButton = Me.btn_al
        Me.CancelButton = Me.btn_iptal
        Me.ClientSize = New System.Drawing.Size(393, 79)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tb_dosya)
        Me.Controls.Add(Me.btn_gozat)
        Me.Controls.Add(Me.btn_al)
        Me.Controls.Add(Me.btn_iptal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_al"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Liste Al"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_dosya As System.Windows.Forms.TextBox
    Friend WithEvents btn_gozat As System.Windows.Forms.Button
    Friend WithEvents btn_al As System.Windows.Forms.Button
    Friend WithEvents btn_iptal As System.Windows.Forms.Button
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
End Class
