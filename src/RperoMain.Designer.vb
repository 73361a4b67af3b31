<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RperoMain
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RperoMain))
        Me.Pread = New System.Windows.Forms.Panel()
        Me.TxtInforma = New System.Windows.Forms.RichTextBox()
        Me.ChkOk = New System.Windows.Forms.CheckBox()
        Me.CmbOpciones = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnContinuar = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me._Label1_12 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.PActivai = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtDir = New System.Windows.Forms.TextBox()
        Me.lblintent = New System.Windows.Forms.Label()
        Me.Lblinformo = New System.Windows.Forms.Label()
        Me.LblPaisNro = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txtcertificate = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtEmpresa = New System.Windows.Forms.TextBox()
        Me.Txtcd = New System.Windows.Forms.TextBox()
        Me.Txtrif = New System.Windows.Forms.TextBox()
        Me.txtcountry = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txtcity = New System.Windows.Forms.TextBox()
        Me.Txtstate = New System.Windows.Forms.TextBox()
        Me.Txttel = New System.Windows.Forms.TextBox()
        Me.Txtcorreo = New System.Windows.Forms.TextBox()
        Me._Label1_7 = New System.Windows.Forms.Label()
        Me._Label1_8 = New System.Windows.Forms.Label()
        Me._Label1_10 = New System.Windows.Forms.Label()
        Me._Label1_11 = New System.Windows.Forms.Label()
        Me.pb1 = New System.Windows.Forms.ProgressBar()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnActive = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.chkCaja = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Pread.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PActivai.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pread
        '
        Me.Pread.Controls.Add(Me.TxtInforma)
        Me.Pread.Controls.Add(Me.ChkOk)
        Me.Pread.Controls.Add(Me.CmbOpciones)
        Me.Pread.Controls.Add(Me.Label4)
        Me.Pread.Controls.Add(Me.BtnContinuar)
        Me.Pread.Controls.Add(Me.Command3)
        Me.Pread.Controls.Add(Me._Label1_12)
        Me.Pread.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pread.Location = New System.Drawing.Point(3, 3)
        Me.Pread.Name = "Pread"
        Me.Pread.Size = New System.Drawing.Size(81, 94)
        Me.Pread.TabIndex = 1
        '
        'TxtInforma
        '
        Me.TxtInforma.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtInforma.Location = New System.Drawing.Point(24, 46)
        Me.TxtInforma.Name = "TxtInforma"
        Me.TxtInforma.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.TxtInforma.Size = New System.Drawing.Size(732, 332)
        Me.TxtInforma.TabIndex = 2
        Me.TxtInforma.Text = ""
        '
        'ChkOk
        '
        Me.ChkOk.AutoSize = True
        Me.ChkOk.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ChkOk.Location = New System.Drawing.Point(24, 398)
        Me.ChkOk.Name = "ChkOk"
        Me.ChkOk.Size = New System.Drawing.Size(310, 25)
        Me.ChkOk.TabIndex = 3
        Me.ChkOk.Text = "Si, Estoy completamente de acuerdo."
        Me.ChkOk.UseVisualStyleBackColor = True
        '
        'CmbOpciones
        '
        Me.CmbOpciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOpciones.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.CmbOpciones.FormattingEnabled = True
        Me.CmbOpciones.Location = New System.Drawing.Point(146, 11)
        Me.CmbOpciones.Name = "CmbOpciones"
        Me.CmbOpciones.Size = New System.Drawing.Size(610, 29)
        Me.CmbOpciones.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(20, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 19)
        Me.Label4.TabIndex = 395
        Me.Label4.Text = "Metodo de Uso"
        '
        'BtnContinuar
        '
        Me.BtnContinuar.Enabled = False
        Me.BtnContinuar.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnContinuar.ForeColor = System.Drawing.Color.Blue
        Me.BtnContinuar.Location = New System.Drawing.Point(398, 384)
        Me.BtnContinuar.Name = "BtnContinuar"
        Me.BtnContinuar.Size = New System.Drawing.Size(356, 50)
        Me.BtnContinuar.TabIndex = 4
        Me.BtnContinuar.Text = "Continuar"
        Me.BtnContinuar.UseVisualStyleBackColor = True
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(306, 663)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(137, 25)
        Me.Command3.TabIndex = 52
        Me.Command3.Text = "&Salir"
        Me.Command3.UseVisualStyleBackColor = False
        '
        '_Label1_12
        '
        Me._Label1_12.AutoSize = True
        Me._Label1_12.BackColor = System.Drawing.Color.Transparent
        Me._Label1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_12.Location = New System.Drawing.Point(15, 268)
        Me._Label1_12.Name = "_Label1_12"
        Me._Label1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_12.Size = New System.Drawing.Size(0, 17)
        Me._Label1_12.TabIndex = 58
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(3, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(130, 101)
        Me.PictureBox2.TabIndex = 392
        Me.PictureBox2.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(954, 615)
        Me.TableLayoutPanel1.TabIndex = 393
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(948, 95)
        Me.Panel1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(152, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(324, 25)
        Me.Label2.TabIndex = 394
        Me.Label2.Text = "Acuerdo de Uso del Licenciamiento"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(151, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(468, 32)
        Me.Label1.TabIndex = 393
        Me.Label1.Text = "Activación y Legalización  de Productos"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Pread)
        Me.FlowLayoutPanel1.Controls.Add(Me.PActivai)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 104)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(948, 508)
        Me.FlowLayoutPanel1.TabIndex = 3
        '
        'PActivai
        '
        Me.PActivai.Controls.Add(Me.Label14)
        Me.PActivai.Controls.Add(Me.chkCaja)
        Me.PActivai.Controls.Add(Me.Label15)
        Me.PActivai.Controls.Add(Me.Label12)
        Me.PActivai.Controls.Add(Me.TxtDir)
        Me.PActivai.Controls.Add(Me.lblintent)
        Me.PActivai.Controls.Add(Me.Lblinformo)
        Me.PActivai.Controls.Add(Me.LblPaisNro)
        Me.PActivai.Controls.Add(Me.Label11)
        Me.PActivai.Controls.Add(Me.Label10)
        Me.PActivai.Controls.Add(Me.Label8)
        Me.PActivai.Controls.Add(Me.Label9)
        Me.PActivai.Controls.Add(Me.Txtcertificate)
        Me.PActivai.Controls.Add(Me.Label7)
        Me.PActivai.Controls.Add(Me.Label13)
        Me.PActivai.Controls.Add(Me.TxtEmpresa)
        Me.PActivai.Controls.Add(Me.Txtcd)
        Me.PActivai.Controls.Add(Me.Txtrif)
        Me.PActivai.Controls.Add(Me.txtcountry)
        Me.PActivai.Controls.Add(Me.Label6)
        Me.PActivai.Controls.Add(Me.Txtcity)
        Me.PActivai.Controls.Add(Me.Txtstate)
        Me.PActivai.Controls.Add(Me.Txttel)
        Me.PActivai.Controls.Add(Me.Txtcorreo)
        Me.PActivai.Controls.Add(Me._Label1_7)
        Me.PActivai.Controls.Add(Me._Label1_8)
        Me.PActivai.Controls.Add(Me._Label1_10)
        Me.PActivai.Controls.Add(Me._Label1_11)
        Me.PActivai.Controls.Add(Me.pb1)
        Me.PActivai.Controls.Add(Me.BtnBack)
        Me.PActivai.Controls.Add(Me.Label3)
        Me.PActivai.Controls.Add(Me.BtnActive)
        Me.PActivai.Controls.Add(Me.Button2)
        Me.PActivai.Controls.Add(Me.Label5)
        Me.PActivai.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PActivai.Location = New System.Drawing.Point(90, 3)
        Me.PActivai.Name = "PActivai"
        Me.PActivai.Size = New System.Drawing.Size(778, 444)
        Me.PActivai.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.Location = New System.Drawing.Point(199, 236)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(134, 19)
        Me.Label15.TabIndex = 423
        Me.Label15.Text = "Datos de la Empresa"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(113, 175)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(121, 19)
        Me.Label12.TabIndex = 420
        Me.Label12.Text = "Correo Electronico"
        '
        'TxtDir
        '
        Me.TxtDir.AcceptsReturn = True
        Me.TxtDir.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDir.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDir.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDir.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TxtDir.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDir.Location = New System.Drawing.Point(238, 146)
        Me.TxtDir.MaxLength = 200
        Me.TxtDir.Name = "TxtDir"
        Me.TxtDir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDir.Size = New System.Drawing.Size(516, 25)
        Me.TxtDir.TabIndex = 419
        '
        'lblintent
        '
        Me.lblintent.BackColor = System.Drawing.Color.Transparent
        Me.lblintent.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblintent.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblintent.ForeColor = System.Drawing.Color.Maroon
        Me.lblintent.Location = New System.Drawing.Point(456, 333)
        Me.lblintent.Name = "lblintent"
        Me.lblintent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblintent.Size = New System.Drawing.Size(298, 22)
        Me.lblintent.TabIndex = 418
        Me.lblintent.Text = "Proceso de Activación"
        Me.lblintent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lblinformo
        '
        Me.Lblinformo.AutoSize = True
        Me.Lblinformo.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Lblinformo.ForeColor = System.Drawing.Color.Green
        Me.Lblinformo.Location = New System.Drawing.Point(235, 16)
        Me.Lblinformo.Name = "Lblinformo"
        Me.Lblinformo.Size = New System.Drawing.Size(63, 15)
        Me.Lblinformo.TabIndex = 395
        Me.Lblinformo.Text = "Preparar ..."
        Me.Lblinformo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPaisNro
        '
        Me.LblPaisNro.AutoSize = True
        Me.LblPaisNro.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaisNro.ForeColor = System.Drawing.Color.DimGray
        Me.LblPaisNro.Location = New System.Drawing.Point(584, 44)
        Me.LblPaisNro.Name = "LblPaisNro"
        Me.LblPaisNro.Size = New System.Drawing.Size(17, 19)
        Me.LblPaisNro.TabIndex = 417
        Me.LblPaisNro.Text = "0"
        Me.LblPaisNro.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Maroon
        Me.Label11.Location = New System.Drawing.Point(151, 409)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(243, 13)
        Me.Label11.TabIndex = 118
        Me.Label11.Text = "Estos datos aparecen en su Certificado Digital"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(147, 373)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(87, 27)
        Me.Label10.TabIndex = 120
        Me.Label10.Text = "Certificado"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(145, 341)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(87, 27)
        Me.Label8.TabIndex = 121
        Me.Label8.Text = "Licencia"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(160, 322)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(161, 19)
        Me.Label9.TabIndex = 416
        Me.Label9.Text = "Datos del Licenciamiento"
        '
        'Txtcertificate
        '
        Me.Txtcertificate.AcceptsReturn = True
        Me.Txtcertificate.BackColor = System.Drawing.SystemColors.Window
        Me.Txtcertificate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txtcertificate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txtcertificate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txtcertificate.Location = New System.Drawing.Point(238, 375)
        Me.Txtcertificate.MaxLength = 10
        Me.Txtcertificate.Name = "Txtcertificate"
        Me.Txtcertificate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtcertificate.Size = New System.Drawing.Size(156, 25)
        Me.Txtcertificate.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(106, 288)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(126, 19)
        Me.Label7.TabIndex = 415
        Me.Label7.Text = "Rif"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(106, 261)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(126, 19)
        Me.Label13.TabIndex = 413
        Me.Label13.Text = "Nombre Empresa"
        '
        'TxtEmpresa
        '
        Me.TxtEmpresa.AcceptsReturn = True
        Me.TxtEmpresa.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmpresa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEmpresa.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmpresa.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TxtEmpresa.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmpresa.Location = New System.Drawing.Point(238, 258)
        Me.TxtEmpresa.MaxLength = 100
        Me.TxtEmpresa.Name = "TxtEmpresa"
        Me.TxtEmpresa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmpresa.Size = New System.Drawing.Size(516, 25)
        Me.TxtEmpresa.TabIndex = 10
        '
        'Txtcd
        '
        Me.Txtcd.AcceptsReturn = True
        Me.Txtcd.BackColor = System.Drawing.SystemColors.Window
        Me.Txtcd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txtcd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txtcd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txtcd.Location = New System.Drawing.Point(238, 344)
        Me.Txtcd.MaxLength = 10
        Me.Txtcd.Name = "Txtcd"
        Me.Txtcd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtcd.Size = New System.Drawing.Size(156, 25)
        Me.Txtcd.TabIndex = 12
        '
        'Txtrif
        '
        Me.Txtrif.AcceptsReturn = True
        Me.Txtrif.BackColor = System.Drawing.SystemColors.Window
        Me.Txtrif.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txtrif.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txtrif.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Txtrif.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txtrif.Location = New System.Drawing.Point(238, 284)
        Me.Txtrif.MaxLength = 22
        Me.Txtrif.Name = "Txtrif"
        Me.Txtrif.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtrif.Size = New System.Drawing.Size(195, 29)
        Me.Txtrif.TabIndex = 11
        '
        'txtcountry
        '
        Me.txtcountry.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtcountry.FormattingEnabled = True
        Me.txtcountry.Location = New System.Drawing.Point(238, 41)
        Me.txtcountry.Name = "txtcountry"
        Me.txtcountry.Size = New System.Drawing.Size(340, 25)
        Me.txtcountry.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(199, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(33, 19)
        Me.Label6.TabIndex = 404
        Me.Label6.Text = "Pais"
        '
        'Txtcity
        '
        Me.Txtcity.AcceptsReturn = True
        Me.Txtcity.BackColor = System.Drawing.SystemColors.Window
        Me.Txtcity.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txtcity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txtcity.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Txtcity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txtcity.Location = New System.Drawing.Point(238, 94)
        Me.Txtcity.MaxLength = 50
        Me.Txtcity.Name = "Txtcity"
        Me.Txtcity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtcity.Size = New System.Drawing.Size(341, 25)
        Me.Txtcity.TabIndex = 7
        '
        'Txtstate
        '
        Me.Txtstate.AcceptsReturn = True
        Me.Txtstate.BackColor = System.Drawing.SystemColors.Window
        Me.Txtstate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txtstate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txtstate.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Txtstate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txtstate.Location = New System.Drawing.Point(238, 68)
        Me.Txtstate.MaxLength = 70
        Me.Txtstate.Name = "Txtstate"
        Me.Txtstate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtstate.Size = New System.Drawing.Size(341, 25)
        Me.Txtstate.TabIndex = 6
        '
        'Txttel
        '
        Me.Txttel.AcceptsReturn = True
        Me.Txttel.BackColor = System.Drawing.SystemColors.Window
        Me.Txttel.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txttel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txttel.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Txttel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txttel.Location = New System.Drawing.Point(238, 120)
        Me.Txttel.MaxLength = 100
        Me.Txttel.Name = "Txttel"
        Me.Txttel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txttel.Size = New System.Drawing.Size(341, 25)
        Me.Txttel.TabIndex = 8
        '
        'Txtcorreo
        '
        Me.Txtcorreo.AcceptsReturn = True
        Me.Txtcorreo.BackColor = System.Drawing.SystemColors.Window
        Me.Txtcorreo.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.Txtcorreo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txtcorreo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Txtcorreo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txtcorreo.Location = New System.Drawing.Point(238, 172)
        Me.Txtcorreo.MaxLength = 100
        Me.Txtcorreo.Name = "Txtcorreo"
        Me.Txtcorreo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtcorreo.Size = New System.Drawing.Size(341, 25)
        Me.Txtcorreo.TabIndex = 9
        '
        '_Label1_7
        '
        Me._Label1_7.AutoSize = True
        Me._Label1_7.BackColor = System.Drawing.Color.Transparent
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(182, 97)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(52, 19)
        Me._Label1_7.TabIndex = 402
        Me._Label1_7.Text = "Ciudad"
        '
        '_Label1_8
        '
        Me._Label1_8.AutoSize = True
        Me._Label1_8.BackColor = System.Drawing.Color.Transparent
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(184, 71)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(50, 19)
        Me._Label1_8.TabIndex = 401
        Me._Label1_8.Text = "Estado"
        '
        '_Label1_10
        '
        Me._Label1_10.AutoSize = True
        Me._Label1_10.BackColor = System.Drawing.Color.Transparent
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(174, 123)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(60, 19)
        Me._Label1_10.TabIndex = 399
        Me._Label1_10.Text = "Teléfono"
        '
        '_Label1_11
        '
        Me._Label1_11.AutoSize = True
        Me._Label1_11.BackColor = System.Drawing.Color.Transparent
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_11.Location = New System.Drawing.Point(167, 149)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(65, 19)
        Me._Label1_11.TabIndex = 398
        Me._Label1_11.Text = "Dirección"
        '
        'pb1
        '
        Me.pb1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pb1.Location = New System.Drawing.Point(0, 428)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(778, 16)
        Me.pb1.TabIndex = 397
        '
        'BtnBack
        '
        Me.BtnBack.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnBack.ForeColor = System.Drawing.Color.MidnightBlue
        Me.BtnBack.Location = New System.Drawing.Point(18, 374)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(102, 49)
        Me.BtnBack.TabIndex = 15
        Me.BtnBack.Text = "Regresar"
        Me.BtnBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(20, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 19)
        Me.Label3.TabIndex = 395
        Me.Label3.Text = "Datos Generales"
        '
        'BtnActive
        '
        Me.BtnActive.Enabled = False
        Me.BtnActive.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnActive.ForeColor = System.Drawing.Color.MidnightBlue
        Me.BtnActive.Location = New System.Drawing.Point(410, 374)
        Me.BtnActive.Name = "BtnActive"
        Me.BtnActive.Size = New System.Drawing.Size(350, 49)
        Me.BtnActive.TabIndex = 14
        Me.BtnActive.Text = "Activar Licenciamiento"
        Me.BtnActive.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnActive.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(306, 663)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(137, 25)
        Me.Button2.TabIndex = 52
        Me.Button2.Text = "&Salir"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(15, 268)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(0, 17)
        Me.Label5.TabIndex = 58
        '
        'Timer1
        '
        '
        'chkCaja
        '
        Me.chkCaja.AutoSize = True
        Me.chkCaja.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.chkCaja.Location = New System.Drawing.Point(238, 203)
        Me.chkCaja.Name = "chkCaja"
        Me.chkCaja.Size = New System.Drawing.Size(188, 25)
        Me.chkCaja.TabIndex = 424
        Me.chkCaja.Text = "Equipo de Caja - POS"
        Me.chkCaja.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(447, 209)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(131, 15)
        Me.Label14.TabIndex = 425
        Me.Label14.Text = "*** Limitado por el Plan"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RperoMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(954, 615)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "RperoMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activación y Legalización de productos"
        Me.Pread.ResumeLayout(False)
        Me.Pread.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.PActivai.ResumeLayout(False)
        Me.PActivai.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pread As Panel
    Public WithEvents Command3 As Button
    Public WithEvents _Label1_12 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents Label4 As Label
    Friend WithEvents CmbOpciones As ComboBox
    Friend WithEvents ChkOk As CheckBox
    Friend WithEvents BtnContinuar As Button
    Friend WithEvents TxtInforma As RichTextBox
    Friend WithEvents PActivai As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents BtnActive As Button
    Public WithEvents Button2 As Button
    Public WithEvents Label5 As Label
    Friend WithEvents BtnBack As Button
    Friend WithEvents pb1 As ProgressBar
    Friend WithEvents txtcountry As ComboBox
    Public WithEvents Label6 As Label
    Public WithEvents Txtcity As TextBox
    Public WithEvents Txtstate As TextBox
    Public WithEvents Txttel As TextBox
    Public WithEvents Txtcorreo As TextBox
    Public WithEvents _Label1_7 As Label
    Public WithEvents _Label1_8 As Label
    Public WithEvents _Label1_10 As Label
    Public WithEvents _Label1_11 As Label
    Public WithEvents Label13 As Label
    Public WithEvents Label8 As Label
    Public WithEvents Label10 As Label
    Public WithEvents Label11 As Label
    Public WithEvents Txtcertificate As TextBox
    Public WithEvents Txtcd As TextBox
    Public WithEvents TxtEmpresa As TextBox
    Public WithEvents Txtrif As TextBox
    Public WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents LblPaisNro As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Lblinformo As Label
    Public WithEvents lblintent As Label
    Public WithEvents Label12 As Label
    Public WithEvents TxtDir As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents chkCaja As CheckBox
End Class
