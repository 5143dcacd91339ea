Partial Class Triscam
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Triscam))
        Me.pnlAnaEkran = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnBaglan = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnX = New System.Windows.Forms.Button()
        Me.lblX = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnY = New System.Windows.Forms.Button()
        Me.lblY = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnA = New System.Windows.Forms.Button()
        Me.lblA = New System.Windows.Forms.Label()
        Me.lboxText = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtSayilan = New System.Windows.Forms.TextBox()
        Me.txtHedef = New System.Windows.Forms.TextBox()
        Me.txtSure = New System.Windows.Forms.TextBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.pboxnewfile = New System.Windows.Forms.PictureBox()
        Me.pboxDosyaAc = New System.Windows.Forms.PictureBox()
        Me.pboxDosyaKaydet = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnPortaBaglan = New System.Windows.Forms.Button()
        Me.cboxport = New System.Windows.Forms.ComboBox()
        Me.pboxPlay = New System.Windows.Forms.PictureBox()
        Me.pboxSimulation = New System.Windows.Forms.PictureBox()
        Me.pboxSpindle = New System.Windows.Forms.PictureBox()
        Me.pboxgotostart = New System.Windows.Forms.PictureBox()
        Me.pboxRefXY = New System.Windows.Forms.PictureBox()
        Me.pboxGcodeYarat = New System.Windows.Forms.PictureBox()
        Me.pboxAyarlar = New System.Windows.Forms.PictureBox()
        Me.pboxRefA = New System.Windows.Forms.PictureBox()
        Me.pboxStop = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.pboxTextEkle = New System.Windows.Forms.PictureBox()
        Me.pboxLogoEkle = New System.Windows.Forms.PictureBox()
        Me.pboxSil = New System.Windows.Forms.PictureBox()
        Me.pboxExcel = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox34 = New System.Windows.Forms.PictureBox()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnLogoYolu = New System.Windows.Forms.Button()
        Me.lblLogoYolu = New System.Windows.Forms.Label()
        Me.txtLX0 = New System.Windows.Forms.TextBox()
        Me.txtLY0 = New System.Windows.Forms.TextBox()
        Me.txtLOlcek = New System.Windows.Forms.TextBox()
        Me.txtLYazmaHizi = New System.Windows.Forms.TextBox()
        Me.btnLOk = New System.Windows.Forms.Button()
        Me.txtLKodSonu = New System.Windows.Forms.TextBox()
        Me.txtLAci = New System.Windows.Forms.TextBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.pnlDegerlerText = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.txttextboyu = New System.Windows.Forms.TextBox()
        Me.txttextaraligi = New System.Windows.Forms.TextBox()
        Me.txtytext = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.txttextgenisligi = New System.Windows.Forms.TextBox()
        Me.txttextacisi = New System.Windows.Forms.TextBox()
        Me.txtX0 = New System.Windows.Forms.TextBox()
        Me.txtY0 = New System.Windows.Forms.TextBox()
        Me.txtyazmahizi = New System.Windows.Forms.TextBox()
        Me.txtYaricap = New System.Windows.Forms.TextBox()
        Me.txtbaslangicacisi = New System.Windows.Forms.TextBox()
        Me.txtkodsonu = New System.Windows.Forms.TextBox()
        Me.cboxFont = New System.Windows.Forms.ComboBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.pnlAyarlar = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtadim = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txthanesayisi = New System.Windows.Forms.TextBox()
        Me.txtonek = New System.Windows.Forms.TextBox()
        Me.txtsonek = New System.Windows.Forms.TextBox()
        Me.txttekrar = New System.Windows.Forms.TextBox()
        Me.txtserinodosya = New System.Windows.Forms.TextBox()
        Me.txtsirano = New System.Windows.Forms.TextBox()
        Me.btnpnlAyarlarTamam = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtYAynaMerkezi = New System.Windows.Forms.TextBox()
        Me.txtXAynaMerkezi = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtJogHızı = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtSilindirCapi = New System.Windows.Forms.TextBox()
        Me.txtBaslangicKonumu = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtDivizorHizi = New System.Windows.Forms.TextBox()
        Me.txtDarbeSiddeti = New System.Windows.Forms.TextBox()
        Me.chcboxDivizorYonu = New System.Windows.Forms.CheckBox()
        Me.chcboxDatayiKaydet = New System.Windows.Forms.CheckBox()
        Me.chcboxDatayiKontrolEt = New System.Windows.Forms.CheckBox()
        Me.chcboxAEkseniniSifirla = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PortTextBox = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.StartStopButton = New System.Windows.Forms.ToolStripButton()
        Me.ConnectionCountLabel = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chcboxModbus = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtboxRegister = New System.Windows.Forms.TextBox()
        Me.txtboxPort = New System.Windows.Forms.TextBox()
        Me.txtboxIp = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTarihFormati = New System.Windows.Forms.TextBox()
        Me.txtSaatFormati = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboxKkodOlcusu = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtvardiya1 = New System.Windows.Forms.TextBox()
        Me.txtvardiya2 = New System.Windows.Forms.TextBox()
        Me.txtvardiya3 = New System.Windows.Forms.TextBox()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlAnaEkran.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.pboxnewfile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxDosyaAc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxDosyaKaydet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel13.SuspendLayout()
        CType(Me.pboxPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxSimulation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxSpindle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxgotostart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxRefXY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxGcodeYarat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxAyarlar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxRefA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxStop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.pboxTextEkle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxLogoEkle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxSil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel18.SuspendLayout()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLogo.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDegerlerText.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAyarlar.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlAnaEkran
        '
        Me.pnlAnaEkran.BackColor = System.Drawing.Color.White
        Me.pnlAnaEkran.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlAnaEkran.Controls.Add(Me.pnlLogo)
        Me.pnlAnaEkran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAnaEkran.Location = New System.Drawing.Point(0, 0)
        Me.pnlAnaEkran.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlAnaEkran.Name = "pnlAnaEkran"
        Me.pnlAnaEkran.Size = New System.Drawing.Size(1262, 851)
        Me.pnlAnaEkran.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.090268!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 77.68407!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.22566!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnBaglan, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel6, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel7, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtsearch, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel18, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.12157!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 81.87856!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.99986!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1018, 851)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'btnBaglan
        '
        Me.btnBaglan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBaglan.Location = New System.Drawing.Point(4, 5)
        Me.btnBaglan.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnBaglan.Name = "btnBaglan"
        Me.btnBaglan.Size = New System.Drawing.Size(43, 76)
        Me.btnBaglan.TabIndex = 2
        Me.btnBaglan.Text = "BAĞLAN"
        Me.btnBaglan.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel5, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lboxText, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel16, 0, 4)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(845, 91)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 63.63636!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(169, 686)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.28571!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.71429!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnX, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblX, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(4, 5)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(161, 52)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'btnX
        '
        Me.btnX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnX.Location = New System.Drawing.Point(4, 5)
        Me.btnX.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnX.Name = "btnX"
        Me.btnX.Size = New System.Drawing.Size(47, 42)
        Me.btnX.TabIndex = 0
        Me.btnX.Text = "X"
        Me.btnX.UseVisualStyleBackColor = True
        '
        'lblX
        '
        Me.lblX.AutoSize = True
        Me.lblX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblX.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblX.Location = New System.Drawing.Point(59, 0)
        Me.lblX.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblX.Name = "lblX"
        Me.lblX.Size = New System.Drawing.Size(98, 52)
        Me.lblX.TabIndex = 1
        Me.lblX.Text = "0"
        Me.lblX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.28571!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.71429!))
        Me.TableLayoutPanel4.Controls.Add(Me.btnY, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblY, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(4, 67)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(161, 52)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'btnY
        '
        Me.btnY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnY.Location = New System.Drawing.Point(4, 5)
        Me.btnY.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnY.Name = "btnY"
        Me.btnY.Size = New System.Drawing.Size(47, 42)
        Me.btnY.TabIndex = 0
        Me.btnY.Text = "Y"
        Me.btnY.UseVisualStyleBackColor = True
        '
        'lblY
        '
        Me.lblY.AutoSize = True
        Me.lblY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblY.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblY.Location = New System.Drawing.Point(59, 0)
        Me.lblY.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblY.Name = "lblY"
        Me.lblY.Size = New System.Drawing.Size(98, 52)
        Me.lblY.TabIndex = 1
        Me.lblY.Text = "0"
        Me.lblY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.28571!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.71429!))
        Me.TableLayoutPanel5.Controls.Add(Me.btnA, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lblA, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(4, 129)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(161, 52)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'btnA
        '
        Me.btnA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnA.Location = New System.Drawing.Point(4, 5)
        Me.btnA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnA.Name = "btnA"
        Me.btnA.Size = New System.Drawing.Size(47, 42)
        Me.btnA.TabIndex = 0
        Me.btnA.Text = "A"
        Me.btnA.UseVisualStyleBackColor = True
        '
        'lblA
        '
        Me.lblA.AutoSize = True
        Me.lblA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA.Location = New System.Drawing.Point(59, 0)
        Me.lblA.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(98, 52)
        Me.lblA.TabIndex = 1
        Me.lblA.Text = "0"
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lboxText
        '
        Me.lboxText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lboxText.FormattingEnabled = True
        Me.lboxText.ItemHeight = 20
        Me.lboxText.Location = New System.Drawing.Point(4, 191)
        Me.lboxText.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lboxText.Name = "lboxText"
        Me.lboxText.Size = New System.Drawing.Size(161, 426)
        Me.lboxText.TabIndex = 1
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 2
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.txtSayilan, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.txtHedef, 1, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.txtSure, 1, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.CheckBox7, 0, 1)
        Me.TableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(4, 627)
        Me.TableLayoutPanel16.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 2
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(161, 54)
        Me.TableLayoutPanel16.TabIndex = 2
        '
        'txtSayilan
        '
        Me.txtSayilan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSayilan.Location = New System.Drawing.Point(4, 5)
        Me.txtSayilan.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSayilan.Name = "txtSayilan"
        Me.txtSayilan.Size = New System.Drawing.Size(72, 26)
        Me.txtSayilan.TabIndex = 2
        Me.txtSayilan.Text = "0"
        Me.ToolTip1.SetToolTip(Me.txtSayilan, "Yazılan Adeti Belirtir")
        '
        'txtHedef
        '
        Me.txtHedef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHedef.Location = New System.Drawing.Point(84, 5)
        Me.txtHedef.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHedef.Name = "txtHedef"
        Me.txtHedef.Size = New System.Drawing.Size(73, 26)
        Me.txtHedef.TabIndex = 2
        Me.txtHedef.Text = "1000"
        Me.ToolTip1.SetToolTip(Me.txtHedef, "Yazılacak Adeti Belirtir")
        '
        'txtSure
        '
        Me.txtSure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSure.Location = New System.Drawing.Point(84, 32)
        Me.txtSure.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSure.Name = "txtSure"
        Me.txtSure.Size = New System.Drawing.Size(73, 26)
        Me.txtSure.TabIndex = 2
        Me.txtSure.Text = "2000"
        Me.ToolTip1.SetToolTip(Me.txtSure, "Ms cinsinden bekleme süresi 1000=1sn.")
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox7.Location = New System.Drawing.Point(4, 32)
        Me.CheckBox7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(72, 17)
        Me.CheckBox7.TabIndex = 3
        Me.CheckBox7.Text = "Auto"
        Me.ToolTip1.SetToolTip(Me.CheckBox7, "Kısayolu:F9. Sürekli Markalamayı Başlatır veya sonlandırır.")
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.AutoSize = True
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.SteelBlue
        Me.TableLayoutPanel6.ColumnCount = 14
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.087373!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.087373!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.087373!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.087373!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.087373!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.087373!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.087373!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.087373!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.087373!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.087373!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.087373!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.087373!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.060271!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.89125!))
        Me.TableLayoutPanel6.Controls.Add(Me.pboxnewfile, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.pboxDosyaAc, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.pboxDosyaKaydet, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel13, 13, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.pboxPlay, 11, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.pboxSimulation, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.pboxSpindle, 4, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.pboxgotostart, 5, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.pboxRefXY, 6, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.pboxGcodeYarat, 7, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.pboxAyarlar, 8, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.pboxRefA, 9, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.pboxStop, 10, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(55, 5)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(782, 76)
        Me.TableLayoutPanel6.TabIndex = 4
        '
        'pboxnewfile
        '
        Me.pboxnewfile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxnewfile.Image = CType(resources.GetObject("pboxnewfile.Image"), System.Drawing.Image)
        Me.pboxnewfile.Location = New System.Drawing.Point(4, 5)
        Me.pboxnewfile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxnewfile.Name = "pboxnewfile"
        Me.pboxnewfile.Size = New System.Drawing.Size(47, 66)
        Me.pboxnewfile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxnewfile.TabIndex = 6
        Me.pboxnewfile.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxnewfile, "Yeni Sayfa")
        '
        'pboxDosyaAc
        '
        Me.pboxDosyaAc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxDosyaAc.Image = CType(resources.GetObject("pboxDosyaAc.Image"), System.Drawing.Image)
        Me.pboxDosyaAc.Location = New System.Drawing.Point(59, 5)
        Me.pboxDosyaAc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxDosyaAc.Name = "pboxDosyaAc"
        Me.pboxDosyaAc.Size = New System.Drawing.Size(47, 66)
        Me.pboxDosyaAc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxDosyaAc.TabIndex = 6
        Me.pboxDosyaAc.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxDosyaAc, "Dosya Aç")
        '
        'pboxDosyaKaydet
        '
        Me.pboxDosyaKaydet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxDosyaKaydet.Image = CType(resources.GetObject("pboxDosyaKaydet.Image"), System.Drawing.Image)
        Me.pboxDosyaKaydet.Location = New System.Drawing.Point(114, 5)
        Me.pboxDosyaKaydet.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxDosyaKaydet.Name = "pboxDosyaKaydet"
        Me.pboxDosyaKaydet.Size = New System.Drawing.Size(47, 66)
        Me.pboxDosyaKaydet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxDosyaKaydet.TabIndex = 6
        Me.pboxDosyaKaydet.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxDosyaKaydet, "Dosya Kaydet")
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 1
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.btnPortaBaglan, 0, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.cboxport, 0, 0)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(672, 5)
        Me.TableLayoutPanel13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 2
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(106, 66)
        Me.TableLayoutPanel13.TabIndex = 9
        '
        'btnPortaBaglan
        '
        Me.btnPortaBaglan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPortaBaglan.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnPortaBaglan.Location = New System.Drawing.Point(4, 31)
        Me.btnPortaBaglan.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPortaBaglan.Name = "btnPortaBaglan"
        Me.btnPortaBaglan.Size = New System.Drawing.Size(98, 30)
        Me.btnPortaBaglan.TabIndex = 0
        Me.btnPortaBaglan.Text = "BAGLAN"
        Me.btnPortaBaglan.UseVisualStyleBackColor = True
        '
        'cboxport
        '
        Me.cboxport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboxport.FormattingEnabled = True
        Me.cboxport.Location = New System.Drawing.Point(4, 5)
        Me.cboxport.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboxport.Name = "cboxport"
        Me.cboxport.Size = New System.Drawing.Size(98, 28)
        Me.cboxport.TabIndex = 9
        '
        'pboxPlay
        '
        Me.pboxPlay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxPlay.Image = CType(resources.GetObject("pboxPlay.Image"), System.Drawing.Image)
        Me.pboxPlay.Location = New System.Drawing.Point(609, 5)
        Me.pboxPlay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxPlay.Name = "pboxPlay"
        Me.pboxPlay.Size = New System.Drawing.Size(47, 66)
        Me.pboxPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxPlay.TabIndex = 7
        Me.pboxPlay.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxPlay, "Çalıştır")
        '
        'pboxSimulation
        '
        Me.pboxSimulation.BackColor = System.Drawing.Color.Transparent
        Me.pboxSimulation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pboxSimulation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxSimulation.Image = CType(resources.GetObject("pboxSimulation.Image"), System.Drawing.Image)
        Me.pboxSimulation.Location = New System.Drawing.Point(169, 5)
        Me.pboxSimulation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxSimulation.Name = "pboxSimulation"
        Me.pboxSimulation.Size = New System.Drawing.Size(47, 66)
        Me.pboxSimulation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxSimulation.TabIndex = 7
        Me.pboxSimulation.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxSimulation, "Simülasyon")
        '
        'pboxSpindle
        '
        Me.pboxSpindle.BackColor = System.Drawing.Color.Transparent
        Me.pboxSpindle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pboxSpindle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxSpindle.Image = CType(resources.GetObject("pboxSpindle.Image"), System.Drawing.Image)
        Me.pboxSpindle.Location = New System.Drawing.Point(224, 5)
        Me.pboxSpindle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxSpindle.Name = "pboxSpindle"
        Me.pboxSpindle.Size = New System.Drawing.Size(47, 66)
        Me.pboxSpindle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxSpindle.TabIndex = 7
        Me.pboxSpindle.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxSpindle, "Vuruş Kafası ")
        '
        'pboxgotostart
        '
        Me.pboxgotostart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxgotostart.Image = CType(resources.GetObject("pboxgotostart.Image"), System.Drawing.Image)
        Me.pboxgotostart.Location = New System.Drawing.Point(279, 5)
        Me.pboxgotostart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxgotostart.Name = "pboxgotostart"
        Me.pboxgotostart.Size = New System.Drawing.Size(47, 66)
        Me.pboxgotostart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxgotostart.TabIndex = 8
        Me.pboxgotostart.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxgotostart, "Başlangıç Noktasına Git")
        '
        'pboxRefXY
        '
        Me.pboxRefXY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxRefXY.Image = CType(resources.GetObject("pboxRefXY.Image"), System.Drawing.Image)
        Me.pboxRefXY.Location = New System.Drawing.Point(334, 5)
        Me.pboxRefXY.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxRefXY.Name = "pboxRefXY"
        Me.pboxRefXY.Size = New System.Drawing.Size(47, 66)
        Me.pboxRefXY.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxRefXY.TabIndex = 8
        Me.pboxRefXY.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxRefXY, "X ve Y eksenlerini Referansa Gönder")
        '
        'pboxGcodeYarat
        '
        Me.pboxGcodeYarat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxGcodeYarat.Image = CType(resources.GetObject("pboxGcodeYarat.Image"), System.Drawing.Image)
        Me.pboxGcodeYarat.Location = New System.Drawing.Point(389, 5)
        Me.pboxGcodeYarat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxGcodeYarat.Name = "pboxGcodeYarat"
        Me.pboxGcodeYarat.Size = New System.Drawing.Size(47, 66)
        Me.pboxGcodeYarat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxGcodeYarat.TabIndex = 7
        Me.pboxGcodeYarat.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxGcodeYarat, "Text ve Resimleri Oluşturur")
        '
        'pboxAyarlar
        '
        Me.pboxAyarlar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxAyarlar.Image = CType(resources.GetObject("pboxAyarlar.Image"), System.Drawing.Image)
        Me.pboxAyarlar.Location = New System.Drawing.Point(444, 5)
        Me.pboxAyarlar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxAyarlar.Name = "pboxAyarlar"
        Me.pboxAyarlar.Size = New System.Drawing.Size(47, 66)
        Me.pboxAyarlar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxAyarlar.TabIndex = 6
        Me.pboxAyarlar.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxAyarlar, "Ayarlar Menüsü")
        '
        'pboxRefA
        '
        Me.pboxRefA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pboxRefA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxRefA.Image = CType(resources.GetObject("pboxRefA.Image"), System.Drawing.Image)
        Me.pboxRefA.Location = New System.Drawing.Point(499, 5)
        Me.pboxRefA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxRefA.Name = "pboxRefA"
        Me.pboxRefA.Size = New System.Drawing.Size(47, 66)
        Me.pboxRefA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxRefA.TabIndex = 10
        Me.pboxRefA.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxRefA, "Z eksenini Referansa Gönder")
        '
        'pboxStop
        '
        Me.pboxStop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxStop.Image = CType(resources.GetObject("pboxStop.Image"), System.Drawing.Image)
        Me.pboxStop.Location = New System.Drawing.Point(554, 5)
        Me.pboxStop.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxStop.Name = "pboxStop"
        Me.pboxStop.Size = New System.Drawing.Size(47, 66)
        Me.pboxStop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxStop.TabIndex = 7
        Me.pboxStop.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxStop, "Durdur")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(55, 91)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(782, 686)
        Me.Panel1.TabIndex = 6
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(782, 686)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.AutoSize = True
        Me.TableLayoutPanel7.BackColor = System.Drawing.Color.LightSlateGray
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.pboxTextEkle, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.pboxLogoEkle, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.pboxSil, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.pboxExcel, 0, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.PictureBox7, 0, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.PictureBox21, 0, 5)
        Me.TableLayoutPanel7.Controls.Add(Me.PictureBox22, 0, 6)
        Me.TableLayoutPanel7.Controls.Add(Me.PictureBox23, 0, 7)
        Me.TableLayoutPanel7.Controls.Add(Me.PictureBox24, 0, 8)
        Me.TableLayoutPanel7.Controls.Add(Me.PictureBox25, 0, 9)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(4, 91)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 10
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(43, 686)
        Me.TableLayoutPanel7.TabIndex = 5
        '
        'pboxTextEkle
        '
        Me.pboxTextEkle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxTextEkle.Image = CType(resources.GetObject("pboxTextEkle.Image"), System.Drawing.Image)
        Me.pboxTextEkle.Location = New System.Drawing.Point(4, 5)
        Me.pboxTextEkle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxTextEkle.Name = "pboxTextEkle"
        Me.pboxTextEkle.Size = New System.Drawing.Size(35, 58)
        Me.pboxTextEkle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxTextEkle.TabIndex = 2
        Me.pboxTextEkle.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxTextEkle, "Yeni Bir Text Ekle")
        '
        'pboxLogoEkle
        '
        Me.pboxLogoEkle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxLogoEkle.Image = CType(resources.GetObject("pboxLogoEkle.Image"), System.Drawing.Image)
        Me.pboxLogoEkle.Location = New System.Drawing.Point(4, 73)
        Me.pboxLogoEkle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxLogoEkle.Name = "pboxLogoEkle"
        Me.pboxLogoEkle.Size = New System.Drawing.Size(35, 58)
        Me.pboxLogoEkle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxLogoEkle.TabIndex = 1
        Me.pboxLogoEkle.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxLogoEkle, "Yeni Bir Resim Ekle(Dxf Formatında olmalı)")
        '
        'pboxSil
        '
        Me.pboxSil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxSil.Image = CType(resources.GetObject("pboxSil.Image"), System.Drawing.Image)
        Me.pboxSil.Location = New System.Drawing.Point(4, 141)
        Me.pboxSil.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxSil.Name = "pboxSil"
        Me.pboxSil.Size = New System.Drawing.Size(35, 58)
        Me.pboxSil.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxSil.TabIndex = 3
        Me.pboxSil.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxSil, "Sil")
        '
        'pboxExcel
        '
        Me.pboxExcel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pboxExcel.Image = CType(resources.GetObject("pboxExcel.Image"), System.Drawing.Image)
        Me.pboxExcel.Location = New System.Drawing.Point(4, 209)
        Me.pboxExcel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pboxExcel.Name = "pboxExcel"
        Me.pboxExcel.Size = New System.Drawing.Size(35, 58)
        Me.pboxExcel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pboxExcel.TabIndex = 4
        Me.pboxExcel.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pboxExcel, "Excel Verisi Ekle")
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(4, 277)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(35, 58)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 8
        Me.PictureBox7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox7, "Divizöre Göre Ayarla")
        '
        'PictureBox21
        '
        Me.PictureBox21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(4, 345)
        Me.PictureBox21.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(35, 58)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox21.TabIndex = 9
        Me.PictureBox21.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox21, "1Proje İsimli Dosyayı Aç")
        '
        'PictureBox22
        '
        Me.PictureBox22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(4, 413)
        Me.PictureBox22.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(35, 58)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 9
        Me.PictureBox22.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox22, "2Proje İsimli Dosyayı Aç")
        '
        'PictureBox23
        '
        Me.PictureBox23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox23.Image = CType(resources.GetObject("PictureBox23.Image"), System.Drawing.Image)
        Me.PictureBox23.Location = New System.Drawing.Point(4, 481)
        Me.PictureBox23.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(35, 58)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox23.TabIndex = 9
        Me.PictureBox23.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox23, "3Proje İsimli Dosyayı Aç")
        '
        'PictureBox24
        '
        Me.PictureBox24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox24.Image = CType(resources.GetObject("PictureBox24.Image"), System.Drawing.Image)
        Me.PictureBox24.Location = New System.Drawing.Point(4, 549)
        Me.PictureBox24.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(35, 58)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox24.TabIndex = 9
        Me.PictureBox24.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox24, "4Proje İsimli Dosyayı Aç")
        '
        'PictureBox25
        '
        Me.PictureBox25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox25.Image = CType(resources.GetObject("PictureBox25.Image"), System.Drawing.Image)
        Me.PictureBox25.Location = New System.Drawing.Point(4, 617)
        Me.PictureBox25.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(35, 64)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox25.TabIndex = 9
        Me.PictureBox25.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox25, "5Proje İsimli Dosyayı Aç")
        '
        'txtsearch
        '
        Me.txtsearch.Cursor = System.Windows.Forms.Cursors.Help
        Me.txtsearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtsearch.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsearch.Location = New System.Drawing.Point(845, 5)
        Me.txtsearch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(169, 39)
        Me.txtsearch.TabIndex = 7
        Me.txtsearch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.BackColor = System.Drawing.Color.LightSlateGray
        Me.TableLayoutPanel18.ColumnCount = 14
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel18.Controls.Add(Me.PictureBox34, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.PictureBox33, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.PictureBox32, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.PictureBox31, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.PictureBox30, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.PictureBox29, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.PictureBox28, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.PictureBox2, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.PictureBox27, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.PictureBox26, 0, 0)
        Me.TableLayoutPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(54, 785)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 1
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(784, 63)
        Me.TableLayoutPanel18.TabIndex = 8
        '
        'PictureBox34
        '
        Me.PictureBox34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox34.Image = CType(resources.GetObject("PictureBox34.Image"), System.Drawing.Image)
        Me.PictureBox34.Location = New System.Drawing.Point(340, 5)
        Me.PictureBox34.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(48, 53)
        Me.PictureBox34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox34.TabIndex = 19
        Me.PictureBox34.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox34, "5Proje İsimli Dosyayı Aç")
        '
        'PictureBox33
        '
        Me.PictureBox33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox33.Image = CType(resources.GetObject("PictureBox33.Image"), System.Drawing.Image)
        Me.PictureBox33.Location = New System.Drawing.Point(284, 5)
        Me.PictureBox33.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(48, 53)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox33.TabIndex = 18
        Me.PictureBox33.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox33, "5Proje İsimli Dosyayı Aç")
        '
        'PictureBox32
        '
        Me.PictureBox32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox32.Image = CType(resources.GetObject("PictureBox32.Image"), System.Drawing.Image)
        Me.PictureBox32.Location = New System.Drawing.Point(396, 5)
        Me.PictureBox32.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(48, 53)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox32.TabIndex = 17
        Me.PictureBox32.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox32, "5Proje İsimli Dosyayı Aç")
        '
        'PictureBox31
        '
        Me.PictureBox31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox31.Image = CType(resources.GetObject("PictureBox31.Image"), System.Drawing.Image)
        Me.PictureBox31.Location = New System.Drawing.Point(508, 5)
        Me.PictureBox31.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(48, 53)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox31.TabIndex = 16
        Me.PictureBox31.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox31, "5Proje İsimli Dosyayı Aç")
        '
        'PictureBox30
        '
        Me.PictureBox30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox30.Image = CType(resources.GetObject("PictureBox30.Image"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(452, 5)
        Me.PictureBox30.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(48, 53)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox30.TabIndex = 15
        Me.PictureBox30.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox30, "5Proje İsimli Dosyayı Aç")
        '
        'PictureBox29
        '
        Me.PictureBox29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox29.Image = CType(resources.GetObject("PictureBox29.Image"), System.Drawing.Image)
        Me.PictureBox29.Location = New System.Drawing.Point(60, 5)
        Me.PictureBox29.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(48, 53)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox29.TabIndex = 14
        Me.PictureBox29.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox29, "5Proje İsimli Dosyayı Aç")
        '
        'PictureBox28
        '
        Me.PictureBox28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox28.ErrorImage = Nothing
        Me.PictureBox28.Image = CType(resources.GetObject("PictureBox28.Image"), System.Drawing.Image)
        Me.PictureBox28.InitialImage = CType(resources.GetObject("PictureBox28.InitialImage"), System.Drawing.Image)
        Me.PictureBox28.Location = New System.Drawing.Point(4, 5)
        Me.PictureBox28.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(48, 53)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox28.TabIndex = 13
        Me.PictureBox28.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox28, "5Proje İsimli Dosyayı Aç")
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(116, 5)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 53)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 12
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "5Proje İsimli Dosyayı Aç")
        '
        'PictureBox27
        '
        Me.PictureBox27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox27.Image = CType(resources.GetObject("PictureBox27.Image"), System.Drawing.Image)
        Me.PictureBox27.Location = New System.Drawing.Point(228, 5)
        Me.PictureBox27.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(48, 53)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox27.TabIndex = 11
        Me.PictureBox27.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox27, "5Proje İsimli Dosyayı Aç")
        '
        'PictureBox26
        '
        Me.PictureBox26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox26.Image = CType(resources.GetObject("PictureBox26.Image"), System.Drawing.Image)
        Me.PictureBox26.InitialImage = CType(resources.GetObject("PictureBox26.InitialImage"), System.Drawing.Image)
        Me.PictureBox26.Location = New System.Drawing.Point(172, 5)
        Me.PictureBox26.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(48, 53)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox26.TabIndex = 10
        Me.PictureBox26.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox26, "5Proje İsimli Dosyayı Aç")
        '
        'pnlLogo
        '
        Me.pnlLogo.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlLogo.Controls.Add(Me.TableLayoutPanel12)
        Me.pnlLogo.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlLogo.Location = New System.Drawing.Point(1018, 0)
        Me.pnlLogo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(244, 851)
        Me.pnlLogo.TabIndex = 1
        Me.pnlLogo.Visible = False
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 2
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.btnLogoYolu, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.lblLogoYolu, 0, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.txtLX0, 1, 2)
        Me.TableLayoutPanel12.Controls.Add(Me.txtLY0, 1, 3)
        Me.TableLayoutPanel12.Controls.Add(Me.txtLOlcek, 1, 4)
        Me.TableLayoutPanel12.Controls.Add(Me.txtLYazmaHizi, 1, 5)
        Me.TableLayoutPanel12.Controls.Add(Me.btnLOk, 1, 8)
        Me.TableLayoutPanel12.Controls.Add(Me.txtLKodSonu, 1, 7)
        Me.TableLayoutPanel12.Controls.Add(Me.txtLAci, 1, 6)
        Me.TableLayoutPanel12.Controls.Add(Me.PictureBox15, 0, 2)
        Me.TableLayoutPanel12.Controls.Add(Me.PictureBox16, 0, 3)
        Me.TableLayoutPanel12.Controls.Add(Me.PictureBox17, 0, 4)
        Me.TableLayoutPanel12.Controls.Add(Me.PictureBox18, 0, 5)
        Me.TableLayoutPanel12.Controls.Add(Me.PictureBox19, 0, 6)
        Me.TableLayoutPanel12.Controls.Add(Me.PictureBox20, 0, 7)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 9
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 52.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(244, 851)
        Me.TableLayoutPanel12.TabIndex = 0
        '
        'btnLogoYolu
        '
        Me.TableLayoutPanel12.SetColumnSpan(Me.btnLogoYolu, 2)
        Me.btnLogoYolu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnLogoYolu.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnLogoYolu.Location = New System.Drawing.Point(4, 5)
        Me.btnLogoYolu.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLogoYolu.Name = "btnLogoYolu"
        Me.btnLogoYolu.Size = New System.Drawing.Size(236, 41)
        Me.btnLogoYolu.TabIndex = 0
        Me.btnLogoYolu.Text = "LOGO EKLE"
        Me.btnLogoYolu.UseVisualStyleBackColor = True
        '
        'lblLogoYolu
        '
        Me.lblLogoYolu.AutoSize = True
        Me.TableLayoutPanel12.SetColumnSpan(Me.lblLogoYolu, 2)
        Me.lblLogoYolu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLogoYolu.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblLogoYolu.Location = New System.Drawing.Point(4, 51)
        Me.lblLogoYolu.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLogoYolu.Name = "lblLogoYolu"
        Me.lblLogoYolu.Size = New System.Drawing.Size(236, 51)
        Me.lblLogoYolu.TabIndex = 1
        Me.lblLogoYolu.Text = "Label16"
        '
        'txtLX0
        '
        Me.txtLX0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLX0.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtLX0.Location = New System.Drawing.Point(77, 107)
        Me.txtLX0.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLX0.Name = "txtLX0"
        Me.txtLX0.Size = New System.Drawing.Size(163, 37)
        Me.txtLX0.TabIndex = 2
        '
        'txtLY0
        '
        Me.txtLY0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLY0.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtLY0.Location = New System.Drawing.Point(77, 158)
        Me.txtLY0.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLY0.Name = "txtLY0"
        Me.txtLY0.Size = New System.Drawing.Size(163, 37)
        Me.txtLY0.TabIndex = 2
        '
        'txtLOlcek
        '
        Me.txtLOlcek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLOlcek.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtLOlcek.Location = New System.Drawing.Point(77, 209)
        Me.txtLOlcek.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLOlcek.Name = "txtLOlcek"
        Me.txtLOlcek.Size = New System.Drawing.Size(163, 37)
        Me.txtLOlcek.TabIndex = 2
        '
        'txtLYazmaHizi
        '
        Me.txtLYazmaHizi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLYazmaHizi.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtLYazmaHizi.Location = New System.Drawing.Point(77, 260)
        Me.txtLYazmaHizi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLYazmaHizi.Name = "txtLYazmaHizi"
        Me.txtLYazmaHizi.Size = New System.Drawing.Size(163, 37)
        Me.txtLYazmaHizi.TabIndex = 2
        '
        'btnLOk
        '
        Me.btnLOk.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnLOk.Location = New System.Drawing.Point(77, 413)
        Me.btnLOk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLOk.Name = "btnLOk"
        Me.btnLOk.Size = New System.Drawing.Size(163, 82)
        Me.btnLOk.TabIndex = 0
        Me.btnLOk.Text = "OK"
        Me.btnLOk.UseVisualStyleBackColor = True
        '
        'txtLKodSonu
        '
        Me.txtLKodSonu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLKodSonu.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtLKodSonu.Location = New System.Drawing.Point(77, 362)
        Me.txtLKodSonu.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLKodSonu.Name = "txtLKodSonu"
        Me.txtLKodSonu.Size = New System.Drawing.Size(163, 37)
        Me.txtLKodSonu.TabIndex = 2
        '
        'txtLAci
        '
        Me.txtLAci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLAci.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtLAci.Location = New System.Drawing.Point(77, 311)
        Me.txtLAci.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLAci.Name = "txtLAci"
        Me.txtLAci.Size = New System.Drawing.Size(163, 37)
        Me.txtLAci.TabIndex = 2
        '
        'PictureBox15
        '
        Me.PictureBox15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(4, 107)
        Me.PictureBox15.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(65, 41)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox15.TabIndex = 3
        Me.PictureBox15.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox15, "Logo X Koordinatı")
        '
        'PictureBox16
        '
        Me.PictureBox16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(4, 158)
        Me.PictureBox16.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(65, 41)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox16.TabIndex = 3
        Me.PictureBox16.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox16, "Logo Y Koordinatı")
        '
        'PictureBox17
        '
        Me.PictureBox17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(4, 209)
        Me.PictureBox17.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(65, 41)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox17.TabIndex = 3
        Me.PictureBox17.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox17, "Logo Ölçeği")
        '
        'PictureBox18
        '
        Me.PictureBox18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(4, 260)
        Me.PictureBox18.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(65, 41)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox18.TabIndex = 3
        Me.PictureBox18.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox18, "Markalama Hızı")
        '
        'PictureBox19
        '
        Me.PictureBox19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(4, 311)
        Me.PictureBox19.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(65, 41)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox19.TabIndex = 3
        Me.PictureBox19.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox19, "Logo Açısı")
        '
        'PictureBox20
        '
        Me.PictureBox20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(4, 362)
        Me.PictureBox20.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(65, 41)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox20.TabIndex = 3
        Me.PictureBox20.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox20, "Text Sonuna Eklenecek veri")
        '
        'Button3
        '
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.Location = New System.Drawing.Point(53, 928)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(153, 1)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "OK"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'pnlDegerlerText
        '
        Me.pnlDegerlerText.BackColor = System.Drawing.Color.LightGray
        Me.pnlDegerlerText.Controls.Add(Me.TableLayoutPanel8)
        Me.pnlDegerlerText.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlDegerlerText.Location = New System.Drawing.Point(1262, 0)
        Me.pnlDegerlerText.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlDegerlerText.Name = "pnlDegerlerText"
        Me.pnlDegerlerText.Size = New System.Drawing.Size(210, 851)
        Me.pnlDegerlerText.TabIndex = 0
        Me.pnlDegerlerText.Visible = False
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.BackColor = System.Drawing.Color.SteelBlue
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.59551!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 76.4045!))
        Me.TableLayoutPanel8.Controls.Add(Me.txttextboyu, 1, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.txttextaraligi, 1, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.txtytext, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.ComboBox1, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.txttextgenisligi, 1, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.txttextacisi, 1, 6)
        Me.TableLayoutPanel8.Controls.Add(Me.txtX0, 1, 7)
        Me.TableLayoutPanel8.Controls.Add(Me.txtY0, 1, 8)
        Me.TableLayoutPanel8.Controls.Add(Me.txtyazmahizi, 1, 9)
        Me.TableLayoutPanel8.Controls.Add(Me.txtYaricap, 1, 10)
        Me.TableLayoutPanel8.Controls.Add(Me.Button3, 1, 13)
        Me.TableLayoutPanel8.Controls.Add(Me.txtbaslangicacisi, 1, 11)
        Me.TableLayoutPanel8.Controls.Add(Me.txtkodsonu, 1, 12)
        Me.TableLayoutPanel8.Controls.Add(Me.cboxFont, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.PictureBox3, 0, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.PictureBox4, 0, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.PictureBox6, 0, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.PictureBox8, 0, 6)
        Me.TableLayoutPanel8.Controls.Add(Me.PictureBox9, 0, 7)
        Me.TableLayoutPanel8.Controls.Add(Me.PictureBox10, 0, 8)
        Me.TableLayoutPanel8.Controls.Add(Me.PictureBox11, 0, 9)
        Me.TableLayoutPanel8.Controls.Add(Me.PictureBox12, 0, 10)
        Me.TableLayoutPanel8.Controls.Add(Me.PictureBox13, 0, 11)
        Me.TableLayoutPanel8.Controls.Add(Me.PictureBox14, 0, 12)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 14
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(210, 851)
        Me.TableLayoutPanel8.TabIndex = 1
        '
        'txttextboyu
        '
        Me.txttextboyu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txttextboyu.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttextboyu.Location = New System.Drawing.Point(53, 168)
        Me.txttextboyu.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txttextboyu.Name = "txttextboyu"
        Me.txttextboyu.Size = New System.Drawing.Size(153, 43)
        Me.txttextboyu.TabIndex = 4
        '
        'txttextaraligi
        '
        Me.txttextaraligi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txttextaraligi.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttextaraligi.Location = New System.Drawing.Point(53, 244)
        Me.txttextaraligi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txttextaraligi.Name = "txttextaraligi"
        Me.txttextaraligi.Size = New System.Drawing.Size(153, 43)
        Me.txttextaraligi.TabIndex = 5
        '
        'txtytext
        '
        Me.TableLayoutPanel8.SetColumnSpan(Me.txtytext, 2)
        Me.txtytext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtytext.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtytext.Location = New System.Drawing.Point(4, 60)
        Me.txtytext.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtytext.Name = "txtytext"
        Me.txtytext.Size = New System.Drawing.Size(202, 43)
        Me.txtytext.TabIndex = 2
        '
        'ComboBox1
        '
        Me.TableLayoutPanel8.SetColumnSpan(Me.ComboBox1, 2)
        Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.PanSouth
        Me.ComboBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"DUZ YAZI", "DAIRE DISINA", "DAIRE ICINE", "KAREKOD"})
        Me.ComboBox1.Location = New System.Drawing.Point(4, 5)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(202, 45)
        Me.ComboBox1.TabIndex = 1
        '
        'txttextgenisligi
        '
        Me.txttextgenisligi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txttextgenisligi.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttextgenisligi.Location = New System.Drawing.Point(53, 320)
        Me.txttextgenisligi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txttextgenisligi.Name = "txttextgenisligi"
        Me.txttextgenisligi.Size = New System.Drawing.Size(153, 43)
        Me.txttextgenisligi.TabIndex = 6
        '
        'txttextacisi
        '
        Me.txttextacisi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txttextacisi.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttextacisi.Location = New System.Drawing.Point(53, 396)
        Me.txttextacisi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txttextacisi.Name = "txttextacisi"
        Me.txttextacisi.Size = New System.Drawing.Size(153, 43)
        Me.txttextacisi.TabIndex = 7
        '
        'txtX0
        '
        Me.txtX0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtX0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtX0.Location = New System.Drawing.Point(53, 472)
        Me.txtX0.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtX0.Name = "txtX0"
        Me.txtX0.Size = New System.Drawing.Size(153, 43)
        Me.txtX0.TabIndex = 8
        '
        'txtY0
        '
        Me.txtY0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtY0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtY0.Location = New System.Drawing.Point(53, 548)
        Me.txtY0.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtY0.Name = "txtY0"
        Me.txtY0.Size = New System.Drawing.Size(153, 43)
        Me.txtY0.TabIndex = 9
        '
        'txtyazmahizi
        '
        Me.txtyazmahizi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtyazmahizi.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtyazmahizi.Location = New System.Drawing.Point(53, 624)
        Me.txtyazmahizi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtyazmahizi.Name = "txtyazmahizi"
        Me.txtyazmahizi.Size = New System.Drawing.Size(153, 43)
        Me.txtyazmahizi.TabIndex = 10
        '
        'txtYaricap
        '
        Me.txtYaricap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtYaricap.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYaricap.Location = New System.Drawing.Point(53, 700)
        Me.txtYaricap.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtYaricap.Name = "txtYaricap"
        Me.txtYaricap.Size = New System.Drawing.Size(153, 43)
        Me.txtYaricap.TabIndex = 11
        '
        'txtbaslangicacisi
        '
        Me.txtbaslangicacisi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbaslangicacisi.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbaslangicacisi.Location = New System.Drawing.Point(53, 776)
        Me.txtbaslangicacisi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtbaslangicacisi.Name = "txtbaslangicacisi"
        Me.txtbaslangicacisi.Size = New System.Drawing.Size(153, 43)
        Me.txtbaslangicacisi.TabIndex = 12
        '
        'txtkodsonu
        '
        Me.txtkodsonu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtkodsonu.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtkodsonu.Location = New System.Drawing.Point(53, 852)
        Me.txtkodsonu.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtkodsonu.Name = "txtkodsonu"
        Me.txtkodsonu.Size = New System.Drawing.Size(153, 43)
        Me.txtkodsonu.TabIndex = 13
        '
        'cboxFont
        '
        Me.TableLayoutPanel8.SetColumnSpan(Me.cboxFont, 2)
        Me.cboxFont.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cboxFont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboxFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboxFont.FormattingEnabled = True
        Me.cboxFont.Location = New System.Drawing.Point(4, 113)
        Me.cboxFont.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboxFont.Name = "cboxFont"
        Me.cboxFont.Size = New System.Drawing.Size(202, 45)
        Me.cboxFont.TabIndex = 1
        '
        'PictureBox3
        '
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(4, 244)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(41, 66)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 14
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "Harf Aralığı")
        '
        'PictureBox4
        '
        Me.PictureBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(4, 168)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(41, 66)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 15
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Harf Boyu")
        '
        'PictureBox6
        '
        Me.PictureBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(4, 320)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(41, 66)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 16
        Me.PictureBox6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox6, "Harf Genişliği")
        '
        'PictureBox8
        '
        Me.PictureBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(4, 396)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(41, 66)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabIndex = 17
        Me.PictureBox8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox8, "Text Açısı")
        '
        'PictureBox9
        '
        Me.PictureBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(4, 472)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(41, 66)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 17
        Me.PictureBox9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox9, "Text X Koordiantı")
        '
        'PictureBox10
        '
        Me.PictureBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(4, 548)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(41, 66)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox10.TabIndex = 17
        Me.PictureBox10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox10, "Text Y Koordinatı")
        '
        'PictureBox11
        '
        Me.PictureBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(4, 624)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(41, 66)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox11.TabIndex = 17
        Me.PictureBox11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox11, "Markalama Hızı")
        '
        'PictureBox12
        '
        Me.PictureBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(4, 700)
        Me.PictureBox12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(41, 66)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox12.TabIndex = 17
        Me.PictureBox12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox12, "Dairesel Markalamada Sanal Daire Yarıçapı")
        '
        'PictureBox13
        '
        Me.PictureBox13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(4, 776)
        Me.PictureBox13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(41, 66)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox13.TabIndex = 17
        Me.PictureBox13.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox13, "DaireselMarkalamada  Başlangıç Açısı")
        '
        'PictureBox14
        '
        Me.PictureBox14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(4, 852)
        Me.PictureBox14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(41, 66)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox14.TabIndex = 17
        Me.PictureBox14.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox14, "Text Sonuna EKle")
        '
        'pnlAyarlar
        '
        Me.pnlAyarlar.BackColor = System.Drawing.Color.White
        Me.pnlAyarlar.Controls.Add(Me.TableLayoutPanel9)
        Me.pnlAyarlar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAyarlar.Location = New System.Drawing.Point(0, 0)
        Me.pnlAyarlar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlAyarlar.Name = "pnlAyarlar"
        Me.pnlAyarlar.Size = New System.Drawing.Size(1472, 851)
        Me.pnlAyarlar.TabIndex = 0
        Me.pnlAyarlar.Visible = False
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel9.ColumnCount = 4
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.67632!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.0082!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.27359!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.04189!))
        Me.TableLayoutPanel9.Controls.Add(Me.DataGridView1, 3, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel14, 2, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel10, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.btnpnlAyarlarTamam, 3, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.RichTextBox1, 2, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel15, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel11, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel17, 0, 1)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 3
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83838!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 39.98689!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.174734!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(1472, 851)
        Me.TableLayoutPanel9.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.LightGray
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.GridColor = System.Drawing.Color.Silver
        Me.DataGridView1.Location = New System.Drawing.Point(1107, 6)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 62
        Me.DataGridView1.Size = New System.Drawing.Size(360, 454)
        Me.DataGridView1.TabIndex = 5
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel14.ColumnCount = 1
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.Label16, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.CheckBox1, 0, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.CheckBox2, 0, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.CheckBox3, 0, 3)
        Me.TableLayoutPanel14.Controls.Add(Me.CheckBox4, 0, 4)
        Me.TableLayoutPanel14.Controls.Add(Me.CheckBox5, 0, 5)
        Me.TableLayoutPanel14.Controls.Add(Me.Button1, 0, 7)
        Me.TableLayoutPanel14.Controls.Add(Me.CheckBox6, 0, 6)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(809, 6)
        Me.TableLayoutPanel14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 8
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(289, 454)
        Me.TableLayoutPanel14.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.Location = New System.Drawing.Point(5, 1)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(279, 55)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "MODEL SEÇİMİ"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox1.Location = New System.Drawing.Point(5, 62)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(279, 45)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "DMS-4000"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox2.Location = New System.Drawing.Point(5, 118)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(279, 45)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "DMS-4050"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox3.Location = New System.Drawing.Point(5, 174)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(279, 45)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "DMS-5000"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox4.Location = New System.Drawing.Point(5, 230)
        Me.CheckBox4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(279, 45)
        Me.CheckBox4.TabIndex = 1
        Me.CheckBox4.Text = "DTSB-9050"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox5.Location = New System.Drawing.Point(5, 286)
        Me.CheckBox5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(279, 45)
        Me.CheckBox5.TabIndex = 1
        Me.CheckBox5.Text = "DTSB-15050"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Location = New System.Drawing.Point(5, 398)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(279, 50)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "AYARLA"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox6.Location = New System.Drawing.Point(5, 342)
        Me.CheckBox6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(279, 45)
        Me.CheckBox6.TabIndex = 1
        Me.CheckBox6.Text = "DİVİZÖR"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel10.ColumnCount = 2
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.Label7, 0, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.Label8, 0, 3)
        Me.TableLayoutPanel10.Controls.Add(Me.txtadim, 1, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.Label9, 0, 4)
        Me.TableLayoutPanel10.Controls.Add(Me.Label10, 0, 5)
        Me.TableLayoutPanel10.Controls.Add(Me.Label11, 0, 6)
        Me.TableLayoutPanel10.Controls.Add(Me.Label12, 0, 7)
        Me.TableLayoutPanel10.Controls.Add(Me.txthanesayisi, 1, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.txtonek, 1, 3)
        Me.TableLayoutPanel10.Controls.Add(Me.txtsonek, 1, 4)
        Me.TableLayoutPanel10.Controls.Add(Me.txttekrar, 1, 5)
        Me.TableLayoutPanel10.Controls.Add(Me.txtserinodosya, 1, 6)
        Me.TableLayoutPanel10.Controls.Add(Me.txtsirano, 1, 7)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(5, 6)
        Me.TableLayoutPanel10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 9
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(442, 454)
        Me.TableLayoutPanel10.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.TableLayoutPanel10.SetColumnSpan(Me.Label5, 2)
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 1)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(432, 32)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "SERİ NUMARA AYARLARI"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(5, 34)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(167, 47)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "ADIM"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(5, 82)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(167, 47)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "HANE SAYISI"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(5, 130)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(167, 47)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "ÖN EK"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtadim
        '
        Me.txtadim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtadim.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtadim.Location = New System.Drawing.Point(181, 39)
        Me.txtadim.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtadim.Name = "txtadim"
        Me.txtadim.Size = New System.Drawing.Size(256, 37)
        Me.txtadim.TabIndex = 5
        Me.txtadim.Text = "1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(5, 178)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(167, 47)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "SON EK"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(5, 226)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(167, 47)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "TEKRAR SAYISI"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(5, 274)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(167, 47)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "DOSYA ADI"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(5, 322)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(167, 47)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "SIRA NO"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txthanesayisi
        '
        Me.txthanesayisi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txthanesayisi.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txthanesayisi.Location = New System.Drawing.Point(181, 87)
        Me.txthanesayisi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txthanesayisi.Name = "txthanesayisi"
        Me.txthanesayisi.Size = New System.Drawing.Size(256, 37)
        Me.txthanesayisi.TabIndex = 5
        Me.txthanesayisi.Text = "3"
        '
        'txtonek
        '
        Me.txtonek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtonek.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtonek.Location = New System.Drawing.Point(181, 135)
        Me.txtonek.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtonek.Name = "txtonek"
        Me.txtonek.Size = New System.Drawing.Size(256, 37)
        Me.txtonek.TabIndex = 5
        '
        'txtsonek
        '
        Me.txtsonek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtsonek.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsonek.Location = New System.Drawing.Point(181, 183)
        Me.txtsonek.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtsonek.Name = "txtsonek"
        Me.txtsonek.Size = New System.Drawing.Size(256, 37)
        Me.txtsonek.TabIndex = 5
        '
        'txttekrar
        '
        Me.txttekrar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txttekrar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttekrar.Location = New System.Drawing.Point(181, 231)
        Me.txttekrar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txttekrar.Name = "txttekrar"
        Me.txttekrar.Size = New System.Drawing.Size(256, 37)
        Me.txttekrar.TabIndex = 5
        Me.txttekrar.Text = "1"
        '
        'txtserinodosya
        '
        Me.txtserinodosya.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtserinodosya.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtserinodosya.Location = New System.Drawing.Point(181, 279)
        Me.txtserinodosya.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtserinodosya.Name = "txtserinodosya"
        Me.txtserinodosya.Size = New System.Drawing.Size(256, 37)
        Me.txtserinodosya.TabIndex = 5
        '
        'txtsirano
        '
        Me.txtsirano.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtsirano.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsirano.Location = New System.Drawing.Point(181, 327)
        Me.txtsirano.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtsirano.Name = "txtsirano"
        Me.txtsirano.Size = New System.Drawing.Size(256, 37)
        Me.txtsirano.TabIndex = 5
        Me.txtsirano.Text = "0"
        '
        'btnpnlAyarlarTamam
        '
        Me.btnpnlAyarlarTamam.Location = New System.Drawing.Point(1107, 471)
        Me.btnpnlAyarlarTamam.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnpnlAyarlarTamam.Name = "btnpnlAyarlarTamam"
        Me.btnpnlAyarlarTamam.Size = New System.Drawing.Size(222, 145)
        Me.btnpnlAyarlarTamam.TabIndex = 3
        Me.btnpnlAyarlarTamam.Text = "TAMAM"
        Me.btnpnlAyarlarTamam.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(809, 471)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(148, 146)
        Me.RichTextBox1.TabIndex = 7
        Me.RichTextBox1.Text = ""
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel15.ColumnCount = 2
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.Label29, 0, 8)
        Me.TableLayoutPanel15.Controls.Add(Me.Label28, 0, 7)
        Me.TableLayoutPanel15.Controls.Add(Me.txtYAynaMerkezi, 1, 8)
        Me.TableLayoutPanel15.Controls.Add(Me.txtXAynaMerkezi, 1, 7)
        Me.TableLayoutPanel15.Controls.Add(Me.Label14, 0, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.txtJogHızı, 1, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.Label18, 0, 2)
        Me.TableLayoutPanel15.Controls.Add(Me.txtSilindirCapi, 1, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.txtBaslangicKonumu, 1, 2)
        Me.TableLayoutPanel15.Controls.Add(Me.Label19, 0, 3)
        Me.TableLayoutPanel15.Controls.Add(Me.Label20, 0, 4)
        Me.TableLayoutPanel15.Controls.Add(Me.txtDivizorHizi, 1, 3)
        Me.TableLayoutPanel15.Controls.Add(Me.txtDarbeSiddeti, 1, 4)
        Me.TableLayoutPanel15.Controls.Add(Me.chcboxDivizorYonu, 0, 5)
        Me.TableLayoutPanel15.Controls.Add(Me.chcboxDatayiKaydet, 1, 5)
        Me.TableLayoutPanel15.Controls.Add(Me.chcboxDatayiKontrolEt, 0, 6)
        Me.TableLayoutPanel15.Controls.Add(Me.chcboxAEkseniniSifirla, 1, 6)
        Me.TableLayoutPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(456, 471)
        Me.TableLayoutPanel15.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 10
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(344, 328)
        Me.TableLayoutPanel15.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Location = New System.Drawing.Point(5, 289)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(162, 36)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "Y AYNA MERKEZİ"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Location = New System.Drawing.Point(5, 252)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(162, 36)
        Me.Label28.TabIndex = 15
        Me.Label28.Text = "X AYNA MERKEZİ"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtYAynaMerkezi
        '
        Me.txtYAynaMerkezi.BackColor = System.Drawing.SystemColors.Window
        Me.txtYAynaMerkezi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtYAynaMerkezi.Location = New System.Drawing.Point(176, 294)
        Me.txtYAynaMerkezi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtYAynaMerkezi.Name = "txtYAynaMerkezi"
        Me.txtYAynaMerkezi.Size = New System.Drawing.Size(163, 26)
        Me.txtYAynaMerkezi.TabIndex = 14
        Me.txtYAynaMerkezi.Text = "-50"
        '
        'txtXAynaMerkezi
        '
        Me.txtXAynaMerkezi.BackColor = System.Drawing.SystemColors.Window
        Me.txtXAynaMerkezi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtXAynaMerkezi.Location = New System.Drawing.Point(176, 257)
        Me.txtXAynaMerkezi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtXAynaMerkezi.Name = "txtXAynaMerkezi"
        Me.txtXAynaMerkezi.Size = New System.Drawing.Size(163, 26)
        Me.txtXAynaMerkezi.TabIndex = 13
        Me.txtXAynaMerkezi.Text = "38"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Location = New System.Drawing.Point(5, 38)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(162, 36)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "SİLİNDİR ÇAPI"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(5, 1)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(162, 36)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "JOG HIZI"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtJogHızı
        '
        Me.txtJogHızı.BackColor = System.Drawing.SystemColors.Window
        Me.txtJogHızı.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtJogHızı.Location = New System.Drawing.Point(176, 6)
        Me.txtJogHızı.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtJogHızı.Name = "txtJogHızı"
        Me.txtJogHızı.Size = New System.Drawing.Size(163, 26)
        Me.txtJogHızı.TabIndex = 0
        Me.txtJogHızı.Text = "2500"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Location = New System.Drawing.Point(5, 75)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(162, 36)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "BŞLGÇ  KONUMU"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSilindirCapi
        '
        Me.txtSilindirCapi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSilindirCapi.Location = New System.Drawing.Point(176, 43)
        Me.txtSilindirCapi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSilindirCapi.Name = "txtSilindirCapi"
        Me.txtSilindirCapi.Size = New System.Drawing.Size(163, 26)
        Me.txtSilindirCapi.TabIndex = 0
        Me.txtSilindirCapi.Text = "200"
        '
        'txtBaslangicKonumu
        '
        Me.txtBaslangicKonumu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBaslangicKonumu.Location = New System.Drawing.Point(176, 80)
        Me.txtBaslangicKonumu.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtBaslangicKonumu.Name = "txtBaslangicKonumu"
        Me.txtBaslangicKonumu.Size = New System.Drawing.Size(163, 26)
        Me.txtBaslangicKonumu.TabIndex = 0
        Me.txtBaslangicKonumu.Text = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Location = New System.Drawing.Point(5, 112)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(162, 36)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "DİVİZÖR HIZI"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Location = New System.Drawing.Point(5, 149)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(162, 36)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "DARBE ŞİDDETİ"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDivizorHizi
        '
        Me.txtDivizorHizi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDivizorHizi.Location = New System.Drawing.Point(176, 117)
        Me.txtDivizorHizi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDivizorHizi.Name = "txtDivizorHizi"
        Me.txtDivizorHizi.Size = New System.Drawing.Size(163, 26)
        Me.txtDivizorHizi.TabIndex = 5
        Me.txtDivizorHizi.Text = "100"
        '
        'txtDarbeSiddeti
        '
        Me.txtDarbeSiddeti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDarbeSiddeti.Location = New System.Drawing.Point(176, 154)
        Me.txtDarbeSiddeti.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDarbeSiddeti.Name = "txtDarbeSiddeti"
        Me.txtDarbeSiddeti.Size = New System.Drawing.Size(163, 26)
        Me.txtDarbeSiddeti.TabIndex = 6
        Me.txtDarbeSiddeti.Text = "125"
        '
        'chcboxDivizorYonu
        '
        Me.chcboxDivizorYonu.AutoSize = True
        Me.chcboxDivizorYonu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chcboxDivizorYonu.Location = New System.Drawing.Point(5, 191)
        Me.chcboxDivizorYonu.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chcboxDivizorYonu.Name = "chcboxDivizorYonu"
        Me.chcboxDivizorYonu.Size = New System.Drawing.Size(162, 24)
        Me.chcboxDivizorYonu.TabIndex = 7
        Me.chcboxDivizorYonu.Text = "DIVIZOR YONU"
        Me.chcboxDivizorYonu.UseVisualStyleBackColor = True
        '
        'chcboxDatayiKaydet
        '
        Me.chcboxDatayiKaydet.AutoSize = True
        Me.chcboxDatayiKaydet.Location = New System.Drawing.Point(175, 189)
        Me.chcboxDatayiKaydet.Name = "chcboxDatayiKaydet"
        Me.chcboxDatayiKaydet.Size = New System.Drawing.Size(133, 24)
        Me.chcboxDatayiKaydet.TabIndex = 9
        Me.chcboxDatayiKaydet.Text = "Datayı Kaydet"
        Me.chcboxDatayiKaydet.UseVisualStyleBackColor = True
        '
        'chcboxDatayiKontrolEt
        '
        Me.chcboxDatayiKontrolEt.AutoSize = True
        Me.chcboxDatayiKontrolEt.Location = New System.Drawing.Point(4, 224)
        Me.chcboxDatayiKontrolEt.Name = "chcboxDatayiKontrolEt"
        Me.chcboxDatayiKontrolEt.Size = New System.Drawing.Size(164, 24)
        Me.chcboxDatayiKontrolEt.TabIndex = 8
        Me.chcboxDatayiKontrolEt.Text = "Datayı Kontrol Et ve Kaydet"
        Me.chcboxDatayiKontrolEt.UseVisualStyleBackColor = True
        '
        'chcboxAEkseniniSifirla
        '
        Me.chcboxAEkseniniSifirla.AutoSize = True
        Me.chcboxAEkseniniSifirla.Location = New System.Drawing.Point(175, 224)
        Me.chcboxAEkseniniSifirla.Name = "chcboxAEkseniniSifirla"
        Me.chcboxAEkseniniSifirla.Size = New System.Drawing.Size(153, 24)
        Me.chcboxAEkseniniSifirla.TabIndex = 10
        Me.chcboxAEkseniniSifirla.Text = "A Eksenini Sıfırla"
        Me.chcboxAEkseniniSifirla.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.AutoSize = True
        Me.TableLayoutPanel11.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 58.04598!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.95402!))
        Me.TableLayoutPanel11.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label15, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.PortTextBox, 1, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.ToolStrip1, 0, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.ConnectionCountLabel, 1, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.Label17, 0, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.chcboxModbus, 0, 9)
        Me.TableLayoutPanel11.Controls.Add(Me.Label23, 0, 8)
        Me.TableLayoutPanel11.Controls.Add(Me.Label22, 0, 7)
        Me.TableLayoutPanel11.Controls.Add(Me.Label21, 0, 6)
        Me.TableLayoutPanel11.Controls.Add(Me.txtboxRegister, 1, 8)
        Me.TableLayoutPanel11.Controls.Add(Me.txtboxPort, 1, 7)
        Me.TableLayoutPanel11.Controls.Add(Me.txtboxIp, 1, 6)
        Me.TableLayoutPanel11.Controls.Add(Me.Label24, 0, 5)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(456, 6)
        Me.TableLayoutPanel11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 10
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(339, 359)
        Me.TableLayoutPanel11.TabIndex = 6
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.TableLayoutPanel11.SetColumnSpan(Me.Label13, 2)
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.Location = New System.Drawing.Point(5, 1)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(329, 31)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "TCP-IP AYARLARI"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.Location = New System.Drawing.Point(5, 38)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(187, 36)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "PORT NO"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PortTextBox
        '
        Me.PortTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PortTextBox.Location = New System.Drawing.Point(201, 43)
        Me.PortTextBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PortTextBox.Name = "PortTextBox"
        Me.PortTextBox.Size = New System.Drawing.Size(133, 26)
        Me.PortTextBox.TabIndex = 4
        Me.PortTextBox.Text = "1314"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartStopButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(1, 112)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(195, 36)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'StartStopButton
        '
        Me.StartStopButton.CheckOnClick = True
        Me.StartStopButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StartStopButton.Image = CType(resources.GetObject("StartStopButton.Image"), System.Drawing.Image)
        Me.StartStopButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StartStopButton.Name = "StartStopButton"
        Me.StartStopButton.Size = New System.Drawing.Size(65, 31)
        Me.StartStopButton.Text = "START"
        '
        'ConnectionCountLabel
        '
        Me.ConnectionCountLabel.AutoSize = True
        Me.ConnectionCountLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConnectionCountLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ConnectionCountLabel.Location = New System.Drawing.Point(201, 75)
        Me.ConnectionCountLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ConnectionCountLabel.Name = "ConnectionCountLabel"
        Me.ConnectionCountLabel.Size = New System.Drawing.Size(133, 36)
        Me.ConnectionCountLabel.TabIndex = 2
        Me.ConnectionCountLabel.Text = "0"
        Me.ConnectionCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label17.Location = New System.Drawing.Point(5, 75)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(187, 36)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "BAGLANAN"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chcboxModbus
        '
        Me.chcboxModbus.AutoSize = True
        Me.chcboxModbus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chcboxModbus.Location = New System.Drawing.Point(5, 327)
        Me.chcboxModbus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chcboxModbus.Name = "chcboxModbus"
        Me.chcboxModbus.Size = New System.Drawing.Size(187, 26)
        Me.chcboxModbus.TabIndex = 9
        Me.chcboxModbus.Text = "BASLAT"
        Me.chcboxModbus.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Location = New System.Drawing.Point(5, 285)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(187, 36)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "REGISTER"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Location = New System.Drawing.Point(5, 248)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(187, 36)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "PORT"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Location = New System.Drawing.Point(5, 211)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(187, 36)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "IP"
        '
        'txtboxRegister
        '
        Me.txtboxRegister.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtboxRegister.Location = New System.Drawing.Point(201, 290)
        Me.txtboxRegister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtboxRegister.Name = "txtboxRegister"
        Me.txtboxRegister.Size = New System.Drawing.Size(133, 26)
        Me.txtboxRegister.TabIndex = 10
        Me.txtboxRegister.Text = "0"
        '
        'txtboxPort
        '
        Me.txtboxPort.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtboxPort.Location = New System.Drawing.Point(201, 253)
        Me.txtboxPort.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtboxPort.Name = "txtboxPort"
        Me.txtboxPort.Size = New System.Drawing.Size(133, 26)
        Me.txtboxPort.TabIndex = 10
        Me.txtboxPort.Text = "5002"
        '
        'txtboxIp
        '
        Me.txtboxIp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtboxIp.Location = New System.Drawing.Point(201, 216)
        Me.txtboxIp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtboxIp.Name = "txtboxIp"
        Me.txtboxIp.Size = New System.Drawing.Size(133, 26)
        Me.txtboxIp.TabIndex = 10
        Me.txtboxIp.Text = "192.168.1.7"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label24.Location = New System.Drawing.Point(5, 181)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(187, 29)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "MODBUS RTU"
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel17.ColumnCount = 2
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.Label26, 0, 5)
        Me.TableLayoutPanel17.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.txtTarihFormati, 1, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.txtSaatFormati, 1, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.Label3, 0, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.cboxKkodOlcusu, 1, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label27, 0, 4)
        Me.TableLayoutPanel17.Controls.Add(Me.Label25, 0, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.txtvardiya1, 1, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.txtvardiya2, 1, 4)
        Me.TableLayoutPanel17.Controls.Add(Me.txtvardiya3, 1, 5)
        Me.TableLayoutPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(5, 471)
        Me.TableLayoutPanel17.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 7
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(442, 328)
        Me.TableLayoutPanel17.TabIndex = 9
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Location = New System.Drawing.Point(5, 188)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(134, 36)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "VARDIYA 3"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(5, 77)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 36)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "SAAT FORMATI"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTarihFormati
        '
        Me.txtTarihFormati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTarihFormati.Location = New System.Drawing.Point(148, 45)
        Me.txtTarihFormati.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTarihFormati.Name = "txtTarihFormati"
        Me.txtTarihFormati.Size = New System.Drawing.Size(289, 26)
        Me.txtTarihFormati.TabIndex = 0
        Me.txtTarihFormati.Text = "dd.MM.yyyy"
        '
        'txtSaatFormati
        '
        Me.txtSaatFormati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSaatFormati.Location = New System.Drawing.Point(148, 82)
        Me.txtSaatFormati.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSaatFormati.Name = "txtSaatFormati"
        Me.txtSaatFormati.Size = New System.Drawing.Size(289, 26)
        Me.txtSaatFormati.TabIndex = 0
        Me.txtSaatFormati.Text = "HH:mm"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(5, 40)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 36)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "TARİH FORMATI"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboxKkodOlcusu
        '
        Me.cboxKkodOlcusu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboxKkodOlcusu.FormattingEnabled = True
        Me.cboxKkodOlcusu.Items.AddRange(New Object() {"Automatic", "DM104X104", "DM10X10", "DM120X120", "DM12X12", "DM12X12", "DM12X26", "DM 12X36", "DM12X64", "DM132X132", "DM144X144", "DM16X16", "DM16X36", "DM16X48", "DM16X64", "DM18X18", "DM20X20", "DM22X22", "DM24X24", "DM24X32", "DM24X40", "DM24X48", "DM24X64", "DM26X26", "DM26X40", "DM26X48", "DM26X64", "DM32X32", "DM32X36", "DM40X40", "DM44X44", "DM48X48", "DM52X52", "DM64X64", "DM72X72", "DM80X80", "DM88X88", "DM8X18", "DM8X32", "DM8X48", "DM8X64", "DM96X96"})
        Me.cboxKkodOlcusu.Location = New System.Drawing.Point(148, 6)
        Me.cboxKkodOlcusu.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboxKkodOlcusu.Name = "cboxKkodOlcusu"
        Me.cboxKkodOlcusu.Size = New System.Drawing.Size(289, 28)
        Me.cboxKkodOlcusu.TabIndex = 2
        Me.cboxKkodOlcusu.Text = "Automatic"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(5, 1)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 38)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "KKOD OLCUSU"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Location = New System.Drawing.Point(5, 151)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(134, 36)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "VARDIYA 2"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Location = New System.Drawing.Point(5, 114)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(134, 36)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "VARDIYA 1"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtvardiya1
        '
        Me.txtvardiya1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtvardiya1.Location = New System.Drawing.Point(148, 119)
        Me.txtvardiya1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtvardiya1.Name = "txtvardiya1"
        Me.txtvardiya1.Size = New System.Drawing.Size(289, 26)
        Me.txtvardiya1.TabIndex = 7
        Me.txtvardiya1.Text = "00:00"
        '
        'txtvardiya2
        '
        Me.txtvardiya2.Location = New System.Drawing.Point(148, 156)
        Me.txtvardiya2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtvardiya2.Name = "txtvardiya2"
        Me.txtvardiya2.Size = New System.Drawing.Size(214, 26)
        Me.txtvardiya2.TabIndex = 8
        Me.txtvardiya2.Text = "08:00"
        '
        'txtvardiya3
        '
        Me.txtvardiya3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtvardiya3.Location = New System.Drawing.Point(148, 193)
        Me.txtvardiya3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtvardiya3.Name = "txtvardiya3"
        Me.txtvardiya3.Size = New System.Drawing.Size(289, 26)
        Me.txtvardiya3.TabIndex = 9
        Me.txtvardiya3.Text = "16:00"
        '
        'PictureBox5
        '
        Me.PictureBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(3, 123)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(15, 24)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 8
        Me.PictureBox5.TabStop = False
        '
        'Triscam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1472, 851)
        Me.Controls.Add(Me.pnlAnaEkran)
        Me.Controls.Add(Me.pnlDegerlerText)
        Me.Controls.Add(Me.pnlAyarlar)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Triscam"
        Me.Text = "TRISCAMv.05.06"
        Me.pnlAnaEkran.ResumeLayout(False)
        Me.pnlAnaEkran.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        CType(Me.pboxnewfile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxDosyaAc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxDosyaKaydet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel13.ResumeLayout(False)
        CType(Me.pboxPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxSimulation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxSpindle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxgotostart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxRefXY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxGcodeYarat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxAyarlar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxRefA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxStop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel7.ResumeLayout(False)
        CType(Me.pboxTextEkle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxLogoEkle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxSil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxExcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel18.ResumeLayout(False)
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLogo.ResumeLayout(False)
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDegerlerText.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAyarlar.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel15.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlAnaEkran As Panel
    Friend WithEvents pnlDegerlerText As Panel
    Friend WithEvents pnlAyarlar As Panel
    Friend WithEvents Button3 As Button
    Friend WithEvents pnlLogo As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents btnBaglan As Button
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents btnX As Button
    Friend WithEvents lblX As Label
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents btnY As Button
    Friend WithEvents lblY As Label
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents btnA As Button
    Friend WithEvents lblA As Label
    Friend WithEvents lboxText As ListBox
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents txtytext As TextBox
    Friend WithEvents txttextboyu As TextBox
    Friend WithEvents txttextaraligi As TextBox
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents txttextgenisligi As TextBox
    Friend WithEvents txttextacisi As TextBox
    Friend WithEvents txtX0 As TextBox
    Friend WithEvents txtY0 As TextBox
    Friend WithEvents txtyazmahizi As TextBox
    Friend WithEvents txtYaricap As TextBox
    Friend WithEvents txtbaslangicacisi As TextBox
    Friend WithEvents txtkodsonu As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents cboxFont As ComboBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TableLayoutPanel9 As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents txtJogHızı As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cboxKkodOlcusu As ComboBox
    Friend WithEvents btnpnlAyarlarTamam As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents txtTarihFormati As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtSaatFormati As TextBox
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtadim As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents txthanesayisi As TextBox
    Friend WithEvents txtonek As TextBox
    Friend WithEvents txtsonek As TextBox
    Friend WithEvents txttekrar As TextBox
    Friend WithEvents txtserinodosya As TextBox
    Friend WithEvents txtsirano As TextBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents txtsearch As TextBox
    Friend WithEvents TableLayoutPanel11 As TableLayoutPanel
    Friend WithEvents Label13 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents ConnectionCountLabel As Label
    Friend WithEvents PortTextBox As TextBox
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents StartStopButton As ToolStripButton
    Friend WithEvents pboxLogoEkle As PictureBox
    Friend WithEvents pboxTextEkle As PictureBox
    Friend WithEvents pboxSil As PictureBox
    Friend WithEvents pboxnewfile As PictureBox
    Friend WithEvents pboxDosyaAc As PictureBox
    Friend WithEvents pboxAyarlar As PictureBox
    Friend WithEvents pboxDosyaKaydet As PictureBox
    Friend WithEvents pboxExcel As PictureBox
    Friend WithEvents pboxSpindle As PictureBox
    Friend WithEvents pboxStop As PictureBox
    Friend WithEvents pboxPlay As PictureBox
    Friend WithEvents pboxGcodeYarat As PictureBox
    Friend WithEvents TableLayoutPanel12 As TableLayoutPanel
    Friend WithEvents btnLogoYolu As Button
    Friend WithEvents lblLogoYolu As Label
    Friend WithEvents txtLX0 As TextBox
    Friend WithEvents txtLY0 As TextBox
    Friend WithEvents txtLOlcek As TextBox
    Friend WithEvents txtLKodSonu As TextBox
    Friend WithEvents btnLOk As Button
    Friend WithEvents txtLYazmaHizi As TextBox
    Friend WithEvents pboxSimulation As PictureBox
    Friend WithEvents pboxRefXY As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents pboxgotostart As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents TableLayoutPanel14 As TableLayoutPanel
    Friend WithEvents Label16 As Label
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents Label17 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents TableLayoutPanel15 As TableLayoutPanel
    Friend WithEvents Label14 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents txtSilindirCapi As TextBox
    Friend WithEvents txtBaslangicKonumu As TextBox
    Friend WithEvents txtLAci As TextBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents PictureBox12 As PictureBox
    Friend WithEvents PictureBox13 As PictureBox
    Friend WithEvents PictureBox14 As PictureBox
    Friend WithEvents PictureBox15 As PictureBox
    Friend WithEvents PictureBox16 As PictureBox
    Friend WithEvents PictureBox17 As PictureBox
    Friend WithEvents PictureBox18 As PictureBox
    Friend WithEvents PictureBox19 As PictureBox
    Friend WithEvents PictureBox20 As PictureBox
    Friend WithEvents PictureBox21 As PictureBox
    Friend WithEvents PictureBox22 As PictureBox
    Friend WithEvents PictureBox23 As PictureBox
    Friend WithEvents PictureBox24 As PictureBox
    Friend WithEvents PictureBox25 As PictureBox
    Friend WithEvents txtSayilan As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents txtDivizorHizi As TextBox
    Friend WithEvents txtDarbeSiddeti As TextBox
    Friend WithEvents TableLayoutPanel16 As TableLayoutPanel
    Friend WithEvents txtHedef As TextBox
    Friend WithEvents txtSure As TextBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents pboxRefA As PictureBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents chcboxModbus As CheckBox
    Friend WithEvents txtboxIp As TextBox
    Friend WithEvents txtboxPort As TextBox
    Friend WithEvents txtboxRegister As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents chcboxDivizorYonu As CheckBox
    Friend WithEvents TableLayoutPanel17 As TableLayoutPanel
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents txtvardiya1 As TextBox
    Friend WithEvents txtvardiya2 As TextBox
    Friend WithEvents txtvardiya3 As TextBox
    Friend WithEvents TableLayoutPanel13 As TableLayoutPanel
    Friend WithEvents btnPortaBaglan As Button
    Friend WithEvents cboxport As ComboBox
    Friend WithEvents TableLayoutPanel18 As TableLayoutPanel
    Friend WithEvents PictureBox27 As PictureBox
    Friend WithEvents PictureBox26 As PictureBox
    Friend WithEvents PictureBox34 As PictureBox
    Friend WithEvents PictureBox33 As PictureBox
    Friend WithEvents PictureBox32 As PictureBox
    Friend WithEvents PictureBox31 As PictureBox
    Friend WithEvents PictureBox30 As PictureBox
    Friend WithEvents PictureBox29 As PictureBox
    Friend WithEvents PictureBox28 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents chcboxDatayiKaydet As CheckBox
    Friend WithEvents chcboxDatayiKontrolEt As CheckBox
    Friend WithEvents chcboxAEkseniniSifirla As CheckBox
    Friend WithEvents Label29 As Label
End Class
