<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfRut
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtnombre = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtservidor = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtbase = New System.Windows.Forms.TextBox()
        Me.txtnumero = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtusuario = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtclave = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtruta = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtcarpeta = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtrespaldo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtmysql = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtnube = New System.Windows.Forms.TextBox()
        Me.chkremoto = New System.Windows.Forms.CheckBox()
        Me.chkinstancias = New System.Windows.Forms.CheckBox()
        Me.btnguardar = New System.Windows.Forms.Button()
        Me.btnexit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nombre de la Empresa"
        '
        'txtnombre
        '
        Me.txtnombre.Location = New System.Drawing.Point(160, 15)
        Me.txtnombre.Name = "txtnombre"
        Me.txtnombre.Size = New System.Drawing.Size(320, 20)
        Me.txtnombre.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Servidor"
        '
        'txtservidor
        '
        Me.txtservidor.Location = New System.Drawing.Point(160, 43)
        Me.txtservidor.Name = "txtservidor"
        Me.txtservidor.Size = New System.Drawing.Size(320, 20)
        Me.txtservidor.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Base de Datos y Número"
        '
        'txtbase
        '
        Me.txtbase.Location = New System.Drawing.Point(160, 71)
        Me.txtbase.Name = "txtbase"
        Me.txtbase.Size = New System.Drawing.Size(250, 20)
        Me.txtbase.TabIndex = 5
        '
        'txtnumero
        '
        Me.txtnumero.Location = New System.Drawing.Point(420, 71)
        Me.txtnumero.Name = "txtnumero"
        Me.txtnumero.Size = New System.Drawing.Size(60, 20)
        Me.txtnumero.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Usuario de la Base"
        '
        'txtusuario
        '
        Me.txtusuario.Location = New System.Drawing.Point(160, 99)
        Me.txtusuario.Name = "txtusuario"
        Me.txtusuario.Size = New System.Drawing.Size(320, 20)
        Me.txtusuario.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Clave de la Base"
        '
        'txtclave
        '
        Me.txtclave.Location = New System.Drawing.Point(160, 127)
        Me.txtclave.Name = "txtclave"
        Me.txtclave.Size = New System.Drawing.Size(320, 20)
        Me.txtclave.TabIndex = 10
        Me.txtclave.PasswordChar = "*"c
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Ruta de Datos"
        '
        'txtruta
        '
        Me.txtruta.Location = New System.Drawing.Point(160, 155)
        Me.txtruta.Name = "txtruta"
        Me.txtruta.Size = New System.Drawing.Size(320, 20)
        Me.txtruta.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 186)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Carpeta de Empresa Nº"
        '
        'txtcarpeta
        '
        Me.txtcarpeta.Location = New System.Drawing.Point(160, 183)
        Me.txtcarpeta.Name = "txtcarpeta"
        Me.txtcarpeta.Size = New System.Drawing.Size(60, 20)
        Me.txtcarpeta.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 214)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Ruta de Respaldos"
        '
        'txtrespaldo
        '
        Me.txtrespaldo.Location = New System.Drawing.Point(160, 211)
        Me.txtrespaldo.Name = "txtrespaldo"
        Me.txtrespaldo.Size = New System.Drawing.Size(320, 20)
        Me.txtrespaldo.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 242)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Ruta de MySQL"
        '
        'txtmysql
        '
        Me.txtmysql.Location = New System.Drawing.Point(160, 239)
        Me.txtmysql.Name = "txtmysql"
        Me.txtmysql.Size = New System.Drawing.Size(320, 20)
        Me.txtmysql.TabIndex = 18
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 270)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Respaldo Remoto"
        '
        'txtnube
        '
        Me.txtnube.Location = New System.Drawing.Point(160, 267)
        Me.txtnube.Name = "txtnube"
        Me.txtnube.Size = New System.Drawing.Size(320, 20)
        Me.txtnube.TabIndex = 20
        '
        'chkremoto
        '
        Me.chkremoto.AutoSize = True
        Me.chkremoto.Location = New System.Drawing.Point(160, 295)
        Me.chkremoto.Name = "chkremoto"
        Me.chkremoto.TabIndex = 21
        Me.chkremoto.Text = "Servidor remoto"
        '
        'chkinstancias
        '
        Me.chkinstancias.AutoSize = True
        Me.chkinstancias.Location = New System.Drawing.Point(290, 295)
        Me.chkinstancias.Name = "chkinstancias"
        Me.chkinstancias.TabIndex = 22
        Me.chkinstancias.Text = "Registrar usuario de Windows"
        '
        'btnguardar
        '
        Me.btnguardar.Location = New System.Drawing.Point(160, 329)
        Me.btnguardar.Name = "btnguardar"
        Me.btnguardar.Size = New System.Drawing.Size(150, 30)
        Me.btnguardar.TabIndex = 23
        Me.btnguardar.Text = "Guardar"
        Me.btnguardar.UseVisualStyleBackColor = True
        '
        'btnexit
        '
        Me.btnexit.Location = New System.Drawing.Point(330, 329)
        Me.btnexit.Name = "btnexit"
        Me.btnexit.Size = New System.Drawing.Size(150, 30)
        Me.btnexit.TabIndex = 24
        Me.btnexit.Text = "Cancelar"
        Me.btnexit.UseVisualStyleBackColor = True
        '
        'ConfRut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 374)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datos del servidor"
        Me.Controls.Add(Me.btnexit)
        Me.Controls.Add(Me.btnguardar)
        Me.Controls.Add(Me.chkinstancias)
        Me.Controls.Add(Me.chkremoto)
        Me.Controls.Add(Me.txtnube)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtmysql)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtrespaldo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtcarpeta)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtruta)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtclave)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtusuario)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtnumero)
        Me.Controls.Add(Me.txtbase)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtservidor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtnombre)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ConfRut"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtnombre As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtservidor As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtbase As System.Windows.Forms.TextBox
    Friend WithEvents txtnumero As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtusuario As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtclave As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtruta As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtcarpeta As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtrespaldo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtmysql As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtnube As System.Windows.Forms.TextBox
    Friend WithEvents chkremoto As System.Windows.Forms.CheckBox
    Friend WithEvents chkinstancias As System.Windows.Forms.CheckBox
    Friend WithEvents btnguardar As System.Windows.Forms.Button
    Friend WithEvents btnexit As System.Windows.Forms.Button
End Class
