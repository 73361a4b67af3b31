<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfiguraciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BasicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UsuariosYPermisosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BaseDeDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UtilidadesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FuncionesAvanzadasDeBaseDeDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopiaDeSeguridadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AyudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AyudaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuactivarSofware = New System.Windows.Forms.ToolStripMenuItem
        Me.lblempresa = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.btnconsulta = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btntecnicos = New System.Windows.Forms.Button
        Me.btnequipos = New System.Windows.Forms.Button
        Me.btncustomers = New System.Windows.Forms.Button
        Me.LblFecaja = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem, Me.AyudaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(252, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfiguraciónToolStripMenuItem, Me.CopiaDeSeguridadToolStripMenuItem, Me.ToolStripSeparator1, Me.SalirToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ArchivoToolStripMenuItem.Text = "&Archivo"
        '
        'ConfiguraciónToolStripMenuItem
        '
        Me.ConfiguraciónToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BasicaToolStripMenuItem, Me.UsuariosYPermisosToolStripMenuItem, Me.BaseDeDatosToolStripMenuItem, Me.UtilidadesToolStripMenuItem})
        Me.ConfiguraciónToolStripMenuItem.Name = "ConfiguraciónToolStripMenuItem"
        Me.ConfiguraciónToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ConfiguraciónToolStripMenuItem.Text = "Con&figuración"
        '
        'BasicaToolStripMenuItem
        '
        Me.BasicaToolStripMenuItem.Name = "BasicaToolStripMenuItem"
        Me.BasicaToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.BasicaToolStripMenuItem.Text = "Basica"
        '
        'UsuariosYPermisosToolStripMenuItem
        '
        Me.UsuariosYPermisosToolStripMenuItem.Name = "UsuariosYPermisosToolStripMenuItem"
        Me.UsuariosYPermisosToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.UsuariosYPermisosToolStripMenuItem.Text = "Usuarios y Permisos"
        '
        'BaseDeDatosToolStripMenuItem
        '
        Me.BaseDeDatosToolStripMenuItem.Name = "BaseDeDatosToolStripMenuItem"
        Me.BaseDeDatosToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.BaseDeDatosToolStripMenuItem.Text = "Servidor de Datos"
        '
        'UtilidadesToolStripMenuItem
        '
        Me.UtilidadesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FuncionesAvanzadasDeBaseDeDatosToolStripMenuItem})
        Me.UtilidadesToolStripMenuItem.Name = "UtilidadesToolStripMenuItem"
        Me.UtilidadesToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.UtilidadesToolStripMenuItem.Text = "Utilidades"
        '
        'FuncionesAvanzadasDeBaseDeDatosToolStripMenuItem
        '
        Me.FuncionesAvanzadasDeBaseDeDatosToolStripMenuItem.Name = "FuncionesAvanzadasDeBaseDeDatosToolStripMenuItem"
        Me.FuncionesAvanzadasDeBaseDeDatosToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        Me.FuncionesAvanzadasDeBaseDeDatosToolStripMenuItem.Text = "Funciones Avanzadas de Base de Datos"
        '
        'CopiaDeSeguridadToolStripMenuItem
        '
        Me.CopiaDeSeguridadToolStripMenuItem.Name = "CopiaDeSeguridadToolStripMenuItem"
        Me.CopiaDeSeguridadToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.CopiaDeSeguridadToolStripMenuItem.Text = "&Copia de Seguridad"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(174, 6)
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.SalirToolStripMenuItem.Text = "&Salir"
        '
        'AyudaToolStripMenuItem
        '
        Me.AyudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AyudaToolStripMenuItem1, Me.mnuactivarSofware})
        Me.AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        Me.AyudaToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.AyudaToolStripMenuItem.Text = "&Ayuda"
        '
        'AyudaToolStripMenuItem1
        '
        Me.AyudaToolStripMenuItem1.Name = "AyudaToolStripMenuItem1"
        Me.AyudaToolStripMenuItem1.Size = New System.Drawing.Size(166, 22)
        Me.AyudaToolStripMenuItem1.Text = "&Ayuda en Linea"
        '
        'mnuactivarSofware
        '
        Me.mnuactivarSofware.Name = "mnuactivarSofware"
        Me.mnuactivarSofware.Size = New System.Drawing.Size(166, 22)
        Me.mnuactivarSofware.Text = "Activar &Programa"
        '
        'lblempresa
        '
        Me.lblempresa.BackColor = System.Drawing.Color.Transparent
        Me.lblempresa.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblempresa.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblempresa.ForeColor = System.Drawing.Color.Gray
        Me.lblempresa.Location = New System.Drawing.Point(0, 178)
        Me.lblempresa.Name = "lblempresa"
        Me.lblempresa.Size = New System.Drawing.Size(252, 40)
        Me.lblempresa.TabIndex = 9
        Me.lblempresa.Text = "D3 Servicios" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "uiiuiuii"
        Me.lblempresa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.Button5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = My.Resources.Resources.door_out
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(0, 463)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(252, 44)
        Me.Button5.TabIndex = 10
        Me.Button5.Text = "Salir"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'btnconsulta
        '
        Me.btnconsulta.Enabled = False
        Me.btnconsulta.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btnconsulta.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnconsulta.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.btnconsulta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnconsulta.Image = My.Resources.Resources.page_find
        Me.btnconsulta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnconsulta.Location = New System.Drawing.Point(12, 221)
        Me.btnconsulta.Name = "btnconsulta"
        Me.btnconsulta.Size = New System.Drawing.Size(228, 44)
        Me.btnconsulta.TabIndex = 2
        Me.btnconsulta.Text = "Consulta de Equipos"
        Me.btnconsulta.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(252, 154)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'btntecnicos
        '
        Me.btntecnicos.Enabled = False
        Me.btntecnicos.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btntecnicos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btntecnicos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.btntecnicos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btntecnicos.Image = My.Resources.Resources.group_link
        Me.btntecnicos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntecnicos.Location = New System.Drawing.Point(12, 353)
        Me.btntecnicos.Name = "btntecnicos"
        Me.btntecnicos.Size = New System.Drawing.Size(228, 44)
        Me.btntecnicos.TabIndex = 4
        Me.btntecnicos.Text = "Técnicos"
        Me.btntecnicos.UseVisualStyleBackColor = True
        '
        'btnequipos
        '
        Me.btnequipos.Enabled = False
        Me.btnequipos.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btnequipos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnequipos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.btnequipos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnequipos.Image = My.Resources.Resources.computer_go
        Me.btnequipos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnequipos.Location = New System.Drawing.Point(12, 265)
        Me.btnequipos.Name = "btnequipos"
        Me.btnequipos.Size = New System.Drawing.Size(228, 44)
        Me.btnequipos.TabIndex = 1
        Me.btnequipos.Text = "Equipos"
        Me.btnequipos.UseVisualStyleBackColor = True
        '
        'btncustomers
        '
        Me.btncustomers.Enabled = False
        Me.btncustomers.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btncustomers.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btncustomers.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.btncustomers.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncustomers.Image = My.Resources.Resources.folder_user
        Me.btncustomers.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncustomers.Location = New System.Drawing.Point(12, 309)
        Me.btncustomers.Name = "btncustomers"
        Me.btncustomers.Size = New System.Drawing.Size(228, 44)
        Me.btncustomers.TabIndex = 3
        Me.btncustomers.Text = "Clientes"
        Me.btncustomers.UseVisualStyleBackColor = True
        '
        'LblFecaja
        '
        Me.LblFecaja.BackColor = System.Drawing.Color.Transparent
        Me.LblFecaja.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblFecaja.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblFecaja.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecaja.ForeColor = System.Drawing.Color.Black
        Me.LblFecaja.Location = New System.Drawing.Point(0, 425)
        Me.LblFecaja.Name = "LblFecaja"
        Me.LblFecaja.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblFecaja.Size = New System.Drawing.Size(252, 38)
        Me.LblFecaja.TabIndex = 35
        Me.LblFecaja.Text = "Fecha"
        Me.LblFecaja.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(252, 507)
        Me.Controls.Add(Me.LblFecaja)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.lblempresa)
        Me.Controls.Add(Me.btnconsulta)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.btntecnicos)
        Me.Controls.Add(Me.btnequipos)
        Me.Controls.Add(Me.btncustomers)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "main"
        Me.Text = "DordaBex Servicio Técnico"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btncustomers As System.Windows.Forms.Button
    Friend WithEvents btnequipos As System.Windows.Forms.Button
    Friend WithEvents btntecnicos As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ArchivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfiguraciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SalirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BasicaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaseDeDatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsuariosYPermisosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AyudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AyudaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuactivarSofware As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopiaDeSeguridadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnconsulta As System.Windows.Forms.Button
    Friend WithEvents lblempresa As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents UtilidadesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FuncionesAvanzadasDeBaseDeDatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents LblFecaja As System.Windows.Forms.Label

End Class
