<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UsuariosF
#Region "Código generado por el Diseñador de Windows Forms "
	Public Sub New()
		MyBase.New()
		'El Diseñador de Windows Forms requiere esta llamada.
		InitializeComponent()
	End Sub
	'Form reemplaza a Dispose para limpiar la lista de componentes.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents cmbmasteR As System.Windows.Forms.ComboBox
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents LVw1 As System.Windows.Forms.ListView
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents mnufile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnunuevo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnudmo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnudelete As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuline As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuexit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents IM1 As System.Windows.Forms.ImageList
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmnuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents cddmo As System.Windows.Forms.ToolStripButton
    Friend WithEvents cddelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdsave As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdcancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents lblpermisos As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Public WithEvents LVpermisos As System.Windows.Forms.ListView
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UsuariosF))
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me.cmbmasteR = New System.Windows.Forms.ComboBox()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LVw1 = New System.Windows.Forms.ListView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnufile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnunuevo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudmo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuline = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuexit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.IM1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmnuevo = New System.Windows.Forms.ToolStripButton()
        Me.cddmo = New System.Windows.Forms.ToolStripButton()
        Me.cddelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdcancel = New System.Windows.Forms.ToolStripButton()
        Me.cmdsave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LVpermisos = New System.Windows.Forms.ListView()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.lblpermisos = New System.Windows.Forms.Label()
        Me.MainMenu1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Text3
        '
        Me.Text3.AcceptsReturn = True
        Me.Text3.BackColor = System.Drawing.SystemColors.Window
        Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text3.Enabled = False
        Me.Text3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text3.Location = New System.Drawing.Point(256, 154)
        Me.Text3.MaxLength = 20
        Me.Text3.Name = "Text3"
        Me.Text3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text3.Size = New System.Drawing.Size(185, 25)
        Me.Text3.TabIndex = 13
        '
        'cmbmasteR
        '
        Me.cmbmasteR.BackColor = System.Drawing.SystemColors.Window
        Me.cmbmasteR.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbmasteR.Enabled = False
        Me.cmbmasteR.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbmasteR.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbmasteR.Location = New System.Drawing.Point(256, 185)
        Me.cmbmasteR.Name = "cmbmasteR"
        Me.cmbmasteR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbmasteR.Size = New System.Drawing.Size(185, 25)
        Me.cmbmasteR.TabIndex = 14
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.Enabled = False
        Me.Text2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text2.Location = New System.Drawing.Point(256, 125)
        Me.Text2.MaxLength = 20
        Me.Text2.Name = "Text2"
        Me.Text2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(185, 25)
        Me.Text2.TabIndex = 12
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.Enabled = False
        Me.Text1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(256, 97)
        Me.Text1.MaxLength = 50
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(185, 25)
        Me.Text1.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(140, 157)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(110, 17)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Repetir Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(130, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(120, 17)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Nivel de Seguridad"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(186, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(64, 17)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Password"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(197, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(53, 17)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Usuario"
        '
        'LVw1
        '
        Me.LVw1.BackColor = System.Drawing.SystemColors.Window
        Me.LVw1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LVw1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LVw1.HideSelection = False
        Me.LVw1.LabelEdit = True
        Me.LVw1.Location = New System.Drawing.Point(12, 225)
        Me.LVw1.Name = "LVw1"
        Me.LVw1.Size = New System.Drawing.Size(429, 162)
        Me.LVw1.TabIndex = 19
        Me.LVw1.UseCompatibleStateImageBehavior = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.DimGray
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(133, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(308, 25)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Acceso Total"
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnufile})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(690, 24)
        Me.MainMenu1.TabIndex = 21
        '
        'mnufile
        '
        Me.mnufile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnunuevo, Me.mnudmo, Me.mnudelete, Me.mnuline, Me.mnuexit})
        Me.mnufile.Name = "mnufile"
        Me.mnufile.Size = New System.Drawing.Size(60, 20)
        Me.mnufile.Text = "&Archivo"
        '
        'mnunuevo
        '
        Me.mnunuevo.Name = "mnunuevo"
        Me.mnunuevo.Size = New System.Drawing.Size(168, 22)
        Me.mnunuevo.Text = "&Nuevo Usuario"
        '
        'mnudmo
        '
        Me.mnudmo.Enabled = False
        Me.mnudmo.Name = "mnudmo"
        Me.mnudmo.Size = New System.Drawing.Size(168, 22)
        Me.mnudmo.Text = "&Modificar Usuario"
        '
        'mnudelete
        '
        Me.mnudelete.Enabled = False
        Me.mnudelete.Name = "mnudelete"
        Me.mnudelete.Size = New System.Drawing.Size(168, 22)
        Me.mnudelete.Text = "&Eliminar"
        '
        'mnuline
        '
        Me.mnuline.Name = "mnuline"
        Me.mnuline.Size = New System.Drawing.Size(165, 6)
        '
        'mnuexit
        '
        Me.mnuexit.Name = "mnuexit"
        Me.mnuexit.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.mnuexit.Size = New System.Drawing.Size(168, 22)
        Me.mnuexit.Text = "&Salir"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(9, 205)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(113, 17)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Lista de Usuarios"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 94)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(115, 111)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'IM1
        '
        Me.IM1.ImageStream = CType(resources.GetObject("IM1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IM1.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IM1.Images.SetKeyName(0, "")
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Purple
        Me.Label8.Location = New System.Drawing.Point(9, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(211, 14)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Mínimo Privilegio"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Usuario"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 13)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Usuario Avanzado"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 117)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 13)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "Auditor"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(9, 175)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 13)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Administrador"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(9, 228)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(82, 13)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "Acceso Total"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuevo, Me.cddmo, Me.cddelete, Me.ToolStripSeparator2, Me.cmdcancel, Me.cmdsave, Me.ToolStripSeparator3, Me.ToolStripButton10, Me.ToolStripSeparator6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(690, 39)
        Me.ToolStrip1.TabIndex = 211
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmnuevo
        '
        Me.cmnuevo.Image = My.Resources.Resources.page_white
        Me.cmnuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmnuevo.Name = "cmnuevo"
        Me.cmnuevo.Size = New System.Drawing.Size(36, 36)
        Me.cmnuevo.ToolTipText = "Crear Nuevo Usuario"
        '
        'cddmo
        '
        Me.cddmo.Enabled = False
        Me.cddmo.Image = My.Resources.Resources.style_edit
        Me.cddmo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cddmo.Name = "cddmo"
        Me.cddmo.Size = New System.Drawing.Size(36, 36)
        Me.cddmo.ToolTipText = "Editar Datos del Usuario"
        '
        'cddelete
        '
        Me.cddelete.Enabled = False
        Me.cddelete.Image = My.Resources.Resources.cross
        Me.cddelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cddelete.Name = "cddelete"
        Me.cddelete.Size = New System.Drawing.Size(36, 36)
        Me.cddelete.ToolTipText = "Eliminar Usuario"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'cmdcancel
        '
        Me.cmdcancel.Enabled = False
        Me.cmdcancel.Image = My.Resources.Resources.diskcancel
        Me.cmdcancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Size = New System.Drawing.Size(94, 36)
        Me.cmdcancel.Text = "&Cancelar"
        Me.cmdcancel.ToolTipText = "Cancelar Creación e Edición"
        '
        'cmdsave
        '
        Me.cmdsave.Enabled = False
        Me.cmdsave.Image = My.Resources.Resources.disk
        Me.cmdsave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdsave.Name = "cmdsave"
        Me.cmdsave.Size = New System.Drawing.Size(92, 36)
        Me.cmdsave.Text = "&Guardar"
        Me.cmdsave.ToolTipText = "Guardar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.Image = My.Resources.Resources.door_out
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(69, 36)
        Me.ToolStripButton10.Text = "Salir"
        Me.ToolStripButton10.ToolTipText = "Cerrar esta Ventana"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 39)
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Gainsboro
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(12, 66)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(120, 25)
        Me.Label18.TabIndex = 212
        Me.Label18.Text = "Acceso Total"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(447, 66)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(241, 321)
        Me.TabControl1.TabIndex = 213
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(233, 291)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Niveles de Seguridad"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(9, 255)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(211, 14)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "Equivalente:  Propietario - Presidente"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Purple
        Me.Label17.Location = New System.Drawing.Point(9, 241)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(211, 14)
        Me.Label17.TabIndex = 44
        Me.Label17.Text = "Maximo Privilegio (Todos los permisos)"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.Location = New System.Drawing.Point(9, 202)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(211, 14)
        Me.Label21.TabIndex = 43
        Me.Label21.Text = "Equivalente:  Gerente"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Purple
        Me.Label22.Location = New System.Drawing.Point(9, 188)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(211, 14)
        Me.Label22.TabIndex = 42
        Me.Label22.Text = "Alto Privilegio (Crea, edita, elimina)"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(9, 144)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(211, 14)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "Equivalente:  Contador - Auditor"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Purple
        Me.Label20.Location = New System.Drawing.Point(9, 130)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(211, 14)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "Alto Privilegio (Solo visualización)"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(9, 89)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(211, 14)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Equivalente:  Encargado - Supervisor"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Purple
        Me.Label19.Location = New System.Drawing.Point(9, 75)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(211, 14)
        Me.Label19.TabIndex = 38
        Me.Label19.Text = "Medio Privilegio"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(9, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(211, 14)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Equivalente:  Vendedor"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.lblpermisos)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(233, 291)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Permisos"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LVpermisos)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Location = New System.Drawing.Point(7, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(220, 249)
        Me.Panel1.TabIndex = 23
        '
        'LVpermisos
        '
        Me.LVpermisos.BackColor = System.Drawing.SystemColors.Window
        Me.LVpermisos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LVpermisos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LVpermisos.Enabled = False
        Me.LVpermisos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LVpermisos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LVpermisos.HideSelection = False
        Me.LVpermisos.LargeImageList = Me.IM1
        Me.LVpermisos.Location = New System.Drawing.Point(0, 0)
        Me.LVpermisos.Name = "LVpermisos"
        Me.LVpermisos.Size = New System.Drawing.Size(220, 249)
        Me.LVpermisos.SmallImageList = Me.IM1
        Me.LVpermisos.TabIndex = 23
        Me.LVpermisos.UseCompatibleStateImageBehavior = False
        Me.LVpermisos.View = System.Windows.Forms.View.Details
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(19, 97)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(93, 21)
        Me.CheckBox1.TabIndex = 22
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'lblpermisos
        '
        Me.lblpermisos.BackColor = System.Drawing.Color.DimGray
        Me.lblpermisos.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblpermisos.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpermisos.ForeColor = System.Drawing.Color.White
        Me.lblpermisos.Location = New System.Drawing.Point(3, 5)
        Me.lblpermisos.Name = "lblpermisos"
        Me.lblpermisos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblpermisos.Size = New System.Drawing.Size(224, 25)
        Me.lblpermisos.TabIndex = 21
        Me.lblpermisos.Text = "Acceso Total"
        '
        'UsuariosF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(690, 399)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.LVw1)
        Me.Controls.Add(Me.Text3)
        Me.Controls.Add(Me.cmbmasteR)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(631, 414)
        Me.Name = "UsuariosF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Usuarios y Permisos"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
