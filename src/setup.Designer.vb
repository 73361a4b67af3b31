Partial Class setup
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setup))
    Me.TabMain = New System.Windows.Forms.TabControl()
    Me.TabPage1 = New System.Windows.Forms.TabPage()
    Me.txtotrose = New System.Windows.Forms.TextBox()
    Me.txttelefonoe = New System.Windows.Forms.TextBox()
    Me.txtdireccione = New System.Windows.Forms.TextBox()
    Me.lblbasever = New System.Windows.Forms.Label()
    Me.Label71 = New System.Windows.Forms.Label()
    Me.Label72 = New System.Windows.Forms.Label()
    Me.Label69 = New System.Windows.Forms.Label()
    Me.Label67 = New System.Windows.Forms.Label()
    Me.Label66 = New System.Windows.Forms.Label()
    Me.Label125 = New System.Windows.Forms.Label()
    Me.Label64 = New System.Windows.Forms.Label()
    Me.pboxlogo = New System.Windows.Forms.PictureBox()
    Me.txtmensaje1 = New System.Windows.Forms.TextBox()
    Me.Label118 = New System.Windows.Forms.Label()
    Me.PictureBox2 = New System.Windows.Forms.PictureBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.txtrifempresa = New System.Windows.Forms.TextBox()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.txtnameenpresa = New System.Windows.Forms.TextBox()
    Me.Label31 = New System.Windows.Forms.Label()
    Me.lb2 = New System.Windows.Forms.Label()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.TabPage9 = New System.Windows.Forms.TabPage()
    Me.lblmode = New System.Windows.Forms.Label()
    Me.lblwayinforma = New System.Windows.Forms.Label()
    Me.chkpreciossiniva = New System.Windows.Forms.CheckBox()
    Me.chkempty1 = New System.Windows.Forms.CheckBox()
    Me.chkimprimealfinal = New System.Windows.Forms.CheckBox()
    Me.chkexigevende = New System.Windows.Forms.CheckBox()
    Me.Label37 = New System.Windows.Forms.Label()
    Me.cmbmodalidad = New System.Windows.Forms.ComboBox()
    Me.Label38 = New System.Windows.Forms.Label()
    Me.Label39 = New System.Windows.Forms.Label()
    Me.TabPage2 = New System.Windows.Forms.TabPage()
    Me.Label34 = New System.Windows.Forms.Label()
    Me.lb3 = New System.Windows.Forms.Label()
    Me.Label18 = New System.Windows.Forms.Label()
    Me.g8 = New System.Windows.Forms.GroupBox()
    Me.Button3 = New System.Windows.Forms.Button()
    Me.Button4 = New System.Windows.Forms.Button()
    Me.Label17 = New System.Windows.Forms.Label()
    Me.NucopiasInf = New System.Windows.Forms.NumericUpDown()
    Me.Label15 = New System.Windows.Forms.Label()
    Me.cmbinforme = New System.Windows.Forms.ComboBox()
    Me.G7 = New System.Windows.Forms.GroupBox()
    Me.Button2 = New System.Windows.Forms.Button()
    Me.Button1 = New System.Windows.Forms.Button()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.nucopiaRec = New System.Windows.Forms.NumericUpDown()
    Me.Label35 = New System.Windows.Forms.Label()
    Me.cmbrecibos = New System.Windows.Forms.ComboBox()
    Me.TabPage3 = New System.Windows.Forms.TabPage()
    Me.tb1 = New System.Windows.Forms.TableLayoutPanel()
    Me.lb4 = New System.Windows.Forms.Label()
    Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
    Me.CheckBox6 = New System.Windows.Forms.CheckBox()
    Me.t5 = New System.Windows.Forms.TextBox()
    Me.t4 = New System.Windows.Forms.TextBox()
    Me.t3 = New System.Windows.Forms.TextBox()
    Me.t2 = New System.Windows.Forms.TextBox()
    Me.CheckBox5 = New System.Windows.Forms.CheckBox()
    Me.CheckBox4 = New System.Windows.Forms.CheckBox()
    Me.CheckBox3 = New System.Windows.Forms.CheckBox()
    Me.CheckBox1 = New System.Windows.Forms.CheckBox()
    Me.t1 = New System.Windows.Forms.TextBox()
    Me.CheckBox2 = New System.Windows.Forms.CheckBox()
    Me.t6 = New System.Windows.Forms.TextBox()
    Me.t7 = New System.Windows.Forms.TextBox()
    Me.t8 = New System.Windows.Forms.TextBox()
    Me.t9 = New System.Windows.Forms.TextBox()
    Me.t10 = New System.Windows.Forms.TextBox()
    Me.t11 = New System.Windows.Forms.TextBox()
    Me.t12 = New System.Windows.Forms.TextBox()
    Me.t13 = New System.Windows.Forms.TextBox()
    Me.t14 = New System.Windows.Forms.TextBox()
    Me.t15 = New System.Windows.Forms.TextBox()
    Me.t16 = New System.Windows.Forms.TextBox()
    Me.t17 = New System.Windows.Forms.TextBox()
    Me.t18 = New System.Windows.Forms.TextBox()
    Me.t19 = New System.Windows.Forms.TextBox()
    Me.t20 = New System.Windows.Forms.TextBox()
    Me.t21 = New System.Windows.Forms.TextBox()
    Me.t22 = New System.Windows.Forms.TextBox()
    Me.t23 = New System.Windows.Forms.TextBox()
    Me.t24 = New System.Windows.Forms.TextBox()
    Me.t25 = New System.Windows.Forms.TextBox()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.Label32 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.btnplan = New System.Windows.Forms.Button()
    Me.TabPage4 = New System.Windows.Forms.TabPage()
    Me.Label36 = New System.Windows.Forms.Label()
    Me.lb5 = New System.Windows.Forms.Label()
    Me.txtlinea7 = New System.Windows.Forms.TextBox()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.txtlinea6 = New System.Windows.Forms.TextBox()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.txtlinea5 = New System.Windows.Forms.TextBox()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.txtlinea4 = New System.Windows.Forms.TextBox()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.txtlinea3 = New System.Windows.Forms.TextBox()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.txtlinea2 = New System.Windows.Forms.TextBox()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.txtlinea1 = New System.Windows.Forms.TextBox()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.TabPage5 = New System.Windows.Forms.TabPage()
    Me.lblidcountry = New System.Windows.Forms.Label()
    Me.lb6 = New System.Windows.Forms.Label()
    Me.cmbmoneda = New System.Windows.Forms.ComboBox()
    Me.Label49 = New System.Windows.Forms.Label()
    Me.Label98 = New System.Windows.Forms.Label()
    Me.cmbmonedasimbolo = New System.Windows.Forms.ComboBox()
    Me.cmbrif = New System.Windows.Forms.ComboBox()
    Me.Label99 = New System.Windows.Forms.Label()
    Me.Label43 = New System.Windows.Forms.Label()
    Me.cmbcountry = New System.Windows.Forms.ComboBox()
    Me.TabPage7 = New System.Windows.Forms.TabPage()
    Me.Label21 = New System.Windows.Forms.Label()
    Me.Label20 = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.lb8 = New System.Windows.Forms.Label()
    Me.chkorden1 = New System.Windows.Forms.CheckBox()
    Me.txtprefijo = New System.Windows.Forms.TextBox()
    Me.Label28 = New System.Windows.Forms.Label()
    Me.tx3 = New System.Windows.Forms.TextBox()
    Me.Label27 = New System.Windows.Forms.Label()
    Me.tx2 = New System.Windows.Forms.TextBox()
    Me.Label26 = New System.Windows.Forms.Label()
    Me.tx1 = New System.Windows.Forms.TextBox()
    Me.Label25 = New System.Windows.Forms.Label()
    Me.txtall = New System.Windows.Forms.TextBox()
    Me.Label24 = New System.Windows.Forms.Label()
    Me.Label23 = New System.Windows.Forms.Label()
    Me.txtseriea = New System.Windows.Forms.TextBox()
    Me.Label22 = New System.Windows.Forms.Label()
    Me.chkserial = New System.Windows.Forms.CheckBox()
    Me.TabPage6 = New System.Windows.Forms.TabPage()
    Me.lb7 = New System.Windows.Forms.Label()
    Me.Label30 = New System.Windows.Forms.Label()
    Me.txtfrom = New System.Windows.Forms.Label()
    Me.txtrecip = New System.Windows.Forms.TextBox()
    Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
    Me.Label74 = New System.Windows.Forms.Label()
    Me.Label77 = New System.Windows.Forms.Label()
    Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
    Me.Label76 = New System.Windows.Forms.Label()
    Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    Me.chkssl = New System.Windows.Forms.CheckBox()
    Me.txtstmp = New System.Windows.Forms.TextBox()
    Me.Label82 = New System.Windows.Forms.Label()
    Me.txthostpassword = New System.Windows.Forms.TextBox()
    Me.Label81 = New System.Windows.Forms.Label()
    Me.txthostuser = New System.Windows.Forms.TextBox()
    Me.Label80 = New System.Windows.Forms.Label()
    Me.txtmailport = New System.Windows.Forms.TextBox()
    Me.Label79 = New System.Windows.Forms.Label()
    Me.Label78 = New System.Windows.Forms.Label()
    Me.TabPage8 = New System.Windows.Forms.TabPage()
    Me.lb1 = New System.Windows.Forms.Label()
    Me.Label115 = New System.Windows.Forms.Label()
    Me.chkvalidar1 = New System.Windows.Forms.CheckBox()
    Me.TabPage24 = New System.Windows.Forms.TabPage()
    Me.PnlPartners = New System.Windows.Forms.Panel()
    Me.GroupBox13 = New System.Windows.Forms.GroupBox()
    Me.btnAtrasar10 = New System.Windows.Forms.Button()
    Me.btnKillAct = New System.Windows.Forms.Button()
    Me.btnImplemenCtrlCobro = New System.Windows.Forms.Button()
    Me.btnAtrasar1 = New System.Windows.Forms.Button()
    Me.BtnResetKets = New System.Windows.Forms.Button()
    Me.Label160 = New System.Windows.Forms.Label()
    Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
    Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.opl1 = New System.Windows.Forms.OpenFileDialog()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
    Me.tlmodif = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
    Me.TlSoporte = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
    Me.tlsave = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
    Me.tlexit = New System.Windows.Forms.ToolStripButton()
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
    Me.TabMain.SuspendLayout()
    Me.TabPage1.SuspendLayout()
    CType(Me.pboxlogo, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabPage9.SuspendLayout()
    Me.TabPage2.SuspendLayout()
    Me.g8.SuspendLayout()
    CType(Me.NucopiasInf, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.G7.SuspendLayout()
    CType(Me.nucopiaRec, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabPage3.SuspendLayout()
    Me.tb1.SuspendLayout()
    Me.TableLayoutPanel2.SuspendLayout()
    Me.Panel2.SuspendLayout()
    Me.TabPage4.SuspendLayout()
    Me.TabPage5.SuspendLayout()
    Me.TabPage7.SuspendLayout()
    Me.TabPage6.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    Me.TabPage8.SuspendLayout()
    Me.TabPage24.SuspendLayout()
    Me.PnlPartners.SuspendLayout()
    Me.GroupBox13.SuspendLayout()
    Me.StatusStrip1.SuspendLayout()
    Me.ToolStrip1.SuspendLayout()
    Me.TableLayoutPanel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'TabMain
    '
    Me.TabMain.Controls.Add(Me.TabPage1)
    Me.TabMain.Controls.Add(Me.TabPage9)
    Me.TabMain.Controls.Add(Me.TabPage2)
    Me.TabMain.Controls.Add(Me.TabPage3)
    Me.TabMain.Controls.Add(Me.TabPage4)
    Me.TabMain.Controls.Add(Me.TabPage5)
    Me.TabMain.Controls.Add(Me.TabPage7)
    Me.TabMain.Controls.Add(Me.TabPage6)
    Me.TabMain.Controls.Add(Me.TabPage8)
    Me.TabMain.Controls.Add(Me.TabPage24)
    Me.TabMain.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabMain.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TabMain.Location = New System.Drawing.Point(3, 42)
    Me.TabMain.Name = "TabMain"
    Me.TabMain.SelectedIndex = 0
    Me.TabMain.Size = New System.Drawing.Size(799, 426)
    Me.TabMain.TabIndex = 50
    '
    'TabPage1
    '
    Me.TabPage1.Controls.Add(Me.txtotrose)
    Me.TabPage1.Controls.Add(Me.txttelefonoe)
    Me.TabPage1.Controls.Add(Me.txtdireccione)
    Me.TabPage1.Controls.Add(Me.lblbasever)
    Me.TabPage1.Controls.Add(Me.Label71)
    Me.TabPage1.Controls.Add(Me.Label72)
    Me.TabPage1.Controls.Add(Me.Label69)
    Me.TabPage1.Controls.Add(Me.Label67)
    Me.TabPage1.Controls.Add(Me.Label66)
    Me.TabPage1.Controls.Add(Me.Label125)
    Me.TabPage1.Controls.Add(Me.Label64)
    Me.TabPage1.Controls.Add(Me.pboxlogo)
    Me.TabPage1.Controls.Add(Me.txtmensaje1)
    Me.TabPage1.Controls.Add(Me.Label118)
    Me.TabPage1.Controls.Add(Me.PictureBox2)
    Me.TabPage1.Controls.Add(Me.Label1)
    Me.TabPage1.Controls.Add(Me.Label4)
    Me.TabPage1.Controls.Add(Me.Label3)
    Me.TabPage1.Controls.Add(Me.txtrifempresa)
    Me.TabPage1.Controls.Add(Me.Label2)
    Me.TabPage1.Controls.Add(Me.txtnameenpresa)
    Me.TabPage1.Controls.Add(Me.Label31)
    Me.TabPage1.Controls.Add(Me.lb2)
    Me.TabPage1.Controls.Add(Me.Label14)
    Me.TabPage1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TabPage1.Location = New System.Drawing.Point(4, 26)
    Me.TabPage1.Name = "TabPage1"
    Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage1.Size = New System.Drawing.Size(791, 396)
    Me.TabPage1.TabIndex = 0
    Me.TabPage1.Text = "General"
    Me.TabPage1.UseVisualStyleBackColor = True
    '
    'txtotrose
    '
    Me.txtotrose.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtotrose.Location = New System.Drawing.Point(177, 133)
    Me.txtotrose.MaxLength = 200
    Me.txtotrose.Name = "txtotrose"
    Me.txtotrose.ReadOnly = True
    Me.txtotrose.Size = New System.Drawing.Size(398, 25)
    Me.txtotrose.TabIndex = 376
    '
    'txttelefonoe
    '
    Me.txttelefonoe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txttelefonoe.Location = New System.Drawing.Point(177, 107)
    Me.txttelefonoe.MaxLength = 200
    Me.txttelefonoe.Name = "txttelefonoe"
    Me.txttelefonoe.ReadOnly = True
    Me.txttelefonoe.Size = New System.Drawing.Size(398, 25)
    Me.txttelefonoe.TabIndex = 375
    '
    'txtdireccione
    '
    Me.txtdireccione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtdireccione.Location = New System.Drawing.Point(177, 81)
    Me.txtdireccione.MaxLength = 200
    Me.txtdireccione.Name = "txtdireccione"
    Me.txtdireccione.ReadOnly = True
    Me.txtdireccione.Size = New System.Drawing.Size(398, 25)
    Me.txtdireccione.TabIndex = 374
    '
    'lblbasever
    '
    Me.lblbasever.AutoSize = True
    Me.lblbasever.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblbasever.Location = New System.Drawing.Point(447, 311)
    Me.lblbasever.Name = "lblbasever"
    Me.lblbasever.Size = New System.Drawing.Size(21, 13)
    Me.lblbasever.TabIndex = 373
    Me.lblbasever.Text = "01"
    '
    'Label71
    '
    Me.Label71.AutoSize = True
    Me.Label71.Location = New System.Drawing.Point(387, 307)
    Me.Label71.Name = "Label71"
    Me.Label71.Size = New System.Drawing.Size(54, 17)
    Me.Label71.TabIndex = 372
    Me.Label71.Text = "Versión:"
    '
    'Label72
    '
    Me.Label72.AutoSize = True
    Me.Label72.ForeColor = System.Drawing.Color.Gray
    Me.Label72.Location = New System.Drawing.Point(387, 290)
    Me.Label72.Name = "Label72"
    Me.Label72.Size = New System.Drawing.Size(184, 17)
    Me.Label72.TabIndex = 371
    Me.Label72.Text = "Información de Base de Datos"
    '
    'Label69
    '
    Me.Label69.AutoSize = True
    Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label69.Location = New System.Drawing.Point(234, 311)
    Me.Label69.Name = "Label69"
    Me.Label69.Size = New System.Drawing.Size(21, 13)
    Me.Label69.TabIndex = 370
    Me.Label69.Text = "01"
    '
    'Label67
    '
    Me.Label67.AutoSize = True
    Me.Label67.Location = New System.Drawing.Point(174, 307)
    Me.Label67.Name = "Label67"
    Me.Label67.Size = New System.Drawing.Size(54, 17)
    Me.Label67.TabIndex = 369
    Me.Label67.Text = "Versión:"
    '
    'Label66
    '
    Me.Label66.AutoSize = True
    Me.Label66.ForeColor = System.Drawing.Color.Gray
    Me.Label66.Location = New System.Drawing.Point(174, 290)
    Me.Label66.Name = "Label66"
    Me.Label66.Size = New System.Drawing.Size(162, 17)
    Me.Label66.TabIndex = 368
    Me.Label66.Text = "Información del programa"
    '
    'Label125
    '
    Me.Label125.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label125.ForeColor = System.Drawing.Color.DimGray
    Me.Label125.Location = New System.Drawing.Point(596, 170)
    Me.Label125.Name = "Label125"
    Me.Label125.Size = New System.Drawing.Size(126, 32)
    Me.Label125.TabIndex = 367
    Me.Label125.Text = "Pulse sobre la imagen para Cambiar"
    '
    'Label64
    '
    Me.Label64.AutoSize = True
    Me.Label64.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Label64.Location = New System.Drawing.Point(593, 32)
    Me.Label64.Name = "Label64"
    Me.Label64.Size = New System.Drawing.Size(129, 17)
    Me.Label64.TabIndex = 366
    Me.Label64.Text = "Logo de la empresa"
    '
    'pboxlogo
    '
    Me.pboxlogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.pboxlogo.Cursor = System.Windows.Forms.Cursors.Hand
    Me.pboxlogo.Enabled = False
    Me.pboxlogo.Location = New System.Drawing.Point(596, 54)
    Me.pboxlogo.Name = "pboxlogo"
    Me.pboxlogo.Size = New System.Drawing.Size(126, 112)
    Me.pboxlogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pboxlogo.TabIndex = 365
    Me.pboxlogo.TabStop = False
    '
    'txtmensaje1
    '
    Me.txtmensaje1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtmensaje1.Location = New System.Drawing.Point(177, 216)
    Me.txtmensaje1.MaxLength = 200
    Me.txtmensaje1.Name = "txtmensaje1"
    Me.txtmensaje1.ReadOnly = True
    Me.txtmensaje1.Size = New System.Drawing.Size(523, 25)
    Me.txtmensaje1.TabIndex = 363
    '
    'Label118
    '
    Me.Label118.AutoSize = True
    Me.Label118.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label118.ForeColor = System.Drawing.Color.Gray
    Me.Label118.Location = New System.Drawing.Point(174, 196)
    Me.Label118.Name = "Label118"
    Me.Label118.Size = New System.Drawing.Size(236, 17)
    Me.Label118.TabIndex = 362
    Me.Label118.Text = "Mensajes y Leyendas en documentos"
    '
    'PictureBox2
    '
    Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
    Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.PictureBox2.Location = New System.Drawing.Point(17, 256)
    Me.PictureBox2.Name = "PictureBox2"
    Me.PictureBox2.Size = New System.Drawing.Size(130, 101)
    Me.PictureBox2.TabIndex = 361
    Me.PictureBox2.TabStop = False
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(38, 136)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(133, 17)
    Me.Label1.TabIndex = 359
    Me.Label1.Text = "Información adicional"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.Location = New System.Drawing.Point(112, 111)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(58, 17)
    Me.Label4.TabIndex = 357
    Me.Label4.Text = "Teléfono"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.Location = New System.Drawing.Point(109, 84)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(62, 17)
    Me.Label3.TabIndex = 355
    Me.Label3.Text = "Dirección"
    '
    'txtrifempresa
    '
    Me.txtrifempresa.BackColor = System.Drawing.SystemColors.Control
    Me.txtrifempresa.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtrifempresa.Location = New System.Drawing.Point(177, 55)
    Me.txtrifempresa.MaxLength = 22
    Me.txtrifempresa.Name = "txtrifempresa"
    Me.txtrifempresa.ReadOnly = True
    Me.txtrifempresa.Size = New System.Drawing.Size(398, 25)
    Me.txtrifempresa.TabIndex = 354
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(10, 58)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(161, 17)
    Me.Label2.TabIndex = 353
    Me.Label2.Text = "Registro Fiscal (RIF/RUT/..)"
    '
    'txtnameenpresa
    '
    Me.txtnameenpresa.BackColor = System.Drawing.SystemColors.Control
    Me.txtnameenpresa.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtnameenpresa.Location = New System.Drawing.Point(177, 29)
    Me.txtnameenpresa.MaxLength = 200
    Me.txtnameenpresa.Name = "txtnameenpresa"
    Me.txtnameenpresa.ReadOnly = True
    Me.txtnameenpresa.Size = New System.Drawing.Size(398, 25)
    Me.txtnameenpresa.TabIndex = 352
    '
    'Label31
    '
    Me.Label31.AutoSize = True
    Me.Label31.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label31.Location = New System.Drawing.Point(26, 32)
    Me.Label31.Name = "Label31"
    Me.Label31.Size = New System.Drawing.Size(145, 17)
    Me.Label31.TabIndex = 351
    Me.Label31.Text = "Nombre de la Empresa"
    '
    'lb2
    '
    Me.lb2.BackColor = System.Drawing.Color.DarkOliveGreen
    Me.lb2.Dock = System.Windows.Forms.DockStyle.Top
    Me.lb2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lb2.ForeColor = System.Drawing.Color.White
    Me.lb2.Location = New System.Drawing.Point(3, 3)
    Me.lb2.Name = "lb2"
    Me.lb2.Size = New System.Drawing.Size(785, 22)
    Me.lb2.TabIndex = 338
    Me.lb2.Text = "Datos de la Empresa"
    '
    'Label14
    '
    Me.Label14.AutoSize = True
    Me.Label14.Location = New System.Drawing.Point(14, 219)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(157, 17)
    Me.Label14.TabIndex = 334
    Me.Label14.Text = "Mensaje al Pie de Página."
    '
    'TabPage9
    '
    Me.TabPage9.Controls.Add(Me.lblmode)
    Me.TabPage9.Controls.Add(Me.lblwayinforma)
    Me.TabPage9.Controls.Add(Me.chkpreciossiniva)
    Me.TabPage9.Controls.Add(Me.chkempty1)
    Me.TabPage9.Controls.Add(Me.chkimprimealfinal)
    Me.TabPage9.Controls.Add(Me.chkexigevende)
    Me.TabPage9.Controls.Add(Me.Label37)
    Me.TabPage9.Controls.Add(Me.cmbmodalidad)
    Me.TabPage9.Controls.Add(Me.Label38)
    Me.TabPage9.Controls.Add(Me.Label39)
    Me.TabPage9.Location = New System.Drawing.Point(4, 26)
    Me.TabPage9.Name = "TabPage9"
    Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage9.Size = New System.Drawing.Size(791, 396)
    Me.TabPage9.TabIndex = 8
    Me.TabPage9.Text = "Basicos"
    Me.TabPage9.UseVisualStyleBackColor = True
    '
    'lblmode
    '
    Me.lblmode.AutoSize = True
    Me.lblmode.ForeColor = System.Drawing.SystemColors.ActiveCaption
    Me.lblmode.Location = New System.Drawing.Point(390, 136)
    Me.lblmode.Name = "lblmode"
    Me.lblmode.Size = New System.Drawing.Size(15, 17)
    Me.lblmode.TabIndex = 348
    Me.lblmode.Text = "0"
    Me.lblmode.Visible = False
    '
    'lblwayinforma
    '
    Me.lblwayinforma.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblwayinforma.ForeColor = System.Drawing.Color.Black
    Me.lblwayinforma.Location = New System.Drawing.Point(15, 180)
    Me.lblwayinforma.Name = "lblwayinforma"
    Me.lblwayinforma.Size = New System.Drawing.Size(382, 72)
    Me.lblwayinforma.TabIndex = 347
    Me.lblwayinforma.Text = "El software de Servicio puede trabajar en varias modalidades, escoja la modalidad " &
    "que se ajuste a sus necesidades de empresa."
    '
    'chkpreciossiniva
    '
    Me.chkpreciossiniva.AutoSize = True
    Me.chkpreciossiniva.Enabled = False
    Me.chkpreciossiniva.Location = New System.Drawing.Point(695, 76)
    Me.chkpreciossiniva.Name = "chkpreciossiniva"
    Me.chkpreciossiniva.Size = New System.Drawing.Size(31, 21)
    Me.chkpreciossiniva.TabIndex = 346
    Me.chkpreciossiniva.Text = " "
    Me.chkpreciossiniva.UseVisualStyleBackColor = True
    Me.chkpreciossiniva.Visible = False
    '
    'chkempty1
    '
    Me.chkempty1.AutoSize = True
    Me.chkempty1.Enabled = False
    Me.chkempty1.Location = New System.Drawing.Point(695, 46)
    Me.chkempty1.Name = "chkempty1"
    Me.chkempty1.Size = New System.Drawing.Size(31, 21)
    Me.chkempty1.TabIndex = 345
    Me.chkempty1.Text = " "
    Me.chkempty1.UseVisualStyleBackColor = True
    Me.chkempty1.Visible = False
    '
    'chkimprimealfinal
    '
    Me.chkimprimealfinal.AutoSize = True
    Me.chkimprimealfinal.Enabled = False
    Me.chkimprimealfinal.Location = New System.Drawing.Point(695, 109)
    Me.chkimprimealfinal.Name = "chkimprimealfinal"
    Me.chkimprimealfinal.Size = New System.Drawing.Size(31, 21)
    Me.chkimprimealfinal.TabIndex = 344
    Me.chkimprimealfinal.Text = " "
    Me.chkimprimealfinal.UseVisualStyleBackColor = True
    Me.chkimprimealfinal.Visible = False
    '
    'chkexigevende
    '
    Me.chkexigevende.AutoSize = True
    Me.chkexigevende.Enabled = False
    Me.chkexigevende.Location = New System.Drawing.Point(695, 144)
    Me.chkexigevende.Name = "chkexigevende"
    Me.chkexigevende.Size = New System.Drawing.Size(31, 21)
    Me.chkexigevende.TabIndex = 343
    Me.chkexigevende.Text = " "
    Me.chkexigevende.UseVisualStyleBackColor = True
    Me.chkexigevende.Visible = False
    '
    'Label37
    '
    Me.Label37.AutoSize = True
    Me.Label37.ForeColor = System.Drawing.SystemColors.ActiveCaption
    Me.Label37.Location = New System.Drawing.Point(15, 110)
    Me.Label37.Name = "Label37"
    Me.Label37.Size = New System.Drawing.Size(223, 17)
    Me.Label37.TabIndex = 342
    Me.Label37.Text = "Seleccionar la Modalidad de Trabajo"
    '
    'cmbmodalidad
    '
    Me.cmbmodalidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbmodalidad.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmbmodalidad.FormattingEnabled = True
    Me.cmbmodalidad.Location = New System.Drawing.Point(19, 130)
    Me.cmbmodalidad.Name = "cmbmodalidad"
    Me.cmbmodalidad.Size = New System.Drawing.Size(365, 29)
    Me.cmbmodalidad.TabIndex = 341
    '
    'Label38
    '
    Me.Label38.ForeColor = System.Drawing.Color.Gray
    Me.Label38.Location = New System.Drawing.Point(15, 41)
    Me.Label38.Name = "Label38"
    Me.Label38.Size = New System.Drawing.Size(382, 56)
    Me.Label38.TabIndex = 340
    Me.Label38.Text = "El software de Servicio puede trabajar en varias modalidades, escoja la modalidad " &
    "que se ajuste a sus necesidades de empresa."
    '
    'Label39
    '
    Me.Label39.BackColor = System.Drawing.Color.DarkOliveGreen
    Me.Label39.Dock = System.Windows.Forms.DockStyle.Top
    Me.Label39.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label39.ForeColor = System.Drawing.Color.White
    Me.Label39.Location = New System.Drawing.Point(3, 3)
    Me.Label39.Name = "Label39"
    Me.Label39.Size = New System.Drawing.Size(785, 22)
    Me.Label39.TabIndex = 339
    Me.Label39.Text = "Funcionamiento y Estructura"
    '
    'TabPage2
    '
    Me.TabPage2.Controls.Add(Me.Label34)
    Me.TabPage2.Controls.Add(Me.lb3)
    Me.TabPage2.Controls.Add(Me.Label18)
    Me.TabPage2.Controls.Add(Me.g8)
    Me.TabPage2.Controls.Add(Me.G7)
    Me.TabPage2.Location = New System.Drawing.Point(4, 26)
    Me.TabPage2.Name = "TabPage2"
    Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage2.Size = New System.Drawing.Size(791, 396)
    Me.TabPage2.TabIndex = 1
    Me.TabPage2.Text = "Impresiones"
    Me.TabPage2.UseVisualStyleBackColor = True
    '
    'Label34
    '
    Me.Label34.ForeColor = System.Drawing.Color.Gray
    Me.Label34.Location = New System.Drawing.Point(4, 259)
    Me.Label34.Name = "Label34"
    Me.Label34.Size = New System.Drawing.Size(441, 60)
    Me.Label34.TabIndex = 340
    Me.Label34.Text = "Aqui Predefinimos los Tipos de Recibos de Ingreso, y los Informes tecnicos de ent" &
    "rega de los Equipos a Reparar."
    '
    'lb3
    '
    Me.lb3.BackColor = System.Drawing.Color.DarkOliveGreen
    Me.lb3.Dock = System.Windows.Forms.DockStyle.Top
    Me.lb3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lb3.ForeColor = System.Drawing.Color.White
    Me.lb3.Location = New System.Drawing.Point(3, 3)
    Me.lb3.Name = "lb3"
    Me.lb3.Size = New System.Drawing.Size(785, 22)
    Me.lb3.TabIndex = 339
    Me.lb3.Text = "Impresiones de Ordenes e Informes"
    '
    'Label18
    '
    Me.Label18.AutoSize = True
    Me.Label18.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label18.ForeColor = System.Drawing.Color.Red
    Me.Label18.Location = New System.Drawing.Point(6, 332)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(494, 20)
    Me.Label18.TabIndex = 312
    Me.Label18.Text = "¡Los Cambios Realizados en esta pestaña afectan solo a este equipo!!!"
    '
    'g8
    '
    Me.g8.Controls.Add(Me.Button3)
    Me.g8.Controls.Add(Me.Button4)
    Me.g8.Controls.Add(Me.Label17)
    Me.g8.Controls.Add(Me.NucopiasInf)
    Me.g8.Controls.Add(Me.Label15)
    Me.g8.Controls.Add(Me.cmbinforme)
    Me.g8.Enabled = False
    Me.g8.Location = New System.Drawing.Point(7, 149)
    Me.g8.Name = "g8"
    Me.g8.Size = New System.Drawing.Size(438, 107)
    Me.g8.TabIndex = 311
    Me.g8.TabStop = False
    Me.g8.Text = "Modelo de Informe Técnico"
    '
    'Button3
    '
    Me.Button3.Image = My.Resources.Resources.printer
    Me.Button3.Location = New System.Drawing.Point(387, 35)
    Me.Button3.Name = "Button3"
    Me.Button3.Size = New System.Drawing.Size(39, 37)
    Me.Button3.TabIndex = 32
    Me.ToolTip1.SetToolTip(Me.Button3, "Imprimir Prueba")
    Me.Button3.UseVisualStyleBackColor = True
    '
    'Button4
    '
    Me.Button4.Image = My.Resources.Resources.feed_magnify
    Me.Button4.Location = New System.Drawing.Point(342, 35)
    Me.Button4.Name = "Button4"
    Me.Button4.Size = New System.Drawing.Size(39, 37)
    Me.Button4.TabIndex = 31
    Me.ToolTip1.SetToolTip(Me.Button4, "Vista Previa")
    Me.Button4.UseVisualStyleBackColor = True
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.Enabled = False
    Me.Label17.Location = New System.Drawing.Point(67, 71)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(235, 17)
    Me.Label17.TabIndex = 30
    Me.Label17.Text = "Copias adicionales del Informe Técnico"
    '
    'NucopiasInf
    '
    Me.NucopiasInf.Location = New System.Drawing.Point(10, 69)
    Me.NucopiasInf.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
    Me.NucopiasInf.Name = "NucopiasInf"
    Me.NucopiasInf.Size = New System.Drawing.Size(51, 25)
    Me.NucopiasInf.TabIndex = 29
    '
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveCaption
    Me.Label15.Location = New System.Drawing.Point(6, 22)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(74, 17)
    Me.Label15.TabIndex = 3
    Me.Label15.Text = "Seleccionar"
    '
    'cmbinforme
    '
    Me.cmbinforme.FormattingEnabled = True
    Me.cmbinforme.Location = New System.Drawing.Point(10, 42)
    Me.cmbinforme.Name = "cmbinforme"
    Me.cmbinforme.Size = New System.Drawing.Size(326, 25)
    Me.cmbinforme.TabIndex = 1
    '
    'G7
    '
    Me.G7.Controls.Add(Me.Button2)
    Me.G7.Controls.Add(Me.Button1)
    Me.G7.Controls.Add(Me.Label16)
    Me.G7.Controls.Add(Me.nucopiaRec)
    Me.G7.Controls.Add(Me.Label35)
    Me.G7.Controls.Add(Me.cmbrecibos)
    Me.G7.Enabled = False
    Me.G7.Location = New System.Drawing.Point(7, 37)
    Me.G7.Name = "G7"
    Me.G7.Size = New System.Drawing.Size(438, 106)
    Me.G7.TabIndex = 310
    Me.G7.TabStop = False
    Me.G7.Text = "Modelo de Orden de Ingreso"
    '
    'Button2
    '
    Me.Button2.Image = My.Resources.Resources.printer
    Me.Button2.Location = New System.Drawing.Point(387, 35)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(39, 37)
    Me.Button2.TabIndex = 30
    Me.ToolTip1.SetToolTip(Me.Button2, "Imprimir Prueba")
    Me.Button2.UseVisualStyleBackColor = True
    '
    'Button1
    '
    Me.Button1.Image = My.Resources.Resources.feed_magnify
    Me.Button1.Location = New System.Drawing.Point(342, 35)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(39, 37)
    Me.Button1.TabIndex = 29
    Me.ToolTip1.SetToolTip(Me.Button1, "Vista Previa")
    Me.Button1.UseVisualStyleBackColor = True
    '
    'Label16
    '
    Me.Label16.AutoSize = True
    Me.Label16.Enabled = False
    Me.Label16.Location = New System.Drawing.Point(67, 71)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(250, 17)
    Me.Label16.TabIndex = 28
    Me.Label16.Text = "Copias adicionales del Recibo de Ingreso"
    '
    'nucopiaRec
    '
    Me.nucopiaRec.Location = New System.Drawing.Point(10, 69)
    Me.nucopiaRec.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
    Me.nucopiaRec.Name = "nucopiaRec"
    Me.nucopiaRec.Size = New System.Drawing.Size(51, 25)
    Me.nucopiaRec.TabIndex = 27
    '
    'Label35
    '
    Me.Label35.AutoSize = True
    Me.Label35.ForeColor = System.Drawing.SystemColors.ActiveCaption
    Me.Label35.Location = New System.Drawing.Point(6, 22)
    Me.Label35.Name = "Label35"
    Me.Label35.Size = New System.Drawing.Size(74, 17)
    Me.Label35.TabIndex = 3
    Me.Label35.Text = "Seleccionar"
    '
    'cmbrecibos
    '
    Me.cmbrecibos.FormattingEnabled = True
    Me.cmbrecibos.Location = New System.Drawing.Point(10, 42)
    Me.cmbrecibos.Name = "cmbrecibos"
    Me.cmbrecibos.Size = New System.Drawing.Size(326, 25)
    Me.cmbrecibos.TabIndex = 1
    '
    'TabPage3
    '
    Me.TabPage3.Controls.Add(Me.tb1)
    Me.TabPage3.Location = New System.Drawing.Point(4, 26)
    Me.TabPage3.Name = "TabPage3"
    Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage3.Size = New System.Drawing.Size(791, 396)
    Me.TabPage3.TabIndex = 2
    Me.TabPage3.Text = "Plantilla de Ordenes"
    Me.TabPage3.UseVisualStyleBackColor = True
    '
    'tb1
    '
    Me.tb1.ColumnCount = 1
    Me.tb1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.tb1.Controls.Add(Me.lb4, 0, 0)
    Me.tb1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
    Me.tb1.Controls.Add(Me.Panel2, 0, 2)
    Me.tb1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.tb1.Enabled = False
    Me.tb1.Location = New System.Drawing.Point(3, 3)
    Me.tb1.Name = "tb1"
    Me.tb1.RowCount = 3
    Me.tb1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.33058!))
    Me.tb1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 89.66942!))
    Me.tb1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
    Me.tb1.Size = New System.Drawing.Size(785, 390)
    Me.tb1.TabIndex = 10
    '
    'lb4
    '
    Me.lb4.BackColor = System.Drawing.Color.DarkOliveGreen
    Me.lb4.Dock = System.Windows.Forms.DockStyle.Top
    Me.lb4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lb4.ForeColor = System.Drawing.Color.White
    Me.lb4.Location = New System.Drawing.Point(3, 0)
    Me.lb4.Name = "lb4"
    Me.lb4.Size = New System.Drawing.Size(779, 22)
    Me.lb4.TabIndex = 339
    Me.lb4.Text = "Configuración de Parametros en la Orden de Recepción"
    '
    'TableLayoutPanel2
    '
    Me.TableLayoutPanel2.ColumnCount = 5
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
    Me.TableLayoutPanel2.Controls.Add(Me.CheckBox6, 0, 5)
    Me.TableLayoutPanel2.Controls.Add(Me.t5, 4, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.t4, 3, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.t3, 2, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.t2, 1, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.CheckBox5, 4, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.CheckBox4, 3, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.CheckBox3, 2, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.CheckBox1, 1, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.t1, 0, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.CheckBox2, 0, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.t6, 0, 2)
    Me.TableLayoutPanel2.Controls.Add(Me.t7, 1, 2)
    Me.TableLayoutPanel2.Controls.Add(Me.t8, 2, 2)
    Me.TableLayoutPanel2.Controls.Add(Me.t9, 3, 2)
    Me.TableLayoutPanel2.Controls.Add(Me.t10, 4, 2)
    Me.TableLayoutPanel2.Controls.Add(Me.t11, 0, 3)
    Me.TableLayoutPanel2.Controls.Add(Me.t12, 1, 3)
    Me.TableLayoutPanel2.Controls.Add(Me.t13, 2, 3)
    Me.TableLayoutPanel2.Controls.Add(Me.t14, 3, 3)
    Me.TableLayoutPanel2.Controls.Add(Me.t15, 4, 3)
    Me.TableLayoutPanel2.Controls.Add(Me.t16, 0, 4)
    Me.TableLayoutPanel2.Controls.Add(Me.t17, 1, 4)
    Me.TableLayoutPanel2.Controls.Add(Me.t18, 2, 4)
    Me.TableLayoutPanel2.Controls.Add(Me.t19, 3, 4)
    Me.TableLayoutPanel2.Controls.Add(Me.t20, 4, 4)
    Me.TableLayoutPanel2.Controls.Add(Me.t21, 0, 6)
    Me.TableLayoutPanel2.Controls.Add(Me.t22, 1, 6)
    Me.TableLayoutPanel2.Controls.Add(Me.t23, 2, 6)
    Me.TableLayoutPanel2.Controls.Add(Me.t24, 3, 6)
    Me.TableLayoutPanel2.Controls.Add(Me.t25, 4, 6)
    Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 31)
    Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
    Me.TableLayoutPanel2.RowCount = 7
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TableLayoutPanel2.Size = New System.Drawing.Size(779, 240)
    Me.TableLayoutPanel2.TabIndex = 2
    '
    'CheckBox6
    '
    Me.CheckBox6.AutoSize = True
    Me.CheckBox6.Enabled = False
    Me.CheckBox6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CheckBox6.Location = New System.Drawing.Point(3, 153)
    Me.CheckBox6.Name = "CheckBox6"
    Me.CheckBox6.Size = New System.Drawing.Size(131, 21)
    Me.CheckBox6.TabIndex = 2
    Me.CheckBox6.Text = "Con comentarios"
    Me.CheckBox6.UseVisualStyleBackColor = True
    '
    't5
    '
    Me.t5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t5.Location = New System.Drawing.Point(623, 33)
    Me.t5.MaxLength = 50
    Me.t5.Name = "t5"
    Me.t5.Size = New System.Drawing.Size(153, 25)
    Me.t5.TabIndex = 30
    '
    't4
    '
    Me.t4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t4.Location = New System.Drawing.Point(468, 33)
    Me.t4.MaxLength = 50
    Me.t4.Name = "t4"
    Me.t4.Size = New System.Drawing.Size(149, 25)
    Me.t4.TabIndex = 29
    '
    't3
    '
    Me.t3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t3.Location = New System.Drawing.Point(313, 33)
    Me.t3.MaxLength = 50
    Me.t3.Name = "t3"
    Me.t3.Size = New System.Drawing.Size(149, 25)
    Me.t3.TabIndex = 28
    '
    't2
    '
    Me.t2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t2.Location = New System.Drawing.Point(158, 33)
    Me.t2.MaxLength = 50
    Me.t2.Name = "t2"
    Me.t2.Size = New System.Drawing.Size(149, 25)
    Me.t2.TabIndex = 27
    '
    'CheckBox5
    '
    Me.CheckBox5.AutoSize = True
    Me.CheckBox5.Enabled = False
    Me.CheckBox5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CheckBox5.Location = New System.Drawing.Point(623, 3)
    Me.CheckBox5.Name = "CheckBox5"
    Me.CheckBox5.Size = New System.Drawing.Size(66, 21)
    Me.CheckBox5.TabIndex = 26
    Me.CheckBox5.Text = "Base 5"
    Me.CheckBox5.UseVisualStyleBackColor = True
    '
    'CheckBox4
    '
    Me.CheckBox4.AutoSize = True
    Me.CheckBox4.Enabled = False
    Me.CheckBox4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CheckBox4.Location = New System.Drawing.Point(468, 3)
    Me.CheckBox4.Name = "CheckBox4"
    Me.CheckBox4.Size = New System.Drawing.Size(66, 21)
    Me.CheckBox4.TabIndex = 25
    Me.CheckBox4.Text = "Base 4"
    Me.CheckBox4.UseVisualStyleBackColor = True
    '
    'CheckBox3
    '
    Me.CheckBox3.AutoSize = True
    Me.CheckBox3.Enabled = False
    Me.CheckBox3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CheckBox3.Location = New System.Drawing.Point(313, 3)
    Me.CheckBox3.Name = "CheckBox3"
    Me.CheckBox3.Size = New System.Drawing.Size(66, 21)
    Me.CheckBox3.TabIndex = 24
    Me.CheckBox3.Text = "Base 3"
    Me.CheckBox3.UseVisualStyleBackColor = True
    '
    'CheckBox1
    '
    Me.CheckBox1.AutoSize = True
    Me.CheckBox1.Enabled = False
    Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CheckBox1.Location = New System.Drawing.Point(158, 3)
    Me.CheckBox1.Name = "CheckBox1"
    Me.CheckBox1.Size = New System.Drawing.Size(66, 21)
    Me.CheckBox1.TabIndex = 23
    Me.CheckBox1.Text = "Base 2"
    Me.CheckBox1.UseVisualStyleBackColor = True
    '
    't1
    '
    Me.t1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t1.Location = New System.Drawing.Point(3, 33)
    Me.t1.MaxLength = 50
    Me.t1.Name = "t1"
    Me.t1.Size = New System.Drawing.Size(149, 25)
    Me.t1.TabIndex = 18
    '
    'CheckBox2
    '
    Me.CheckBox2.AutoSize = True
    Me.CheckBox2.Enabled = False
    Me.CheckBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CheckBox2.Location = New System.Drawing.Point(3, 3)
    Me.CheckBox2.Name = "CheckBox2"
    Me.CheckBox2.Size = New System.Drawing.Size(66, 21)
    Me.CheckBox2.TabIndex = 1
    Me.CheckBox2.Text = "Base 1"
    Me.CheckBox2.UseVisualStyleBackColor = True
    '
    't6
    '
    Me.t6.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t6.Location = New System.Drawing.Point(3, 63)
    Me.t6.MaxLength = 50
    Me.t6.Name = "t6"
    Me.t6.Size = New System.Drawing.Size(149, 25)
    Me.t6.TabIndex = 36
    '
    't7
    '
    Me.t7.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t7.Location = New System.Drawing.Point(158, 63)
    Me.t7.MaxLength = 50
    Me.t7.Name = "t7"
    Me.t7.Size = New System.Drawing.Size(149, 25)
    Me.t7.TabIndex = 37
    '
    't8
    '
    Me.t8.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t8.Location = New System.Drawing.Point(313, 63)
    Me.t8.MaxLength = 50
    Me.t8.Name = "t8"
    Me.t8.Size = New System.Drawing.Size(149, 25)
    Me.t8.TabIndex = 38
    '
    't9
    '
    Me.t9.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t9.Location = New System.Drawing.Point(468, 63)
    Me.t9.MaxLength = 50
    Me.t9.Name = "t9"
    Me.t9.Size = New System.Drawing.Size(149, 25)
    Me.t9.TabIndex = 39
    '
    't10
    '
    Me.t10.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t10.Location = New System.Drawing.Point(623, 63)
    Me.t10.MaxLength = 50
    Me.t10.Name = "t10"
    Me.t10.Size = New System.Drawing.Size(153, 25)
    Me.t10.TabIndex = 40
    '
    't11
    '
    Me.t11.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t11.Location = New System.Drawing.Point(3, 93)
    Me.t11.MaxLength = 50
    Me.t11.Name = "t11"
    Me.t11.Size = New System.Drawing.Size(149, 25)
    Me.t11.TabIndex = 47
    '
    't12
    '
    Me.t12.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t12.Location = New System.Drawing.Point(158, 93)
    Me.t12.MaxLength = 50
    Me.t12.Name = "t12"
    Me.t12.Size = New System.Drawing.Size(149, 25)
    Me.t12.TabIndex = 46
    '
    't13
    '
    Me.t13.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t13.Location = New System.Drawing.Point(313, 93)
    Me.t13.MaxLength = 50
    Me.t13.Name = "t13"
    Me.t13.Size = New System.Drawing.Size(149, 25)
    Me.t13.TabIndex = 48
    '
    't14
    '
    Me.t14.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t14.Location = New System.Drawing.Point(468, 93)
    Me.t14.MaxLength = 50
    Me.t14.Name = "t14"
    Me.t14.Size = New System.Drawing.Size(149, 25)
    Me.t14.TabIndex = 50
    '
    't15
    '
    Me.t15.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t15.Location = New System.Drawing.Point(623, 93)
    Me.t15.MaxLength = 50
    Me.t15.Name = "t15"
    Me.t15.Size = New System.Drawing.Size(153, 25)
    Me.t15.TabIndex = 49
    '
    't16
    '
    Me.t16.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t16.Location = New System.Drawing.Point(3, 123)
    Me.t16.MaxLength = 50
    Me.t16.Name = "t16"
    Me.t16.Size = New System.Drawing.Size(149, 25)
    Me.t16.TabIndex = 51
    '
    't17
    '
    Me.t17.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t17.Location = New System.Drawing.Point(158, 123)
    Me.t17.MaxLength = 50
    Me.t17.Name = "t17"
    Me.t17.Size = New System.Drawing.Size(149, 25)
    Me.t17.TabIndex = 52
    '
    't18
    '
    Me.t18.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t18.Location = New System.Drawing.Point(313, 123)
    Me.t18.MaxLength = 50
    Me.t18.Name = "t18"
    Me.t18.Size = New System.Drawing.Size(149, 25)
    Me.t18.TabIndex = 53
    '
    't19
    '
    Me.t19.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t19.Location = New System.Drawing.Point(468, 123)
    Me.t19.MaxLength = 50
    Me.t19.Name = "t19"
    Me.t19.Size = New System.Drawing.Size(149, 25)
    Me.t19.TabIndex = 54
    '
    't20
    '
    Me.t20.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t20.Location = New System.Drawing.Point(623, 123)
    Me.t20.MaxLength = 50
    Me.t20.Name = "t20"
    Me.t20.Size = New System.Drawing.Size(153, 25)
    Me.t20.TabIndex = 55
    '
    't21
    '
    Me.t21.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t21.Location = New System.Drawing.Point(3, 183)
    Me.t21.MaxLength = 50
    Me.t21.Name = "t21"
    Me.t21.Size = New System.Drawing.Size(149, 25)
    Me.t21.TabIndex = 56
    '
    't22
    '
    Me.t22.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t22.Location = New System.Drawing.Point(158, 183)
    Me.t22.MaxLength = 50
    Me.t22.Name = "t22"
    Me.t22.Size = New System.Drawing.Size(149, 25)
    Me.t22.TabIndex = 57
    '
    't23
    '
    Me.t23.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t23.Location = New System.Drawing.Point(313, 183)
    Me.t23.MaxLength = 50
    Me.t23.Name = "t23"
    Me.t23.Size = New System.Drawing.Size(149, 25)
    Me.t23.TabIndex = 58
    '
    't24
    '
    Me.t24.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t24.Location = New System.Drawing.Point(468, 183)
    Me.t24.MaxLength = 50
    Me.t24.Name = "t24"
    Me.t24.Size = New System.Drawing.Size(149, 25)
    Me.t24.TabIndex = 59
    '
    't25
    '
    Me.t25.Dock = System.Windows.Forms.DockStyle.Fill
    Me.t25.Location = New System.Drawing.Point(623, 183)
    Me.t25.MaxLength = 50
    Me.t25.Name = "t25"
    Me.t25.Size = New System.Drawing.Size(153, 25)
    Me.t25.TabIndex = 60
    '
    'Panel2
    '
    Me.Panel2.Controls.Add(Me.Label32)
    Me.Panel2.Controls.Add(Me.Label6)
    Me.Panel2.Controls.Add(Me.btnplan)
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel2.Location = New System.Drawing.Point(3, 277)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(779, 110)
    Me.Panel2.TabIndex = 3
    '
    'Label32
    '
    Me.Label32.ForeColor = System.Drawing.Color.Gray
    Me.Label32.Location = New System.Drawing.Point(3, 47)
    Me.Label32.Name = "Label32"
    Me.Label32.Size = New System.Drawing.Size(570, 60)
    Me.Label32.TabIndex = 69
    Me.Label32.Text = "Al recibir un Equipo para reparación, es bueno predefinir las caracteristicas del" &
    " mismo, pulsando solo sobre un checkmark (Si/No) por ejemplo, Pantalla Buena (Si/" &
    "No) / Bateria (Si/No)"
    '
    'Label6
    '
    Me.Label6.Location = New System.Drawing.Point(3, 3)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(560, 44)
    Me.Label6.TabIndex = 0
    Me.Label6.Text = "Cambie el Nombre de los Titulos de cada celda en la plantilla y luego pulse el Bo" &
    "tón (Guardar Plantilla)"
    '
    'btnplan
    '
    Me.btnplan.Enabled = False
    Me.btnplan.Image = My.Resources.Resources.disk
    Me.btnplan.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.btnplan.Location = New System.Drawing.Point(591, 11)
    Me.btnplan.Name = "btnplan"
    Me.btnplan.Size = New System.Drawing.Size(142, 57)
    Me.btnplan.TabIndex = 68
    Me.btnplan.Text = "&Guardar Plantilla"
    Me.btnplan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.btnplan.UseVisualStyleBackColor = True
    '
    'TabPage4
    '
    Me.TabPage4.Controls.Add(Me.Label36)
    Me.TabPage4.Controls.Add(Me.lb5)
    Me.TabPage4.Controls.Add(Me.txtlinea7)
    Me.TabPage4.Controls.Add(Me.Label13)
    Me.TabPage4.Controls.Add(Me.txtlinea6)
    Me.TabPage4.Controls.Add(Me.Label11)
    Me.TabPage4.Controls.Add(Me.txtlinea5)
    Me.TabPage4.Controls.Add(Me.Label12)
    Me.TabPage4.Controls.Add(Me.txtlinea4)
    Me.TabPage4.Controls.Add(Me.Label8)
    Me.TabPage4.Controls.Add(Me.txtlinea3)
    Me.TabPage4.Controls.Add(Me.Label9)
    Me.TabPage4.Controls.Add(Me.txtlinea2)
    Me.TabPage4.Controls.Add(Me.Label7)
    Me.TabPage4.Controls.Add(Me.txtlinea1)
    Me.TabPage4.Controls.Add(Me.Label5)
    Me.TabPage4.Location = New System.Drawing.Point(4, 26)
    Me.TabPage4.Name = "TabPage4"
    Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage4.Size = New System.Drawing.Size(791, 396)
    Me.TabPage4.TabIndex = 3
    Me.TabPage4.Text = "Condiciones"
    Me.TabPage4.UseVisualStyleBackColor = True
    '
    'Label36
    '
    Me.Label36.ForeColor = System.Drawing.Color.Gray
    Me.Label36.Location = New System.Drawing.Point(15, 267)
    Me.Label36.Name = "Label36"
    Me.Label36.Size = New System.Drawing.Size(615, 60)
    Me.Label36.TabIndex = 341
    Me.Label36.Text = "Es Necesario establecer las condiciones de permanencia y responsabilidad sore los" &
    " equipos en taller (estas aparecerán impreso en el recibo)"
    '
    'lb5
    '
    Me.lb5.BackColor = System.Drawing.Color.DarkOliveGreen
    Me.lb5.Dock = System.Windows.Forms.DockStyle.Top
    Me.lb5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lb5.ForeColor = System.Drawing.Color.White
    Me.lb5.Location = New System.Drawing.Point(3, 3)
    Me.lb5.Name = "lb5"
    Me.lb5.Size = New System.Drawing.Size(785, 22)
    Me.lb5.TabIndex = 340
    Me.lb5.Text = "Condiciones del Contrato de Recepción"
    '
    'txtlinea7
    '
    Me.txtlinea7.Enabled = False
    Me.txtlinea7.Location = New System.Drawing.Point(70, 228)
    Me.txtlinea7.MaxLength = 150
    Me.txtlinea7.Name = "txtlinea7"
    Me.txtlinea7.Size = New System.Drawing.Size(560, 25)
    Me.txtlinea7.TabIndex = 338
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.Location = New System.Drawing.Point(15, 231)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(49, 17)
    Me.Label13.TabIndex = 337
    Me.Label13.Text = "Linea 7"
    '
    'txtlinea6
    '
    Me.txtlinea6.Enabled = False
    Me.txtlinea6.Location = New System.Drawing.Point(70, 196)
    Me.txtlinea6.MaxLength = 150
    Me.txtlinea6.Name = "txtlinea6"
    Me.txtlinea6.Size = New System.Drawing.Size(560, 25)
    Me.txtlinea6.TabIndex = 336
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.Location = New System.Drawing.Point(15, 199)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(49, 17)
    Me.Label11.TabIndex = 335
    Me.Label11.Text = "Linea 6"
    '
    'txtlinea5
    '
    Me.txtlinea5.Enabled = False
    Me.txtlinea5.Location = New System.Drawing.Point(70, 164)
    Me.txtlinea5.MaxLength = 150
    Me.txtlinea5.Name = "txtlinea5"
    Me.txtlinea5.Size = New System.Drawing.Size(560, 25)
    Me.txtlinea5.TabIndex = 334
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.Location = New System.Drawing.Point(15, 167)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(49, 17)
    Me.Label12.TabIndex = 333
    Me.Label12.Text = "Linea 5"
    '
    'txtlinea4
    '
    Me.txtlinea4.Enabled = False
    Me.txtlinea4.Location = New System.Drawing.Point(70, 132)
    Me.txtlinea4.MaxLength = 150
    Me.txtlinea4.Name = "txtlinea4"
    Me.txtlinea4.Size = New System.Drawing.Size(560, 25)
    Me.txtlinea4.TabIndex = 332
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.Location = New System.Drawing.Point(15, 135)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(49, 17)
    Me.Label8.TabIndex = 331
    Me.Label8.Text = "Linea 4"
    '
    'txtlinea3
    '
    Me.txtlinea3.Enabled = False
    Me.txtlinea3.Location = New System.Drawing.Point(70, 100)
    Me.txtlinea3.MaxLength = 150
    Me.txtlinea3.Name = "txtlinea3"
    Me.txtlinea3.Size = New System.Drawing.Size(560, 25)
    Me.txtlinea3.TabIndex = 330
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.Location = New System.Drawing.Point(15, 103)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(49, 17)
    Me.Label9.TabIndex = 329
    Me.Label9.Text = "Linea 3"
    '
    'txtlinea2
    '
    Me.txtlinea2.Enabled = False
    Me.txtlinea2.Location = New System.Drawing.Point(70, 68)
    Me.txtlinea2.MaxLength = 150
    Me.txtlinea2.Name = "txtlinea2"
    Me.txtlinea2.Size = New System.Drawing.Size(560, 25)
    Me.txtlinea2.TabIndex = 328
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.Location = New System.Drawing.Point(15, 71)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(49, 17)
    Me.Label7.TabIndex = 327
    Me.Label7.Text = "Linea 2"
    '
    'txtlinea1
    '
    Me.txtlinea1.Enabled = False
    Me.txtlinea1.Location = New System.Drawing.Point(70, 36)
    Me.txtlinea1.MaxLength = 150
    Me.txtlinea1.Name = "txtlinea1"
    Me.txtlinea1.Size = New System.Drawing.Size(560, 25)
    Me.txtlinea1.TabIndex = 326
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(15, 39)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(49, 17)
    Me.Label5.TabIndex = 325
    Me.Label5.Text = "Linea 1"
    '
    'TabPage5
    '
    Me.TabPage5.Controls.Add(Me.lblidcountry)
    Me.TabPage5.Controls.Add(Me.lb6)
    Me.TabPage5.Controls.Add(Me.cmbmoneda)
    Me.TabPage5.Controls.Add(Me.Label49)
    Me.TabPage5.Controls.Add(Me.Label98)
    Me.TabPage5.Controls.Add(Me.cmbmonedasimbolo)
    Me.TabPage5.Controls.Add(Me.cmbrif)
    Me.TabPage5.Controls.Add(Me.Label99)
    Me.TabPage5.Controls.Add(Me.Label43)
    Me.TabPage5.Controls.Add(Me.cmbcountry)
    Me.TabPage5.Location = New System.Drawing.Point(4, 26)
    Me.TabPage5.Name = "TabPage5"
    Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage5.Size = New System.Drawing.Size(791, 396)
    Me.TabPage5.TabIndex = 4
    Me.TabPage5.Text = "Formatos"
    Me.TabPage5.UseVisualStyleBackColor = True
    '
    'lblidcountry
    '
    Me.lblidcountry.AutoSize = True
    Me.lblidcountry.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblidcountry.Location = New System.Drawing.Point(382, 67)
    Me.lblidcountry.Name = "lblidcountry"
    Me.lblidcountry.Size = New System.Drawing.Size(15, 17)
    Me.lblidcountry.TabIndex = 346
    Me.lblidcountry.Text = "0"
    '
    'lb6
    '
    Me.lb6.BackColor = System.Drawing.Color.DarkOliveGreen
    Me.lb6.Dock = System.Windows.Forms.DockStyle.Top
    Me.lb6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lb6.ForeColor = System.Drawing.Color.White
    Me.lb6.Location = New System.Drawing.Point(3, 3)
    Me.lb6.Name = "lb6"
    Me.lb6.Size = New System.Drawing.Size(785, 22)
    Me.lb6.TabIndex = 341
    Me.lb6.Text = "Información de Pais y Formatos"
    '
    'cmbmoneda
    '
    Me.cmbmoneda.Enabled = False
    Me.cmbmoneda.FormattingEnabled = True
    Me.cmbmoneda.Location = New System.Drawing.Point(33, 119)
    Me.cmbmoneda.MaxLength = 10
    Me.cmbmoneda.Name = "cmbmoneda"
    Me.cmbmoneda.Size = New System.Drawing.Size(109, 25)
    Me.cmbmoneda.TabIndex = 319
    '
    'Label49
    '
    Me.Label49.AutoSize = True
    Me.Label49.Location = New System.Drawing.Point(30, 99)
    Me.Label49.Name = "Label49"
    Me.Label49.Size = New System.Drawing.Size(159, 17)
    Me.Label49.TabIndex = 318
    Me.Label49.Text = "Tipo de Moneda Principal"
    '
    'Label98
    '
    Me.Label98.AutoSize = True
    Me.Label98.Location = New System.Drawing.Point(30, 44)
    Me.Label98.Name = "Label98"
    Me.Label98.Size = New System.Drawing.Size(31, 17)
    Me.Label98.TabIndex = 314
    Me.Label98.Text = "Pais"
    '
    'cmbmonedasimbolo
    '
    Me.cmbmonedasimbolo.Enabled = False
    Me.cmbmonedasimbolo.FormattingEnabled = True
    Me.cmbmonedasimbolo.Location = New System.Drawing.Point(220, 119)
    Me.cmbmonedasimbolo.MaxLength = 10
    Me.cmbmonedasimbolo.Name = "cmbmonedasimbolo"
    Me.cmbmonedasimbolo.Size = New System.Drawing.Size(109, 25)
    Me.cmbmonedasimbolo.TabIndex = 317
    Me.cmbmonedasimbolo.Text = "VEB"
    '
    'cmbrif
    '
    Me.cmbrif.Enabled = False
    Me.cmbrif.FormattingEnabled = True
    Me.cmbrif.Location = New System.Drawing.Point(416, 64)
    Me.cmbrif.MaxLength = 10
    Me.cmbrif.Name = "cmbrif"
    Me.cmbrif.Size = New System.Drawing.Size(109, 25)
    Me.cmbrif.TabIndex = 309
    Me.cmbrif.Text = "RIF"
    '
    'Label99
    '
    Me.Label99.AutoSize = True
    Me.Label99.Location = New System.Drawing.Point(217, 99)
    Me.Label99.Name = "Label99"
    Me.Label99.Size = New System.Drawing.Size(128, 17)
    Me.Label99.TabIndex = 316
    Me.Label99.Text = "Simbolo de Moneda"
    '
    'Label43
    '
    Me.Label43.AutoSize = True
    Me.Label43.Location = New System.Drawing.Point(413, 44)
    Me.Label43.Name = "Label43"
    Me.Label43.Size = New System.Drawing.Size(192, 17)
    Me.Label43.TabIndex = 308
    Me.Label43.Text = "Identificación de ID (Rif, ID, NIT)"
    '
    'cmbcountry
    '
    Me.cmbcountry.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmbcountry.Enabled = False
    Me.cmbcountry.FormattingEnabled = True
    Me.cmbcountry.Location = New System.Drawing.Point(33, 64)
    Me.cmbcountry.MaxLength = 10
    Me.cmbcountry.Name = "cmbcountry"
    Me.cmbcountry.Size = New System.Drawing.Size(340, 25)
    Me.cmbcountry.TabIndex = 315
    '
    'TabPage7
    '
    Me.TabPage7.Controls.Add(Me.Label21)
    Me.TabPage7.Controls.Add(Me.Label20)
    Me.TabPage7.Controls.Add(Me.Label10)
    Me.TabPage7.Controls.Add(Me.lb8)
    Me.TabPage7.Controls.Add(Me.chkorden1)
    Me.TabPage7.Controls.Add(Me.txtprefijo)
    Me.TabPage7.Controls.Add(Me.Label28)
    Me.TabPage7.Controls.Add(Me.tx3)
    Me.TabPage7.Controls.Add(Me.Label27)
    Me.TabPage7.Controls.Add(Me.tx2)
    Me.TabPage7.Controls.Add(Me.Label26)
    Me.TabPage7.Controls.Add(Me.tx1)
    Me.TabPage7.Controls.Add(Me.Label25)
    Me.TabPage7.Controls.Add(Me.txtall)
    Me.TabPage7.Controls.Add(Me.Label24)
    Me.TabPage7.Controls.Add(Me.Label23)
    Me.TabPage7.Controls.Add(Me.txtseriea)
    Me.TabPage7.Controls.Add(Me.Label22)
    Me.TabPage7.Controls.Add(Me.chkserial)
    Me.TabPage7.Location = New System.Drawing.Point(4, 26)
    Me.TabPage7.Name = "TabPage7"
    Me.TabPage7.Size = New System.Drawing.Size(791, 396)
    Me.TabPage7.TabIndex = 6
    Me.TabPage7.Text = "Secuencias"
    Me.TabPage7.UseVisualStyleBackColor = True
    '
    'Label21
    '
    Me.Label21.AutoSize = True
    Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label21.ForeColor = System.Drawing.Color.DimGray
    Me.Label21.Location = New System.Drawing.Point(138, 212)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(60, 17)
    Me.Label21.TabIndex = 345
    Me.Label21.Text = "Utimo N"
    '
    'Label20
    '
    Me.Label20.AutoSize = True
    Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label20.ForeColor = System.Drawing.Color.DimGray
    Me.Label20.Location = New System.Drawing.Point(25, 143)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(183, 17)
    Me.Label20.TabIndex = 344
    Me.Label20.Text = "Numero de Orden Integrado"
    '
    'Label10
    '
    Me.Label10.ForeColor = System.Drawing.Color.Gray
    Me.Label10.Location = New System.Drawing.Point(26, 249)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(311, 86)
    Me.Label10.TabIndex = 343
    Me.Label10.Text = "Por defecto los Numeros de Ordenes se realizan en base a una mezcla de los datos " &
    "del cliente, la fecha y secuencia interna, pero puede utilizar su propio numero " &
    "correlativo (1~XXX)"
    '
    'lb8
    '
    Me.lb8.BackColor = System.Drawing.Color.DarkOliveGreen
    Me.lb8.Dock = System.Windows.Forms.DockStyle.Top
    Me.lb8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lb8.ForeColor = System.Drawing.Color.White
    Me.lb8.Location = New System.Drawing.Point(0, 0)
    Me.lb8.Name = "lb8"
    Me.lb8.Size = New System.Drawing.Size(791, 22)
    Me.lb8.TabIndex = 342
    Me.lb8.Text = "Numeros de Secuencias y Correlativos"
    '
    'chkorden1
    '
    Me.chkorden1.AutoSize = True
    Me.chkorden1.Enabled = False
    Me.chkorden1.Location = New System.Drawing.Point(27, 163)
    Me.chkorden1.Name = "chkorden1"
    Me.chkorden1.Size = New System.Drawing.Size(301, 21)
    Me.chkorden1.TabIndex = 339
    Me.chkorden1.Text = "Utilizar Numero de Orden de forma Secuencial"
    Me.chkorden1.UseVisualStyleBackColor = True
    '
    'txtprefijo
    '
    Me.txtprefijo.Enabled = False
    Me.txtprefijo.Location = New System.Drawing.Point(29, 89)
    Me.txtprefijo.MaxLength = 5
    Me.txtprefijo.Name = "txtprefijo"
    Me.txtprefijo.Size = New System.Drawing.Size(103, 25)
    Me.txtprefijo.TabIndex = 338
    '
    'Label28
    '
    Me.Label28.AutoSize = True
    Me.Label28.Location = New System.Drawing.Point(138, 92)
    Me.Label28.Name = "Label28"
    Me.Label28.Size = New System.Drawing.Size(13, 17)
    Me.Label28.TabIndex = 337
    Me.Label28.Text = "-"
    '
    'tx3
    '
    Me.tx3.Enabled = False
    Me.tx3.Location = New System.Drawing.Point(393, 261)
    Me.tx3.MaxLength = 10
    Me.tx3.Name = "tx3"
    Me.tx3.Size = New System.Drawing.Size(103, 25)
    Me.tx3.TabIndex = 336
    '
    'Label27
    '
    Me.Label27.AutoSize = True
    Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label27.ForeColor = System.Drawing.SystemColors.ActiveCaption
    Me.Label27.Location = New System.Drawing.Point(390, 242)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(119, 16)
    Me.Label27.TabIndex = 335
    Me.Label27.Text = "Contador Inicial 3"
    '
    'tx2
    '
    Me.tx2.Enabled = False
    Me.tx2.Location = New System.Drawing.Point(394, 207)
    Me.tx2.MaxLength = 10
    Me.tx2.Name = "tx2"
    Me.tx2.Size = New System.Drawing.Size(103, 25)
    Me.tx2.TabIndex = 334
    '
    'Label26
    '
    Me.Label26.AutoSize = True
    Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label26.ForeColor = System.Drawing.SystemColors.ActiveCaption
    Me.Label26.Location = New System.Drawing.Point(391, 188)
    Me.Label26.Name = "Label26"
    Me.Label26.Size = New System.Drawing.Size(119, 16)
    Me.Label26.TabIndex = 333
    Me.Label26.Text = "Contador Inicial 2"
    '
    'tx1
    '
    Me.tx1.Enabled = False
    Me.tx1.Location = New System.Drawing.Point(27, 209)
    Me.tx1.MaxLength = 10
    Me.tx1.Name = "tx1"
    Me.tx1.Size = New System.Drawing.Size(103, 25)
    Me.tx1.TabIndex = 332
    '
    'Label25
    '
    Me.Label25.AutoSize = True
    Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label25.ForeColor = System.Drawing.SystemColors.ActiveCaption
    Me.Label25.Location = New System.Drawing.Point(24, 188)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(195, 16)
    Me.Label25.TabIndex = 331
    Me.Label25.Text = "Numero de Orden Secuencial"
    '
    'txtall
    '
    Me.txtall.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.txtall.Location = New System.Drawing.Point(394, 89)
    Me.txtall.MaxLength = 20
    Me.txtall.Name = "txtall"
    Me.txtall.ReadOnly = True
    Me.txtall.Size = New System.Drawing.Size(149, 25)
    Me.txtall.TabIndex = 330
    '
    'Label24
    '
    Me.Label24.AutoSize = True
    Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label24.ForeColor = System.Drawing.SystemColors.ActiveCaption
    Me.Label24.Location = New System.Drawing.Point(391, 70)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(151, 16)
    Me.Label24.TabIndex = 329
    Me.Label24.Text = "Serial completo actual"
    '
    'Label23
    '
    Me.Label23.AutoSize = True
    Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label23.ForeColor = System.Drawing.SystemColors.ActiveCaption
    Me.Label23.Location = New System.Drawing.Point(152, 70)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(136, 16)
    Me.Label23.TabIndex = 328
    Me.Label23.Text = "Secuencia de Serial"
    '
    'txtseriea
    '
    Me.txtseriea.Enabled = False
    Me.txtseriea.Location = New System.Drawing.Point(155, 89)
    Me.txtseriea.MaxLength = 10
    Me.txtseriea.Name = "txtseriea"
    Me.txtseriea.Size = New System.Drawing.Size(103, 25)
    Me.txtseriea.TabIndex = 327
    '
    'Label22
    '
    Me.Label22.AutoSize = True
    Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label22.ForeColor = System.Drawing.SystemColors.ActiveCaption
    Me.Label22.Location = New System.Drawing.Point(26, 70)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(111, 16)
    Me.Label22.TabIndex = 326
    Me.Label22.Text = "Prefijo de Serial"
    '
    'chkserial
    '
    Me.chkserial.AutoSize = True
    Me.chkserial.Enabled = False
    Me.chkserial.Location = New System.Drawing.Point(28, 36)
    Me.chkserial.Name = "chkserial"
    Me.chkserial.Size = New System.Drawing.Size(300, 21)
    Me.chkserial.TabIndex = 325
    Me.chkserial.Text = "Permitir un numero de Serial secuencial Propio"
    Me.chkserial.UseVisualStyleBackColor = True
    '
    'TabPage6
    '
    Me.TabPage6.Controls.Add(Me.lb7)
    Me.TabPage6.Controls.Add(Me.Label30)
    Me.TabPage6.Controls.Add(Me.txtfrom)
    Me.TabPage6.Controls.Add(Me.txtrecip)
    Me.TabPage6.Controls.Add(Me.LinkLabel2)
    Me.TabPage6.Controls.Add(Me.Label74)
    Me.TabPage6.Controls.Add(Me.Label77)
    Me.TabPage6.Controls.Add(Me.LinkLabel1)
    Me.TabPage6.Controls.Add(Me.Label76)
    Me.TabPage6.Controls.Add(Me.GroupBox3)
    Me.TabPage6.Location = New System.Drawing.Point(4, 26)
    Me.TabPage6.Name = "TabPage6"
    Me.TabPage6.Size = New System.Drawing.Size(791, 396)
    Me.TabPage6.TabIndex = 5
    Me.TabPage6.Text = "Internet"
    Me.TabPage6.UseVisualStyleBackColor = True
    '
    'lb7
    '
    Me.lb7.BackColor = System.Drawing.Color.DarkOliveGreen
    Me.lb7.Dock = System.Windows.Forms.DockStyle.Top
    Me.lb7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lb7.ForeColor = System.Drawing.Color.White
    Me.lb7.Location = New System.Drawing.Point(0, 0)
    Me.lb7.Name = "lb7"
    Me.lb7.Size = New System.Drawing.Size(791, 22)
    Me.lb7.TabIndex = 341
    Me.lb7.Text = "Configuración del Servicio de Informes a traves del Correo Electronico"
    '
    'Label30
    '
    Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label30.Location = New System.Drawing.Point(32, 333)
    Me.Label30.Name = "Label30"
    Me.Label30.Size = New System.Drawing.Size(321, 16)
    Me.Label30.TabIndex = 324
    '
    'txtfrom
    '
    Me.txtfrom.AutoSize = True
    Me.txtfrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtfrom.ForeColor = System.Drawing.Color.Green
    Me.txtfrom.Location = New System.Drawing.Point(29, 47)
    Me.txtfrom.Name = "txtfrom"
    Me.txtfrom.Size = New System.Drawing.Size(168, 16)
    Me.txtfrom.TabIndex = 323
    Me.txtfrom.Text = "programa@programa.com"
    '
    'txtrecip
    '
    Me.txtrecip.Location = New System.Drawing.Point(32, 92)
    Me.txtrecip.MaxLength = 100
    Me.txtrecip.Name = "txtrecip"
    Me.txtrecip.Size = New System.Drawing.Size(321, 25)
    Me.txtrecip.TabIndex = 322
    '
    'LinkLabel2
    '
    Me.LinkLabel2.AutoSize = True
    Me.LinkLabel2.Location = New System.Drawing.Point(29, 306)
    Me.LinkLabel2.Name = "LinkLabel2"
    Me.LinkLabel2.Size = New System.Drawing.Size(124, 17)
    Me.LinkLabel2.TabIndex = 7
    Me.LinkLabel2.TabStop = True
    Me.LinkLabel2.Text = "Almacenar Cambios"
    '
    'Label74
    '
    Me.Label74.AutoSize = True
    Me.Label74.Location = New System.Drawing.Point(29, 30)
    Me.Label74.Name = "Label74"
    Me.Label74.Size = New System.Drawing.Size(186, 17)
    Me.Label74.TabIndex = 0
    Me.Label74.Text = "Dirección de Correo que Envia"
    '
    'Label77
    '
    Me.Label77.AutoSize = True
    Me.Label77.ForeColor = System.Drawing.Color.Green
    Me.Label77.Location = New System.Drawing.Point(32, 120)
    Me.Label77.Name = "Label77"
    Me.Label77.Size = New System.Drawing.Size(293, 17)
    Me.Label77.TabIndex = 4
    Me.Label77.Text = "Si es mas de un correo separar por una coma (,)"
    '
    'LinkLabel1
    '
    Me.LinkLabel1.AutoSize = True
    Me.LinkLabel1.Location = New System.Drawing.Point(192, 306)
    Me.LinkLabel1.Name = "LinkLabel1"
    Me.LinkLabel1.Size = New System.Drawing.Size(161, 17)
    Me.LinkLabel1.TabIndex = 6
    Me.LinkLabel1.TabStop = True
    Me.LinkLabel1.Text = "Comprobar Configuración"
    '
    'Label76
    '
    Me.Label76.AutoSize = True
    Me.Label76.Location = New System.Drawing.Point(29, 72)
    Me.Label76.Name = "Label76"
    Me.Label76.Size = New System.Drawing.Size(195, 17)
    Me.Label76.TabIndex = 2
    Me.Label76.Text = "Dirección de Correo que Recibe"
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.chkssl)
    Me.GroupBox3.Controls.Add(Me.txtstmp)
    Me.GroupBox3.Controls.Add(Me.Label82)
    Me.GroupBox3.Controls.Add(Me.txthostpassword)
    Me.GroupBox3.Controls.Add(Me.Label81)
    Me.GroupBox3.Controls.Add(Me.txthostuser)
    Me.GroupBox3.Controls.Add(Me.Label80)
    Me.GroupBox3.Controls.Add(Me.txtmailport)
    Me.GroupBox3.Controls.Add(Me.Label79)
    Me.GroupBox3.Controls.Add(Me.Label78)
    Me.GroupBox3.Location = New System.Drawing.Point(32, 140)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(321, 163)
    Me.GroupBox3.TabIndex = 5
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "Avanzados"
    '
    'chkssl
    '
    Me.chkssl.Cursor = System.Windows.Forms.Cursors.Default
    Me.chkssl.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkssl.Location = New System.Drawing.Point(9, 129)
    Me.chkssl.Name = "chkssl"
    Me.chkssl.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.chkssl.Size = New System.Drawing.Size(234, 28)
    Me.chkssl.TabIndex = 280
    Me.chkssl.Text = "Requiere Seguridad SSL"
    Me.chkssl.UseVisualStyleBackColor = False
    '
    'txtstmp
    '
    Me.txtstmp.Location = New System.Drawing.Point(68, 56)
    Me.txtstmp.MaxLength = 100
    Me.txtstmp.Name = "txtstmp"
    Me.txtstmp.Size = New System.Drawing.Size(231, 25)
    Me.txtstmp.TabIndex = 13
    Me.txtstmp.Text = "mai.cantv.net"
    '
    'Label82
    '
    Me.Label82.AutoSize = True
    Me.Label82.Location = New System.Drawing.Point(65, 36)
    Me.Label82.Name = "Label82"
    Me.Label82.Size = New System.Drawing.Size(94, 17)
    Me.Label82.TabIndex = 12
    Me.Label82.Text = "Servidor SMTP"
    '
    'txthostpassword
    '
    Me.txthostpassword.Location = New System.Drawing.Point(165, 102)
    Me.txthostpassword.MaxLength = 100
    Me.txthostpassword.Name = "txthostpassword"
    Me.txthostpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.txthostpassword.Size = New System.Drawing.Size(131, 25)
    Me.txthostpassword.TabIndex = 11
    Me.txthostpassword.Text = "Admin"
    '
    'Label81
    '
    Me.Label81.AutoSize = True
    Me.Label81.Location = New System.Drawing.Point(165, 84)
    Me.Label81.Name = "Label81"
    Me.Label81.Size = New System.Drawing.Size(114, 17)
    Me.Label81.TabIndex = 10
    Me.Label81.Text = "Password de Host"
    '
    'txthostuser
    '
    Me.txthostuser.Location = New System.Drawing.Point(9, 102)
    Me.txthostuser.MaxLength = 100
    Me.txthostuser.Name = "txthostuser"
    Me.txthostuser.Size = New System.Drawing.Size(150, 25)
    Me.txthostuser.TabIndex = 9
    Me.txthostuser.Text = "Admin"
    '
    'Label80
    '
    Me.Label80.AutoSize = True
    Me.Label80.Location = New System.Drawing.Point(6, 84)
    Me.Label80.Name = "Label80"
    Me.Label80.Size = New System.Drawing.Size(103, 17)
    Me.Label80.TabIndex = 8
    Me.Label80.Text = "Usuario de Host"
    '
    'txtmailport
    '
    Me.txtmailport.Location = New System.Drawing.Point(9, 56)
    Me.txtmailport.MaxLength = 100
    Me.txtmailport.Name = "txtmailport"
    Me.txtmailport.Size = New System.Drawing.Size(53, 25)
    Me.txtmailport.TabIndex = 7
    Me.txtmailport.Text = "25"
    '
    'Label79
    '
    Me.Label79.AutoSize = True
    Me.Label79.Location = New System.Drawing.Point(6, 36)
    Me.Label79.Name = "Label79"
    Me.Label79.Size = New System.Drawing.Size(58, 17)
    Me.Label79.TabIndex = 6
    Me.Label79.Text = "Puerto #"
    '
    'Label78
    '
    Me.Label78.AutoSize = True
    Me.Label78.ForeColor = System.Drawing.Color.Green
    Me.Label78.Location = New System.Drawing.Point(6, 16)
    Me.Label78.Name = "Label78"
    Me.Label78.Size = New System.Drawing.Size(267, 17)
    Me.Label78.TabIndex = 5
    Me.Label78.Text = "¡Si no conoce estas opciones no las cambie!"
    '
    'TabPage8
    '
    Me.TabPage8.Controls.Add(Me.lb1)
    Me.TabPage8.Controls.Add(Me.Label115)
    Me.TabPage8.Controls.Add(Me.chkvalidar1)
    Me.TabPage8.Location = New System.Drawing.Point(4, 26)
    Me.TabPage8.Name = "TabPage8"
    Me.TabPage8.Size = New System.Drawing.Size(791, 396)
    Me.TabPage8.TabIndex = 7
    Me.TabPage8.Text = "Seguridad"
    Me.TabPage8.UseVisualStyleBackColor = True
    '
    'lb1
    '
    Me.lb1.BackColor = System.Drawing.Color.DarkOliveGreen
    Me.lb1.Dock = System.Windows.Forms.DockStyle.Top
    Me.lb1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lb1.ForeColor = System.Drawing.Color.White
    Me.lb1.Location = New System.Drawing.Point(0, 0)
    Me.lb1.Name = "lb1"
    Me.lb1.Size = New System.Drawing.Size(791, 22)
    Me.lb1.TabIndex = 343
    Me.lb1.Text = "Opciones de Configuración General"
    '
    'Label115
    '
    Me.Label115.AutoSize = True
    Me.Label115.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label115.ForeColor = System.Drawing.SystemColors.ActiveCaption
    Me.Label115.Location = New System.Drawing.Point(19, 38)
    Me.Label115.Name = "Label115"
    Me.Label115.Size = New System.Drawing.Size(247, 17)
    Me.Label115.TabIndex = 324
    Me.Label115.Text = "Validación de Acceso (No recomendado)"
    '
    'chkvalidar1
    '
    Me.chkvalidar1.AutoSize = True
    Me.chkvalidar1.Cursor = System.Windows.Forms.Cursors.Default
    Me.chkvalidar1.Enabled = False
    Me.chkvalidar1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkvalidar1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkvalidar1.Location = New System.Drawing.Point(22, 58)
    Me.chkvalidar1.Name = "chkvalidar1"
    Me.chkvalidar1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.chkvalidar1.Size = New System.Drawing.Size(297, 21)
    Me.chkvalidar1.TabIndex = 323
    Me.chkvalidar1.Text = "No Validar datos de seguridad (Soy el Dueño)"
    Me.chkvalidar1.UseVisualStyleBackColor = False
    '
    'TabPage24
    '
    Me.TabPage24.Controls.Add(Me.PnlPartners)
    Me.TabPage24.Location = New System.Drawing.Point(4, 26)
    Me.TabPage24.Name = "TabPage24"
    Me.TabPage24.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage24.Size = New System.Drawing.Size(791, 396)
    Me.TabPage24.TabIndex = 9
    Me.TabPage24.Text = "Soporte Partners"
    Me.TabPage24.UseVisualStyleBackColor = True
    '
    'PnlPartners
    '
    Me.PnlPartners.Controls.Add(Me.GroupBox13)
    Me.PnlPartners.Controls.Add(Me.Label160)
    Me.PnlPartners.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PnlPartners.Enabled = False
    Me.PnlPartners.Location = New System.Drawing.Point(3, 3)
    Me.PnlPartners.Name = "PnlPartners"
    Me.PnlPartners.Size = New System.Drawing.Size(785, 390)
    Me.PnlPartners.TabIndex = 0
    Me.PnlPartners.Visible = False
    '
    'GroupBox13
    '
    Me.GroupBox13.Controls.Add(Me.btnAtrasar10)
    Me.GroupBox13.Controls.Add(Me.btnKillAct)
    Me.GroupBox13.Controls.Add(Me.btnImplemenCtrlCobro)
    Me.GroupBox13.Controls.Add(Me.btnAtrasar1)
    Me.GroupBox13.Controls.Add(Me.BtnResetKets)
    Me.GroupBox13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox13.Location = New System.Drawing.Point(15, 41)
    Me.GroupBox13.Name = "GroupBox13"
    Me.GroupBox13.Size = New System.Drawing.Size(238, 305)
    Me.GroupBox13.TabIndex = 315
    Me.GroupBox13.TabStop = False
    Me.GroupBox13.Text = "Funciones de Seguridad"
    '
    'btnAtrasar10
    '
    Me.btnAtrasar10.Location = New System.Drawing.Point(16, 132)
    Me.btnAtrasar10.Name = "btnAtrasar10"
    Me.btnAtrasar10.Size = New System.Drawing.Size(198, 66)
    Me.btnAtrasar10.TabIndex = 320
    Me.btnAtrasar10.Text = "Atrasar 10 niveles a la versión de Base de Datos"
    Me.btnAtrasar10.UseVisualStyleBackColor = True
    '
    'btnKillAct
    '
    Me.btnKillAct.Location = New System.Drawing.Point(16, 260)
    Me.btnKillAct.Name = "btnKillAct"
    Me.btnKillAct.Size = New System.Drawing.Size(198, 30)
    Me.btnKillAct.TabIndex = 319
    Me.btnKillAct.Text = "Eliminar todas las activaciones"
    Me.btnKillAct.UseVisualStyleBackColor = True
    '
    'btnImplemenCtrlCobro
    '
    Me.btnImplemenCtrlCobro.Location = New System.Drawing.Point(16, 204)
    Me.btnImplemenCtrlCobro.Name = "btnImplemenCtrlCobro"
    Me.btnImplemenCtrlCobro.Size = New System.Drawing.Size(198, 30)
    Me.btnImplemenCtrlCobro.TabIndex = 318
    Me.btnImplemenCtrlCobro.Text = "Implementar Control de Cobro"
    Me.btnImplemenCtrlCobro.UseVisualStyleBackColor = True
    '
    'btnAtrasar1
    '
    Me.btnAtrasar1.Location = New System.Drawing.Point(16, 60)
    Me.btnAtrasar1.Name = "btnAtrasar1"
    Me.btnAtrasar1.Size = New System.Drawing.Size(198, 66)
    Me.btnAtrasar1.TabIndex = 317
    Me.btnAtrasar1.Text = "Atrasar 1 nivel a la versión de Base de Datos"
    Me.btnAtrasar1.UseVisualStyleBackColor = True
    '
    'BtnResetKets
    '
    Me.BtnResetKets.Location = New System.Drawing.Point(16, 24)
    Me.BtnResetKets.Name = "BtnResetKets"
    Me.BtnResetKets.Size = New System.Drawing.Size(198, 30)
    Me.BtnResetKets.TabIndex = 316
    Me.BtnResetKets.Text = "Resetear todas las Claves"
    Me.BtnResetKets.UseVisualStyleBackColor = True
    '
    'Label160
    '
    Me.Label160.BackColor = System.Drawing.Color.DarkOliveGreen
    Me.Label160.Dock = System.Windows.Forms.DockStyle.Top
    Me.Label160.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
    Me.Label160.ForeColor = System.Drawing.Color.White
    Me.Label160.Location = New System.Drawing.Point(0, 0)
    Me.Label160.Name = "Label160"
    Me.Label160.Size = New System.Drawing.Size(785, 28)
    Me.Label160.TabIndex = 314
    Me.Label160.Text = "Información Clasificada solo para Partner Autorizado"
    Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'StatusStrip1
    '
    Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4})
    Me.StatusStrip1.Location = New System.Drawing.Point(0, 471)
    Me.StatusStrip1.Name = "StatusStrip1"
    Me.StatusStrip1.Size = New System.Drawing.Size(805, 22)
    Me.StatusStrip1.TabIndex = 51
    Me.StatusStrip1.Text = "StatusStrip1"
    '
    'ToolStripStatusLabel1
    '
    Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
    Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(187, 17)
    Me.ToolStripStatusLabel1.Text = "Diseñado por: Sistemas DordaBex, C.A."
    '
    'ToolStripStatusLabel2
    '
    Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Blue
    Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
    Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(41, 17)
    Me.ToolStripStatusLabel2.Text = "Nueva"
    '
    'ToolStripStatusLabel3
    '
    Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
    Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(54, 17)
    Me.ToolStripStatusLabel3.Text = "Revisado"
    '
    'ToolStripStatusLabel4
    '
    Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
    Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(31, 17)
    Me.ToolStripStatusLabel4.Text = "........"
    '
    'ToolStrip1
    '
    Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
    Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlmodif, Me.ToolStripSeparator11, Me.TlSoporte, Me.ToolStripSeparator5, Me.tlsave, Me.ToolStripSeparator3, Me.tlexit})
    Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
    Me.ToolStrip1.Name = "ToolStrip1"
    Me.ToolStrip1.Size = New System.Drawing.Size(805, 39)
    Me.ToolStrip1.TabIndex = 52
    Me.ToolStrip1.Text = "ToolStrip1"
    '
    'tlmodif
    '
    Me.tlmodif.Image = My.Resources.Resources.style_edit
    Me.tlmodif.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.tlmodif.Name = "tlmodif"
    Me.tlmodif.Size = New System.Drawing.Size(134, 36)
    Me.tlmodif.Text = "Modificar Valores"
    Me.tlmodif.ToolTipText = "Modificar Valores"
    '
    'ToolStripSeparator11
    '
    Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
    Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 39)
    '
    'TlSoporte
    '
    Me.TlSoporte.Image = My.Resources.Resources.cog_error
    Me.TlSoporte.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.TlSoporte.Name = "TlSoporte"
    Me.TlSoporte.Size = New System.Drawing.Size(84, 36)
    Me.TlSoporte.Text = "Soporte"
    Me.TlSoporte.ToolTipText = "Soporte del Producto"
    '
    'ToolStripSeparator5
    '
    Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
    Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
    '
    'tlsave
    '
    Me.tlsave.Enabled = False
    Me.tlsave.Image = My.Resources.Resources.disk
    Me.tlsave.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.tlsave.Name = "tlsave"
    Me.tlsave.Size = New System.Drawing.Size(190, 36)
    Me.tlsave.Text = "Guardar los Cambios  y Salir"
    Me.tlsave.ToolTipText = "Salir y Guardar los Cambios"
    '
    'ToolStripSeparator3
    '
    Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
    Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
    '
    'tlexit
    '
    Me.tlexit.Image = My.Resources.Resources.door_out
    Me.tlexit.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.tlexit.Name = "tlexit"
    Me.tlexit.Size = New System.Drawing.Size(65, 36)
    Me.tlexit.Text = "Salir"
    Me.tlexit.ToolTipText = "Salir sin Guardar los cambios"
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.ColumnCount = 1
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.TabMain, 0, 1)
    Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 2
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(805, 471)
    Me.TableLayoutPanel1.TabIndex = 53
    '
    'setup
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(805, 493)
    Me.Controls.Add(Me.TableLayoutPanel1)
    Me.Controls.Add(Me.StatusStrip1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimumSize = New System.Drawing.Size(780, 500)
    Me.Name = "setup"
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Configuración del Programa"
    Me.TabMain.ResumeLayout(False)
    Me.TabPage1.ResumeLayout(False)
    Me.TabPage1.PerformLayout()
    CType(Me.pboxlogo, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabPage9.ResumeLayout(False)
    Me.TabPage9.PerformLayout()
    Me.TabPage2.ResumeLayout(False)
    Me.TabPage2.PerformLayout()
    Me.g8.ResumeLayout(False)
    Me.g8.PerformLayout()
    CType(Me.NucopiasInf, System.ComponentModel.ISupportInitialize).EndInit()
    Me.G7.ResumeLayout(False)
    Me.G7.PerformLayout()
    CType(Me.nucopiaRec, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabPage3.ResumeLayout(False)
    Me.tb1.ResumeLayout(False)
    Me.TableLayoutPanel2.ResumeLayout(False)
    Me.TableLayoutPanel2.PerformLayout()
    Me.Panel2.ResumeLayout(False)
    Me.TabPage4.ResumeLayout(False)
    Me.TabPage4.PerformLayout()
    Me.TabPage5.ResumeLayout(False)
    Me.TabPage5.PerformLayout()
    Me.TabPage7.ResumeLayout(False)
    Me.TabPage7.PerformLayout()
    Me.TabPage6.ResumeLayout(False)
    Me.TabPage6.PerformLayout()
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    Me.TabPage8.ResumeLayout(False)
    Me.TabPage8.PerformLayout()
    Me.TabPage24.ResumeLayout(False)
    Me.PnlPartners.ResumeLayout(False)
    Me.GroupBox13.ResumeLayout(False)
    Me.StatusStrip1.ResumeLayout(False)
    Me.StatusStrip1.PerformLayout()
    Me.ToolStrip1.ResumeLayout(False)
    Me.ToolStrip1.PerformLayout()
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.TableLayoutPanel1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

End Sub
End Class
