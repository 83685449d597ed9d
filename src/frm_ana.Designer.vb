<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ana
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
        Me.pnl_surukle = New System.Windows.Forms.Panel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.tc_mani = New System.Windows.Forms.TabControl()
        Me.tp_baslangic = New System.Windows.Forms.TabPage()
        Me.tp_takvim = New System.Windows.Forms.TabPage()
        Me.tp_ip = New System.Windows.Forms.TabPage()
        Me.tp_host = New System.Windows.Forms.TabPage()
        Me.tp_url = New System.Windows.Forms.TabPage()
        Me.tp_motor = New System.Windows.Forms.TabPage()
        Me.tp_prg = New System.Windows.Forms.TabPage()
        Me.tp_diger = New System.Windows.Forms.TabPage()
        Me.tp_gecmis = New System.Windows.Forms.TabPage()
        Me.tp_hakkinda = New System.Windows.Forms.TabPage()
        Me.lbl_takvim_bilgi = New System.Windows.Forms.Label()
        Me.btn_takvim_ac = New System.Windows.Forms.Button()
        Me.btn_takvim_kapa = New System.Windows.Forms.Button()
        Me.btn_takvim_ayar = New System.Windows.Forms.Button()
        Me.lbl_ip_bilgi = New System.Windows.Forms.Label()
        Me.btn_ip_ac = New System.Windows.Forms.Button()
        Me.btn_ip_kapa = New System.Windows.Forms.Button()
        Me.btn_ip_ayar = New System.Windows.Forms.Button()
        Me.lbl_site_bilgi = New System.Windows.Forms.Label()
        Me.btn_site_ac = New System.Windows.Forms.Button()
        Me.btn_site_kapa = New System.Windows.Forms.Button()
        Me.btn_site_ayar = New System.Windows.Forms.Button()
        Me.lbl_url_bilgi = New System.Windows.Forms.Label()
        Me.btn_url_ac = New System.Windows.Forms.Button()
        Me.btn_url_kapa = New System.Windows.Forms.Button()
        Me.btn_url_ayar = New System.Windows.Forms.Button()
        Me.lbl_motor_bilgi = New System.Windows.Forms.Label()
        Me.btn_motor_ac = New System.Windows.Forms.Button()
        Me.btn_motor_kapa = New System.Windows.Forms.Button()
        Me.btn_motor_ayar = New System.Windows.Forms.Button()
        Me.lbl_prg_bilgi = New System.Windows.Forms.Label()
        Me.btn_prg_ac = New System.Windows.Forms.Button()
        Me.btn_prg_kapa = New System.Windows.Forms.Button()
        Me.btn_prg_ayar = New System.Windows.Forms.Button()
        Me.cb_takvimgun = New System.Windows.Forms.ComboBox()
        Me.cb_takvimtip = New System.Windows.Forms.ComboBox()
        Me.dtp_bas = New System.Windows.Forms.DateTimePicker()
        Me.dtp_bit = New System.Windows.Forms.DateTimePicker()
        Me.btn_takvimekle = New System.Windows.Forms.Button()
        Me.lv_takvim = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.btn_takvimsil = New System.Windows.Forms.Button()
        Me.tc_ip = New System.Windows.Forms.TabControl()
        Me.tp_kip = New System.Windows.Forms.TabPage()
        Me.lv_kip = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.btn_kipsil = New System.Windows.Forms.Button()
        Me.tp_bip = New System.Windows.Forms.TabPage()
        Me.lv_bip = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.btn_bipsil = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tb_kip1 = New System.Windows.Forms.TextBox()
        Me.tb_kip2 = New System.Windows.Forms.TextBox()
        Me.tb_kip3 = New System.Windows.Forms.TextBox()
        Me.tb_kip4 = New System.Windows.Forms.TextBox()
        Me.btn_kipekle = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.tc_host = New System.Windows.Forms.TabControl()
        Me.tp_khost = New System.Windows.Forms.TabPage()
        Me.lv_khost = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.btn_khostsil = New System.Windows.Forms.Button()
        Me.tp_bhost = New System.Windows.Forms.TabPage()
        Me.lv_bhost = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.btn_bhostsil = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tb_host = New System.Windows.Forms.TextBox()
        Me.btn_hostekle = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.tc_url = New System.Windows.Forms.TabControl()
        Me.tp_kurl = New System.Windows.Forms.TabPage()
        Me.lv_kurl = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.btn_kurlsil = New System.Windows.Forms.Button()
        Me.tp_burl = New System.Windows.Forms.TabPage()
        Me.lv_burl = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.btn_burlsil = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tb_url = New System.Windows.Forms.TextBox()
        Me.btn_urlekle = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.lv_motor = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_kelime = New System.Windows.Forms.TextBox()
        Me.btn_kelimeekle = New System.Windows.Forms.Button()
        Me.lv_kelime = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.btn_kelimesil = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.tb_prg = New System.Windows.Forms.TextBox()
        Me.btn_prgekle = New System.Windows.Forms.Button()
        Me.lv_prg = New System.Windows.Forms.ListView()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.btn_prgsil = New System.Windows.Forms.Button()
        Me.cb_proxy = New System.Windows.Forms.CheckBox()
        Me.cb_onbellek = New System.Windows.Forms.CheckBox()
        Me.cb_gecmis = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.tb_gyol = New System.Windows.Forms.TextBox()
        Me.btn_gyol = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tb_msifre = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.tb_ysifre = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tb_ysifre2 = New System.Windows.Forms.TextBox()
        Me.btn_sdegistir = New System.Windows.Forms.Button()
        Me.lv_gecmis = New System.Windows.Forms.ListView()
        Me.cb_gdetay = New System.Windows.Forms.ComboBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lv_gdetay = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog()
        Me.pnl_surukle.SuspendLayout()
        Me.tc_mani.SuspendLayout()
        Me.tp_baslangic.SuspendLayout()
        Me.tp_takvim.SuspendLayout()
        Me.tp_ip.SuspendLayout()
        Me.tp_host.SuspendLayout()
        Me.tp_url.SuspendLayout()
        Me.tp_motor.SuspendLayout()
        Me.tp_prg.SuspendLayout()
        Me.tp_diger.SuspendLayout()
        Me.tp_gecmis.SuspendLayout()
        Me.tp_hakkinda.SuspendLayout()
        Me.tc_ip.SuspendLayout()
        Me.tp_kip.SuspendLayout()
        Me.tp_bip.SuspendLayout()
        Me.tc_host.SuspendLayout()
        Me.tp_khost.SuspendLayout()
        Me.tp_bhost.SuspendLayout()
        Me.tc_url.SuspendLayout()
        Me.tp_kurl.SuspendLayout()
        Me.tp_burl.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        Me.pnl_surukle.Controls.Add(Me.Button5)
        Me.pnl_surukle.Controls.Add(Me.Button4)
        Me.pnl_surukle.Controls.Add(Me.Cancel)
        Me.pnl_surukle.BackColor = System.Drawing.Color.SteelBlue
        Me.pnl_surukle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_surukle.Location = New System.Drawing.Point(0, 0)
        Me.pnl_surukle.Name = "pnl_surukle"
        Me.pnl_surukle.Size = New System.Drawing.Size(660, 32)
        Me.Button5.Location = New System.Drawing.Point(445, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.Text = "Kaydet"
        Me.Button4.Location = New System.Drawing.Point(525, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(40, 23)
        Me.Button4.Text = "_"
        Me.Cancel.Location = New System.Drawing.Point(570, 4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Cancel.Text = "Çıkış"
        Me.tc_mani.Controls.Add(Me.tp_baslangic)
        Me.tc_mani.Controls.Add(Me.tp_takvim)
        Me.tc_mani.Controls.Add(Me.tp_ip)
        Me.tc_mani.Controls.Add(Me.tp_host)
        Me.tc_mani.Controls.Add(Me.tp_url)
        Me.tc_mani.Controls.Add(Me.tp_motor)
        Me.tc_mani.Controls.Add(Me.tp_prg)
        Me.tc_mani.Controls.Add(Me.tp_diger)
        Me.tc_mani.Controls.Add(Me.tp_gecmis)
        Me.tc_mani.Controls.Add(Me.tp_hakkinda)
        Me.tc_mani.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tc_mani.Location = New System.Drawing.Point(0, 32)
        Me.tc_mani.Name = "tc_mani"
        Me.tc_mani.Size = New System.Drawing.Size(660, 468)
        Me.tp_baslangic.Controls.Add(Me.lbl_takvim_bilgi)
        Me.tp_baslangic.Controls.Add(Me.btn_takvim_ac)
        Me.tp_baslangic.Controls.Add(Me.btn_takvim_kapa)
        Me.tp_baslangic.Controls.Add(Me.btn_takvim_ayar)
        Me.tp_baslangic.Controls.Add(Me.lbl_ip_bilgi)
        Me.tp_baslangic.Controls.Add(Me.btn_ip_ac)
        Me.tp_baslangic.Controls.Add(Me.btn_ip_kapa)
        Me.tp_baslangic.Controls.Add(Me.btn_ip_ayar)
        Me.tp_baslangic.Controls.Add(Me.lbl_site_bilgi)
        Me.tp_baslangic.Controls.Add(Me.btn_site_ac)
        Me.tp_baslangic.Controls.Add(Me.btn_site_kapa)
        Me.tp_baslangic.Controls.Add(Me.btn_site_ayar)
        Me.tp_baslangic.Controls.Add(Me.lbl_url_bilgi)
        Me.tp_baslangic.Controls.Add(Me.btn_url_ac)
        Me.tp_baslangic.Controls.Add(Me.btn_url_kapa)
        Me.tp_baslangic.Controls.Add(Me.btn_url_ayar)
        Me.tp_baslangic.Controls.Add(Me.lbl_motor_bilgi)
        Me.tp_baslangic.Controls.Add(Me.btn_motor_ac)
        Me.tp_baslangic.Controls.Add(Me.btn_motor_kapa)
        Me.tp_baslangic.Controls.Add(Me.btn_motor_ayar)
        Me.tp_baslangic.Controls.Add(Me.lbl_prg_bilgi)
        Me.tp_baslangic.Controls.Add(Me.btn_prg_ac)
        Me.tp_baslangic.Controls.Add(Me.btn_prg_kapa)
        Me.tp_baslangic.Controls.Add(Me.btn_prg_ayar)
        Me.tp_baslangic.UseVisualStyleBackColor = True
        Me.tp_baslangic.Name = "tp_baslangic"
        Me.tp_baslangic.Text = "Başlangıç"
        Me.tp_takvim.Controls.Add(Me.cb_takvimgun)
        Me.tp_takvim.Controls.Add(Me.cb_takvimtip)
        Me.tp_takvim.Controls.Add(Me.dtp_bas)
        Me.tp_takvim.Controls.Add(Me.dtp_bit)
        Me.tp_takvim.Controls.Add(Me.btn_takvimekle)
        Me.tp_takvim.Controls.Add(Me.lv_takvim)
        Me.tp_takvim.Controls.Add(Me.btn_takvimsil)
        Me.tp_takvim.UseVisualStyleBackColor = True
        Me.tp_takvim.Name = "tp_takvim"
        Me.tp_takvim.Text = "Takvim"
        Me.tp_ip.Controls.Add(Me.tc_ip)
        Me.tp_ip.Controls.Add(Me.Label7)
        Me.tp_ip.Controls.Add(Me.tb_kip1)
        Me.tp_ip.Controls.Add(Me.tb_kip2)
        Me.tp_ip.Controls.Add(Me.tb_kip3)
        Me.tp_ip.Controls.Add(Me.tb_kip4)
        Me.tp_ip.Controls.Add(Me.btn_kipekle)
        Me.tp_ip.Controls.Add(Me.Button1)
        Me.tp_ip.UseVisualStyleBackColor = True
        Me.tp_ip.Name = "tp_ip"
        Me.tp_ip.Text = "IP"
        Me.tp_host.Controls.Add(Me.tc_host)
        Me.tp_host.Controls.Add(Me.Label12)
        Me.tp_host.Controls.Add(Me.tb_host)
        Me.tp_host.Controls.Add(Me.btn_hostekle)
        Me.tp_host.Controls.Add(Me.Button2)
        Me.tp_host.UseVisualStyleBackColor = True
        Me.tp_host.Name = "tp_host"
        Me.tp_host.Text = "Site"
        Me.tp_url.Controls.Add(Me.tc_url)
        Me.tp_url.Controls.Add(Me.Label15)
        Me.tp_url.Controls.Add(Me.tb_url)
        Me.tp_url.Controls.Add(Me.btn_urlekle)
        Me.tp_url.Controls.Add(Me.Button3)
        Me.tp_url.UseVisualStyleBackColor = True
        Me.tp_url.Name = "tp_url"
        Me.tp_url.Text = "Adres"
        Me.tp_motor.Controls.Add(Me.lv_motor)
        Me.tp_motor.Controls.Add(Me.Button6)
        Me.tp_motor.Controls.Add(Me.Label2)
        Me.tp_motor.Controls.Add(Me.tb_kelime)
        Me.tp_motor.Controls.Add(Me.btn_kelimeekle)
        Me.tp_motor.Controls.Add(Me.lv_kelime)
        Me.tp_motor.Controls.Add(Me.btn_kelimesil)
        Me.tp_motor.UseVisualStyleBackColor = True
        Me.tp_motor.Name = "tp_motor"
        Me.tp_motor.Text = "Arama"
        Me.tp_prg.Controls.Add(Me.Label34)
        Me.tp_prg.Controls.Add(Me.tb_prg)
        Me.tp_prg.Controls.Add(Me.btn_prgekle)
        Me.tp_prg.Controls.Add(Me.lv_prg)
        Me.tp_prg.Controls.Add(Me.btn_prgsil)
        Me.tp_prg.UseVisualStyleBackColor = True
        Me.tp_prg.Name = "tp_prg"
        Me.tp_prg.Text = "Program"
        Me.tp_diger.Controls.Add(Me.cb_proxy)
        Me.tp_diger.Controls.Add(Me.cb_onbellek)
        Me.tp_diger.Controls.Add(Me.cb_gecmis)
        Me.tp_diger.Controls.Add(Me.Label24)
        Me.tp_diger.Controls.Add(Me.tb_gyol)
        Me.tp_diger.Controls.Add(Me.btn_gyol)
        Me.tp_diger.Controls.Add(Me.GroupBox2)
        Me.tp_diger.UseVisualStyleBackColor = True
        Me.tp_diger.Name = "tp_diger"
        Me.tp_diger.Text = "Diğer"
        Me.tp_gecmis.Controls.Add(Me.lv_gecmis)
        Me.tp_gecmis.Controls.Add(Me.cb_gdetay)
        Me.tp_gecmis.Controls.Add(Me.ProgressBar1)
        Me.tp_gecmis.Controls.Add(Me.lv_gdetay)
        Me.tp_gecmis.UseVisualStyleBackColor = True
        Me.tp_gecmis.Name = "tp_gecmis"
        Me.tp_gecmis.Text = "Geçmiş"
        Me.tp_hakkinda.Controls.Add(Me.LinkLabel1)
        Me.tp_hakkinda.Controls.Add(Me.Button7)
        Me.tp_hakkinda.Controls.Add(Me.Button8)
        Me.tp_hakkinda.Controls.Add(Me.Button9)
        Me.tp_hakkinda.UseVisualStyleBackColor = True
        Me.tp_hakkinda.Name = "tp_hakkinda"
        Me.tp_hakkinda.Text = "Hakkında"
        Me.lbl_takvim_bilgi.Location = New System.Drawing.Point(15, 25)
        Me.lbl_takvim_bilgi.Name = "lbl_takvim_bilgi"
        Me.lbl_takvim_bilgi.Size = New System.Drawing.Size(300, 20)
        Me.lbl_takvim_bilgi.Text = ""
        Me.btn_takvim_ac.Location = New System.Drawing.Point(320, 20)
        Me.btn_takvim_ac.Name = "btn_takvim_ac"
        Me.btn_takvim_ac.Size = New System.Drawing.Size(75, 23)
        Me.btn_takvim_ac.Text = "Aç"
        Me.btn_takvim_kapa.Location = New System.Drawing.Point(400, 20)
        Me.btn_takvim_kapa.Name = "btn_takvim_kapa"
        Me.btn_takvim_kapa.Size = New System.Drawing.Size(75, 23)
        Me.btn_takvim_kapa.Text = "Kapat"
        Me.btn_takvim_ayar.Location = New System.Drawing.Point(480, 20)
        Me.btn_takvim_ayar.Name = "btn_takvim_ayar"
        Me.btn_takvim_ayar.Size = New System.Drawing.Size(75, 23)
        Me.btn_takvim_ayar.Text = "Ayarlar"
        Me.lbl_ip_bilgi.Location = New System.Drawing.Point(15, 70)
        Me.lbl_ip_bilgi.Name = "lbl_ip_bilgi"
        Me.lbl_ip_bilgi.Size = New System.Drawing.Size(300, 20)
        Me.lbl_ip_bilgi.Text = ""
        Me.btn_ip_ac.Location = New System.Drawing.Point(320, 65)
        Me.btn_ip_ac.Name = "btn_ip_ac"
        Me.btn_ip_ac.Size = New System.Drawing.Size(75, 23)
        Me.btn_ip_ac.Text = "Aç"
        Me.btn_ip_kapa.Location = New System.Drawing.Point(400, 65)
        Me.btn_ip_kapa.Name = "btn_ip_kapa"
        Me.btn_ip_kapa.Size = New System.Drawing.Size(75, 23)
        Me.btn_ip_kapa.Text = "Kapat"
        Me.btn_ip_ayar.Location = New System.Drawing.Point(480, 65)
        Me.btn_ip_ayar.Name = "btn_ip_ayar"
        Me.btn_ip_ayar.Size = New System.Drawing.Size(75, 23)
        Me.btn_ip_ayar.Text = "Ayarlar"
        Me.lbl_site_bilgi.Location = New System.Drawing.Point(15, 115)
        Me.lbl_site_bilgi.Name = "lbl_site_bilgi"
        Me.lbl_site_bilgi.Size = New System.Drawing.Size(300, 20)
        Me.lbl_site_bilgi.Text = ""
        Me.btn_site_ac.Location = New System.Drawing.Point(320, 110)
        Me.btn_site_ac.Name = "btn_site_ac"
        Me.btn_site_ac.Size = New System.Drawing.Size(75, 23)
        Me.btn_site_ac.Text = "Aç"
        Me.btn_site_kapa.Location = New System.Drawing.Point(400, 110)
        Me.btn_site_kapa.Name = "btn_site_kapa"
        Me.btn_site_kapa.Size = New System.Drawing.Size(75, 23)
        Me.btn_site_kapa.Text = "Kapat"
        Me.btn_site_ayar.Location = New System.Drawing.Point(480, 110)
        Me.btn_site_ayar.Name = "btn_site_ayar"
        Me.btn_site_ayar.Size = New System.Drawing.Size(75, 23)
        Me.btn_site_ayar.Text = "Ayarlar"
        Me.lbl_url_bilgi.Location = New System.Drawing.Point(15, 160)
        Me.lbl_url_bilgi.Name = "lbl_url_bilgi"
        Me.lbl_url_bilgi.Size = New System.Drawing.Size(300, 20)
        Me.lbl_url_bilgi.Text = ""
        Me.btn_url_ac.Location = New System.Drawing.Point(320, 155)
        Me.btn_url_ac.Name = "btn_url_ac"
        Me.btn_url_ac.Size = New System.Drawing.Size(75, 23)
        Me.btn_url_ac.Text = "Aç"
        Me.btn_url_kapa.Location = New System.Drawing.Point(400, 155)
        Me.btn_url_kapa.Name = "btn_url_kapa"
        Me.btn_url_kapa.Size = New System.Drawing.Size(75, 23)
        Me.btn_url_kapa.Text = "Kapat"
        Me.btn_url_ayar.Location = New System.Drawing.Point(480, 155)
        Me.btn_url_ayar.Name = "btn_url_ayar"
        Me.btn_url_ayar.Size = New System.Drawing.Size(75, 23)
        Me.btn_url_ayar.Text = "Ayarlar"
        Me.lbl_motor_bilgi.Location = New System.Drawing.Point(15, 205)
        Me.lbl_motor_bilgi.Name = "lbl_motor_bilgi"
        Me.lbl_motor_bilgi.Size = New System.Drawing.Size(300, 20)
        Me.lbl_motor_bilgi.Text = ""
        Me.btn_motor_ac.Location = New System.Drawing.Point(320, 200)
        Me.btn_motor_ac.Name = "btn_motor_ac"
        Me.btn_motor_ac.Size = New System.Drawing.Size(75, 23)
        Me.btn_motor_ac.Text = "Aç"
        Me.btn_motor_kapa.Location = New System.Drawing.Point(400, 200)
        Me.btn_motor_kapa.Name = "btn_motor_kapa"
        Me.btn_motor_kapa.Size = New System.Drawing.Size(75, 23)
        Me.btn_motor_kapa.Text = "Kapat"
        Me.btn_motor_ayar.Location = New System.Drawing.Point(480, 200)
        Me.btn_motor_ayar.Name = "btn_motor_ayar"
        Me.btn_motor_ayar.Size = New System.Drawing.Size(75, 23)
        Me.btn_motor_ayar.Text = "Ayarlar"
        Me.lbl_prg_bilgi.Location = New System.Drawing.Point(15, 250)
        Me.lbl_prg_bilgi.Name = "lbl_prg_bilgi"
        Me.lbl_prg_bilgi.Size = New System.Drawing.Size(300, 20)
        Me.lbl_prg_bilgi.Text = ""
        Me.btn_prg_ac.Location = New System.Drawing.Point(320, 245)
        Me.btn_prg_ac.Name = "btn_prg_ac"
        Me.btn_prg_ac.Size = New System.Drawing.Size(75, 23)
        Me.btn_prg_ac.Text = "Aç"
        Me.btn_prg_kapa.Location = New System.Drawing.Point(400, 245)
        Me.btn_prg_kapa.Name = "btn_prg_kapa"
        Me.btn_prg_kapa.Size = New System.Drawing.Size(75, 23)
        Me.btn_prg_kapa.Text = "Kapat"
        Me.btn_prg_ayar.Location = New System.Drawing.Point(480, 245)
        Me.btn_prg_ayar.Name = "btn_prg_ayar"
        Me.btn_prg_ayar.Size = New System.Drawing.Size(75, 23)
        Me.btn_prg_ayar.Text = "Ayarlar"
        Me.cb_takvimgun.Items.AddRange(New Object() {"Cuma", "Cumartesi", "Pazar", "Pazartesi", "Salı", "Çarşamba", "Perşembe", "Hergün"})
        Me.cb_takvimgun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_takvimgun.Location = New System.Drawing.Point(15, 15)
        Me.cb_takvimgun.Name = "cb_takvimgun"
        Me.cb_takvimgun.Size = New System.Drawing.Size(110, 21)
        Me.cb_takvimtip.Items.AddRange(New Object() {"İnternete izin ver", "İstenmeyen içeriğe mani ol"})
        Me.cb_takvimtip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_takvimtip.Location = New System.Drawing.Point(130, 15)
        Me.cb_takvimtip.Name = "cb_takvimtip"
        Me.cb_takvimtip.Size = New System.Drawing.Size(170, 21)
        Me.dtp_bas.CustomFormat = "HH:mm"
        Me.dtp_bas.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_bas.ShowUpDown = True
        Me.dtp_bas.Location = New System.Drawing.Point(305, 15)
        Me.dtp_bas.Name = "dtp_bas"
        Me.dtp_bas.Size = New System.Drawing.Size(75, 20)
        Me.dtp_bit.CustomFormat = "HH:mm"
        Me.dtp_bit.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_bit.ShowUpDown = True
        Me.dtp_bit.Location = New System.Drawing.Point(385, 15)
        Me.dtp_bit.Name = "dtp_bit"
        Me.dtp_bit.Size = New System.Drawing.Size(75, 20)
        Me.btn_takvimekle.Location = New System.Drawing.Point(465, 14)
        Me.btn_takvimekle.Name = "btn_takvimekle"
        Me.btn_takvimekle.Size = New System.Drawing.Size(75, 23)
        Me.btn_takvimekle.Text = "Ekle"
        Me.lv_takvim.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lv_takvim.CheckBoxes = True
        Me.lv_takvim.FullRowSelect = True
        Me.lv_takvim.View = System.Windows.Forms.View.Details
        Me.lv_takvim.Location = New System.Drawing.Point(15, 45)
        Me.lv_takvim.Name = "lv_takvim"
        Me.lv_takvim.Size = New System.Drawing.Size(620, 345)
        Me.ColumnHeader1.Width = 595
        Me.ColumnHeader1.Text = "Takvim"
        Me.btn_takvimsil.Location = New System.Drawing.Point(15, 400)
        Me.btn_takvimsil.Name = "btn_takvimsil"
        Me.btn_takvimsil.Size = New System.Drawing.Size(75, 23)
        Me.btn_takvimsil.Text = "Sil"
        Me.tc_ip.Controls.Add(Me.tp_kip)
        Me.tc_ip.Controls.Add(Me.tp_bip)
        Me.tc_ip.Location = New System.Drawing.Point(15, 15)
        Me.tc_ip.Name = "tc_ip"
        Me.tc_ip.Size = New System.Drawing.Size(410, 410)
        Me.tp_kip.Controls.Add(Me.lv_kip)
        Me.tp_kip.Controls.Add(Me.btn_kipsil)
        Me.tp_kip.UseVisualStyleBackColor = True
        Me.tp_kip.Name = "tp_kip"
        Me.tp_kip.Text = "Engellenenler"
        Me.lv_kip.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.lv_kip.CheckBoxes = True
        Me.lv_kip.FullRowSelect = True
        Me.lv_kip.View = System.Windows.Forms.View.Details
        Me.lv_kip.Location = New System.Drawing.Point(5, 5)
        Me.lv_kip.Name = "lv_kip"
        Me.lv_kip.Size = New System.Drawing.Size(390, 340)
        Me.ColumnHeader2.Width = 365
        Me.ColumnHeader2.Text = "Engellenenler"
        Me.btn_kipsil.Location = New System.Drawing.Point(5, 350)
        Me.btn_kipsil.Name = "btn_kipsil"
        Me.btn_kipsil.Size = New System.Drawing.Size(75, 23)
        Me.btn_kipsil.Text = "Sil"
        Me.tp_bip.Controls.Add(Me.lv_bip)
        Me.tp_bip.Controls.Add(Me.btn_bipsil)
        Me.tp_bip.UseVisualStyleBackColor = True
        Me.tp_bip.Name = "tp_bip"
        Me.tp_bip.Text = "İzin Verilenler"
        Me.lv_bip.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5})
        Me.lv_bip.CheckBoxes = True
        Me.lv_bip.FullRowSelect = True
        Me.lv_bip.View = System.Windows.Forms.View.Details
        Me.lv_bip.Location = New System.Drawing.Point(5, 5)
        Me.lv_bip.Name = "lv_bip"
        Me.lv_bip.Size = New System.Drawing.Size(390, 340)
        Me.ColumnHeader5.Width = 365
        Me.ColumnHeader5.Text = "İzin Verilenler"
        Me.btn_bipsil.Location = New System.Drawing.Point(5, 350)
        Me.btn_bipsil.Name = "btn_bipsil"
        Me.btn_bipsil.Size = New System.Drawing.Size(75, 23)
        Me.btn_bipsil.Text = "Sil"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(440, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "IP adresi:"
        Me.tb_kip1.MaxLength = 3
        Me.tb_kip1.Location = New System.Drawing.Point(440, 40)
        Me.tb_kip1.Name = "tb_kip1"
        Me.tb_kip1.Size = New System.Drawing.Size(40, 20)
        Me.tb_kip2.MaxLength = 3
        Me.tb_kip2.Location = New System.Drawing.Point(488, 40)
        Me.tb_kip2.Name = "tb_kip2"
        Me.tb_kip2.Size = New System.Drawing.Size(40, 20)
        Me.tb_kip3.MaxLength = 3
        Me.tb_kip3.Location = New System.Drawing.Point(536, 40)
        Me.tb_kip3.Name = "tb_kip3"
        Me.tb_kip3.Size = New System.Drawing.Size(40, 20)
        Me.tb_kip4.MaxLength = 3
        Me.tb_kip4.Location = New System.Drawing.Point(584, 40)
        Me.tb_kip4.Name = "tb_kip4"
        Me.tb_kip4.Size = New System.Drawing.Size(40, 20)
        Me.btn_kipekle.Location = New System.Drawing.Point(440, 70)
        Me.btn_kipekle.Name = "btn_kipekle"
        Me.btn_kipekle.Size = New System.Drawing.Size(75, 23)
        Me.btn_kipekle.Text = "Ekle"
        Me.Button1.Location = New System.Drawing.Point(440, 110)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 23)
        Me.Button1.Text = "Listeden Al"
        Me.tc_host.Controls.Add(Me.tp_khost)
        Me.tc_host.Controls.Add(Me.tp_bhost)
        Me.tc_host.Location = New System.Drawing.Point(15, 15)
        Me.tc_host.Name = "tc_host"
        Me.tc_host.Size = New System.Drawing.Size(410, 410)
        Me.tp_khost.Controls.Add(Me.lv_khost)
        Me.tp_khost.Controls.Add(Me.btn_khostsil)
        Me.tp_khost.UseVisualStyleBackColor = True
        Me.tp_khost.Name = "tp_khost"
        Me.tp_khost.Text = "Engellenenler"
        Me.lv_khost.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6})
        Me.lv_khost.CheckBoxes = True
        Me.lv_khost.FullRowSelect = True
        Me.lv_khost.View = System.Windows.Forms.View.Details
        Me.lv_khost.Location = New System.Drawing.Point(5, 5)
        Me.lv_khost.Name = "lv_khost"
        Me.lv_khost.Size = New System.Drawing.Size(390, 340)
        Me.ColumnHeader6.Width = 365
        Me.ColumnHeader6.Text = "Engellenenler"
        Me.btn_khostsil.Location = New System.Drawing.Point(5, 350)
        Me.btn_khostsil.Name = "btn_khostsil"
        Me.btn_khostsil.Size = New System.Drawing.Size(75, 23)
        Me.btn_khostsil.Text = "Sil"
        Me.tp_bhost.Controls.Add(Me.lv_bhost)
        Me.tp_bhost.Controls.Add(Me.btn_bhostsil)
        Me.tp_bhost.UseVisualStyleBackColor = True
        Me.tp_bhost.Name = "tp_bhost"
        Me.tp_bhost.Text = "İzin Verilenler"
        Me.lv_bhost.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7})
        Me.lv_bhost.CheckBoxes = True
        Me.lv_bhost.FullRowSelect = True
        Me.lv_bhost.View = System.Windows.Forms.View.Details
        Me.lv_bhost.Location = New System.Drawing.Point(5, 5)
        Me.lv_bhost.Name = "lv_bhost"
        Me.lv_bhost.Size = New System.Drawing.Size(390, 340)
        Me.ColumnHeader7.Width = 365
        Me.ColumnHeader7.Text = "İzin Verilenler"
        Me.btn_bhostsil.Location = New System.Drawing.Point(5, 350)
        Me.btn_bhostsil.Name = "btn_bhostsil"
        Me.btn_bhostsil.Size = New System.Drawing.Size(75, 23)
        Me.btn_bhostsil.Text = "Sil"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(440, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Site adı:"
        Me.tb_host.Location = New System.Drawing.Point(440, 40)
        Me.tb_host.Name = "tb_host"
        Me.tb_host.Size = New System.Drawing.Size(190, 20)
        Me.btn_hostekle.Location = New System.Drawing.Point(440, 70)
        Me.btn_hostekle.Name = "btn_hostekle"
        Me.btn_hostekle.Size = New System.Drawing.Size(75, 23)
        Me.btn_hostekle.Text = "Ekle"
        Me.Button2.Location = New System.Drawing.Point(440, 110)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 23)
        Me.Button2.Text = "Listeden Al"
        Me.tc_url.Controls.Add(Me.tp_kurl)
        Me.tc_url.Controls.Add(Me.tp_burl)
        Me.tc_url.Location = New System.Drawing.Point(15, 15)
        Me.tc_url.Name = "tc_url"
        Me.tc_url.Size = New System.Drawing.Size(410, 410)
        Me.tp_kurl.Controls.Add(Me.lv_kurl)
        Me.tp_kurl.Controls.Add(Me.btn_kurlsil)
        Me.tp_kurl.UseVisualStyleBackColor = True
        Me.tp_kurl.Name = "tp_kurl"
        Me.tp_kurl.Text = "Engellenenler"
        Me.lv_kurl.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8})
        Me.lv_kurl.CheckBoxes = True
        Me.lv_kurl.FullRowSelect = True
        Me.lv_kurl.View = System.Windows.Forms.View.Details
        Me.lv_kurl.Location = New System.Drawing.Point(5, 5)
        Me.lv_kurl.Name = "lv_kurl"
        Me.lv_kurl.Size = New System.Drawing.Size(390, 340)
        Me.ColumnHeader8.Width = 365
        Me.ColumnHeader8.Text = "Engellenenler"
        Me.btn_kurlsil.Location = New System.Drawing.Point(5, 350)
        Me.btn_kurlsil.Name = "btn_kurlsil"
        Me.btn_kurlsil.Size = New System.Drawing.Size(75, 23)
        Me.btn_kurlsil.Text = "Sil"
        Me.tp_burl.Controls.Add(Me.lv_burl)
        Me.tp_burl.Controls.Add(Me.btn_burlsil)
        Me.tp_burl.UseVisualStyleBackColor = True
        Me.tp_burl.Name = "tp_burl"
        Me.tp_burl.Text = "İzin Verilenler"
        Me.lv_burl.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9})
        Me.lv_burl.CheckBoxes = True
        Me.lv_burl.FullRowSelect = True
        Me.lv_burl.View = System.Windows.Forms.View.Details
        Me.lv_burl.Location = New System.Drawing.Point(5, 5)
        Me.lv_burl.Name = "lv_burl"
        Me.lv_burl.Size = New System.Drawing.Size(390, 340)
        Me.ColumnHeader9.Width = 365
        Me.ColumnHeader9.Text = "İzin Verilenler"
        Me.btn_burlsil.Location = New System.Drawing.Point(5, 350)
        Me.btn_burlsil.Name = "btn_burlsil"
        Me.btn_burlsil.Size = New System.Drawing.Size(75, 23)
        Me.btn_burlsil.Text = "Sil"
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(440, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Sayfa adresi:"
        Me.tb_url.Location = New System.Drawing.Point(440, 40)
        Me.tb_url.Name = "tb_url"
        Me.tb_url.Size = New System.Drawing.Size(190, 20)
        Me.btn_urlekle.Location = New System.Drawing.Point(440, 70)
        Me.btn_urlekle.Name = "btn_urlekle"
        Me.btn_urlekle.Size = New System.Drawing.Size(75, 23)
        Me.btn_urlekle.Text = "Ekle"
        Me.Button3.Location = New System.Drawing.Point(440, 110)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 23)
        Me.Button3.Text = "Listeden Al"
        Me.lv_motor.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4})
        Me.lv_motor.CheckBoxes = True
        Me.lv_motor.FullRowSelect = True
        Me.lv_motor.View = System.Windows.Forms.View.Details
        Me.lv_motor.Location = New System.Drawing.Point(15, 15)
        Me.lv_motor.Name = "lv_motor"
        Me.lv_motor.Size = New System.Drawing.Size(300, 370)
        Me.ColumnHeader4.Width = 275
        Me.ColumnHeader4.Text = "Arama Motorları"
        Me.Button6.Location = New System.Drawing.Point(15, 395)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(160, 23)
        Me.Button6.Text = "Motor Tanımlarını Yükle"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(330, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Kelime:"
        Me.tb_kelime.Location = New System.Drawing.Point(380, 15)
        Me.tb_kelime.Name = "tb_kelime"
        Me.tb_kelime.Size = New System.Drawing.Size(170, 20)
        Me.btn_kelimeekle.Location = New System.Drawing.Point(555, 14)
        Me.btn_kelimeekle.Name = "btn_kelimeekle"
        Me.btn_kelimeekle.Size = New System.Drawing.Size(75, 23)
        Me.btn_kelimeekle.Text = "Ekle"
        Me.lv_kelime.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.lv_kelime.CheckBoxes = True
        Me.lv_kelime.FullRowSelect = True
        Me.lv_kelime.View = System.Windows.Forms.View.Details
        Me.lv_kelime.Location = New System.Drawing.Point(330, 45)
        Me.lv_kelime.Name = "lv_kelime"
        Me.lv_kelime.Size = New System.Drawing.Size(300, 340)
        Me.ColumnHeader3.Width = 275
        Me.ColumnHeader3.Text = "Aranması Engellenen Kelimeler"
        Me.btn_kelimesil.Location = New System.Drawing.Point(330, 395)
        Me.btn_kelimesil.Name = "btn_kelimesil"
        Me.btn_kelimesil.Size = New System.Drawing.Size(75, 23)
        Me.btn_kelimesil.Text = "Sil"
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(15, 18)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Program adı:"
        Me.tb_prg.Location = New System.Drawing.Point(95, 15)
        Me.tb_prg.Name = "tb_prg"
        Me.tb_prg.Size = New System.Drawing.Size(200, 20)
        Me.btn_prgekle.Location = New System.Drawing.Point(300, 14)
        Me.btn_prgekle.Name = "btn_prgekle"
        Me.btn_prgekle.Size = New System.Drawing.Size(75, 23)
        Me.btn_prgekle.Text = "Ekle"
        Me.lv_prg.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19})
        Me.lv_prg.CheckBoxes = True
        Me.lv_prg.FullRowSelect = True
        Me.lv_prg.View = System.Windows.Forms.View.Details
        Me.lv_prg.Location = New System.Drawing.Point(15, 45)
        Me.lv_prg.Name = "lv_prg"
        Me.lv_prg.Size = New System.Drawing.Size(400, 345)
        Me.ColumnHeader19.Width = 375
        Me.ColumnHeader19.Text = "Engellenen Programlar"
        Me.btn_prgsil.Location = New System.Drawing.Point(15, 400)
        Me.btn_prgsil.Name = "btn_prgsil"
        Me.btn_prgsil.Size = New System.Drawing.Size(75, 23)
        Me.btn_prgsil.Text = "Sil"
        Me.cb_proxy.AutoSize = True
        Me.cb_proxy.Location = New System.Drawing.Point(15, 15)
        Me.cb_proxy.Name = "cb_proxy"
        Me.cb_proxy.Text = "Vekil sunucu (proxy) kullan"
        Me.cb_onbellek.AutoSize = True
        Me.cb_onbellek.Location = New System.Drawing.Point(15, 40)
        Me.cb_onbellek.Name = "cb_onbellek"
        Me.cb_onbellek.Text = "Önbellek kullan"
        Me.cb_gecmis.AutoSize = True
        Me.cb_gecmis.Location = New System.Drawing.Point(15, 65)
        Me.cb_gecmis.Name = "cb_gecmis"
        Me.cb_gecmis.Text = "İşlem geçmişini kaydet"
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(15, 98)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Geçmiş klasörü:"
        Me.tb_gyol.Location = New System.Drawing.Point(120, 95)
        Me.tb_gyol.Name = "tb_gyol"
        Me.tb_gyol.Size = New System.Drawing.Size(400, 20)
        Me.btn_gyol.Location = New System.Drawing.Point(525, 93)
        Me.btn_gyol.Name = "btn_gyol"
        Me.btn_gyol.Size = New System.Drawing.Size(30, 23)
        Me.btn_gyol.Text = "..."
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.tb_msifre)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.tb_ysifre)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.tb_ysifre2)
        Me.GroupBox2.Controls.Add(Me.btn_sdegistir)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 135)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(330, 150)
        Me.GroupBox2.Text = "Şifre Değiştir"
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Mevcut şifre:"
        Me.tb_msifre.MaxLength = 8
        Me.tb_msifre.PasswordChar = "*"c
        Me.tb_msifre.Location = New System.Drawing.Point(130, 25)
        Me.tb_msifre.Name = "tb_msifre"
        Me.tb_msifre.Size = New System.Drawing.Size(120, 20)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 58)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Yeni şifre:"
        Me.tb_ysifre.MaxLength = 8
        Me.tb_ysifre.PasswordChar = "*"c
        Me.tb_ysifre.Location = New System.Drawing.Point(130, 55)
        Me.tb_ysifre.Name = "tb_ysifre"
        Me.tb_ysifre.Size = New System.Drawing.Size(120, 20)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 88)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Yeni şifre (tekrar):"
        Me.tb_ysifre2.MaxLength = 8
        Me.tb_ysifre2.PasswordChar = "*"c
        Me.tb_ysifre2.Location = New System.Drawing.Point(130, 85)
        Me.tb_ysifre2.Name = "tb_ysifre2"
        Me.tb_ysifre2.Size = New System.Drawing.Size(120, 20)
        Me.btn_sdegistir.Location = New System.Drawing.Point(130, 115)
        Me.btn_sdegistir.Name = "btn_sdegistir"
        Me.btn_sdegistir.Size = New System.Drawing.Size(120, 23)
        Me.btn_sdegistir.Text = "Şifreyi Değiştir"
        Me.lv_gecmis.MultiSelect = False
        Me.lv_gecmis.View = System.Windows.Forms.View.List
        Me.lv_gecmis.Location = New System.Drawing.Point(15, 15)
        Me.lv_gecmis.Name = "lv_gecmis"
        Me.lv_gecmis.Size = New System.Drawing.Size(120, 410)
        Me.cb_gdetay.Items.AddRange(New Object() {"IP-Engellenen IP adresleri", "S-Engellenen siteler", "B-Engelleme kayıtları", "E-Erişim kayıtları"})
        Me.cb_gdetay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_gdetay.Location = New System.Drawing.Point(145, 15)
        Me.cb_gdetay.Name = "cb_gdetay"
        Me.cb_gdetay.Size = New System.Drawing.Size(250, 21)
        Me.ProgressBar1.Location = New System.Drawing.Point(405, 15)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(230, 21)
        Me.lv_gdetay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.lv_gdetay.FullRowSelect = True
        Me.lv_gdetay.View = System.Windows.Forms.View.Details
        Me.lv_gdetay.Location = New System.Drawing.Point(145, 45)
        Me.lv_gdetay.Name = "lv_gdetay"
        Me.lv_gdetay.Size = New System.Drawing.Size(490, 380)
        Me.ColumnHeader11.Width = 95
        Me.ColumnHeader11.Text = "Zaman"
        Me.ColumnHeader12.Width = 95
        Me.ColumnHeader12.Text = "Kaynak"
        Me.ColumnHeader13.Width = 95
        Me.ColumnHeader13.Text = "Tür"
        Me.ColumnHeader14.Width = 95
        Me.ColumnHeader14.Text = "Adres"
        Me.ColumnHeader15.Width = 95
        Me.ColumnHeader15.Text = "Ayrıntı"
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(15, 20)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Text = "www.vendor-site.example"
        Me.Button7.Location = New System.Drawing.Point(15, 60)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(120, 23)
        Me.Button7.Text = "İHH"
        Me.Button8.Location = New System.Drawing.Point(145, 60)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(120, 23)
        Me.Button8.Text = "Deniz Feneri"
        Me.Button9.Location = New System.Drawing.Point(275, 60)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(120, 23)
        Me.Button9.Text = "Kimse Yok Mu"
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.ofd.Filter = "Motor tanım dosyası|*.txt|Tüm dosyalar|*.*"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(660, 500)
        Me.Controls.Add(Me.tc_mani)
        Me.Controls.Add(Me.pnl_surukle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_ana"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mani"
        Me.pnl_surukle.ResumeLayout(False)
        Me.tc_mani.ResumeLayout(False)
        Me.tp_baslangic.ResumeLayout(False)
        Me.tp_takvim.ResumeLayout(False)
        Me.tp_ip.ResumeLayout(False)
        Me.tp_host.ResumeLayout(False)
        Me.tp_url.ResumeLayout(False)
        Me.tp_motor.ResumeLayout(False)
        Me.tp_prg.ResumeLayout(False)
        Me.tp_diger.ResumeLayout(False)
        Me.tp_gecmis.ResumeLayout(False)
        Me.tp_hakkinda.ResumeLayout(False)
        Me.tc_ip.ResumeLayout(False)
        Me.tp_kip.ResumeLayout(False)
        Me.tp_bip.ResumeLayout(False)
        Me.tc_host.ResumeLayout(False)
        Me.tp_khost.ResumeLayout(False)
        Me.tp_bhost.ResumeLayout(False)
        Me.tc_url.ResumeLayout(False)
        Me.tp_kurl.ResumeLayout(False)
        Me.tp_burl.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents tc_mani As System.Windows.Forms.TabControl
    Friend WithEvents tp_baslangic As System.Windows.Forms.TabPage
    Friend WithEvents tp_takvim As System.Windows.Forms.TabPage
    Friend WithEvents tp_ip As System.Windows.Forms.TabPage
    Friend WithEvents tp_host As System.Windows.Forms.TabPage
    Friend WithEvents tp_url As System.Windows.Forms.TabPage
    Friend WithEvents tp_motor As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_kelimeekle As System.Windows.Forms.Button
    Friend WithEvents tb_kelime As System.Windows.Forms.TextBox
    Friend WithEvents tp_gecmis As System.Windows.Forms.TabPage
    Friend WithEvents dtp_bas As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_takvimekle As System.Windows.Forms.Button
    Friend WithEvents btn_takvimsil As System.Windows.Forms.Button
    Friend WithEvents cb_takvimtip As System.Windows.Forms.ComboBox
    Friend WithEvents cb_takvimgun As System.Windows.Forms.ComboBox
    Friend WithEvents dtp_bit As System.Windows.Forms.DateTimePicker
    Friend WithEvents tc_ip As System.Windows.Forms.TabControl
    Friend WithEvents tp_kip As System.Windows.Forms.TabPage
    Friend WithEvents tp_bip As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnl_takvim As System.Windows.Forms.Panel
    Friend WithEvents btn_takvim_ac As System.Windows.Forms.Button
    Friend WithEvents btn_takvim_kapa As System.Windows.Forms.Button
    Friend WithEvents pnl_takvim_resim As System.Windows.Forms.Panel
    Friend WithEvents lbl_takvim_bilgi As System.Windows.Forms.Label
    Friend WithEvents pnl_motor As System.Windows.Forms.Panel
    Friend WithEvents pnl_motor_resim As System.Windows.Forms.Panel
    Friend WithEvents lbl_motor_bilgi As System.Windows.Forms.Label
    Friend WithEvents btn_motor_ac As System.Windows.Forms.Button
    Friend WithEvents btn_motor_kapa As System.Windows.Forms.Button
    Friend WithEvents pnl_url As System.Windows.Forms.Panel
    Friend WithEvents pnl_url_resim As System.Windows.Forms.Panel
    Friend WithEvents lbl_url_bilgi As System.Windows.Forms.Label
    Friend WithEvents btn_url_ac As System.Windows.Forms.Button
    Friend WithEvents btn_url_kapa As System.Windows.Forms.Button
    Friend WithEvents pnl_site As System.Windows.Forms.Panel
    Friend WithEvents pnl_site_resim As System.Windows.Forms.Panel
    Friend WithEvents lbl_site_bilgi As System.Windows.Forms.Label
    Friend WithEvents btn_site_ac As System.Windows.Forms.Button
    Friend WithEvents btn_site_kapa As System.Windows.Forms.Button
    Friend WithEvents pnl_ip As System.Windows.Forms.Panel
    Friend WithEvents pnl_ip_resim As System.Windows.Forms.Panel
    Friend WithEvents lbl_ip_bilgi As System.Windows.Forms.Label
    Friend WithEvents btn_ip_ac As System.Windows.Forms.Button
    Friend WithEvents btn_ip_kapa As System.Windows.Forms.Button
    Friend WithEvents btn_takvim_ayar As System.Windows.Forms.Button
    Friend WithEvents btn_motor_ayar As System.Windows.Forms.Button
    Friend WithEvents btn_url_ayar As System.Windows.Forms.Button
    Friend WithEvents btn_site_ayar As System.Windows.Forms.Button
    Friend WithEvents btn_ip_ayar As System.Windows.Forms.Button
    Friend WithEvents lv_takvim As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lv_kelime As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_kelimesil As System.Windows.Forms.Button
    Friend WithEvents lv_motor As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_kipekle As System.Windows.Forms.Button
    Friend WithEvents lv_kip As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
End Class
