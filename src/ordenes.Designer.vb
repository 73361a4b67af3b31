<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ordenes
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.t2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblorden = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblfecha = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblestatus = New System.Windows.Forms.Label()
        Me.lblpago = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblidcliente = New System.Windows.Forms.Label()
        Me.lblclienten = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblclientcedula = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbltelefono = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbledquipo = New System.Windows.Forms.Label()
        Me.lblequipop = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblserial = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LBLCLemail = New System.Windows.Forms.Label()
        Me.chkclosed = New System.Windows.Forms.CheckBox()
        Me.chkpagado = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.textbox7 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.rtbinforme = New System.Windows.Forms.RichTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbestado = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbltotal = New System.Windows.Forms.Label()
        Me.txttotal = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblfechacierre = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblgarantia = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.btnmail = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.btnfin = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.t2.SuspendLayout()
        CType(Me.txttotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblorden)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lblfecha)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lblestatus)
        Me.Panel1.Controls.Add(Me.lblpago)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lblidcliente)
        Me.Panel1.Controls.Add(Me.lblclienten)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lblclientcedula)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lbltelefono)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lbledquipo)
        Me.Panel1.Controls.Add(Me.lblequipop)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.lblserial)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.LBLCLemail)
        Me.Panel1.Controls.Add(Me.chkclosed)
        Me.Panel1.Controls.Add(Me.chkpagado)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(860, 122)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button5)
        Me.Panel2.Controls.Add(Me.Button6)
        Me.Panel2.Controls.Add(Me.btnmail)
        Me.Panel2.Controls.Add(Me.Button7)
        Me.Panel2.Controls.Add(Me.Button8)
        Me.Panel2.Controls.Add(Me.btnfin)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 470)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(860, 48)
        Me.Panel2.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 122)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(860, 348)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.TextBox6)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.t2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(852, 318)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Recepción"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.textbox7)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.rtbinforme)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.cmbestado)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.lbltotal)
        Me.TabPage2.Controls.Add(Me.txttotal)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.lblfechacierre)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.lblgarantia)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(852, 318)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Servicio"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        't2
        '
        Me.t2.Controls.Add(Me.CheckBox1, 0, 0)
        Me.t2.Controls.Add(Me.CheckBox2, 1, 0)
        Me.t2.Controls.Add(Me.CheckBox3, 2, 0)
        Me.t2.Controls.Add(Me.CheckBox4, 3, 0)
        Me.t2.Controls.Add(Me.CheckBox5, 4, 0)
        Me.t2.Controls.Add(Me.CheckBox6, 0, 1)
        Me.t2.Controls.Add(Me.CheckBox7, 1, 1)
        Me.t2.Controls.Add(Me.CheckBox8, 2, 1)
        Me.t2.Controls.Add(Me.CheckBox9, 3, 1)
        Me.t2.Controls.Add(Me.CheckBox10, 4, 1)
        Me.t2.Controls.Add(Me.CheckBox11, 0, 2)
        Me.t2.Controls.Add(Me.CheckBox12, 1, 2)
        Me.t2.Controls.Add(Me.CheckBox13, 2, 2)
        Me.t2.Controls.Add(Me.CheckBox14, 3, 2)
        Me.t2.Controls.Add(Me.CheckBox15, 4, 2)
        Me.t2.Controls.Add(Me.CheckBox16, 0, 3)
        Me.t2.Controls.Add(Me.CheckBox17, 1, 3)
        Me.t2.Controls.Add(Me.CheckBox18, 2, 3)
        Me.t2.Controls.Add(Me.CheckBox19, 3, 3)
        Me.t2.Controls.Add(Me.CheckBox20, 4, 3)
        Me.t2.Controls.Add(Me.CheckBox21, 0, 4)
        Me.t2.Controls.Add(Me.CheckBox22, 1, 4)
        Me.t2.Controls.Add(Me.CheckBox23, 2, 4)
        Me.t2.Controls.Add(Me.CheckBox24, 3, 4)
        Me.t2.Controls.Add(Me.CheckBox25, 4, 4)
        Me.t2.Controls.Add(Me.TextBox1, 0, 5)
        Me.t2.Controls.Add(Me.TextBox2, 1, 5)
        Me.t2.Controls.Add(Me.TextBox3, 2, 5)
        Me.t2.Controls.Add(Me.TextBox4, 3, 5)
        Me.t2.Controls.Add(Me.TextBox5, 4, 5)
        Me.t2.ColumnCount = 5
        Me.t2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.t2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.t2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.t2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.t2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.t2.Location = New System.Drawing.Point(8, 126)
        Me.t2.Name = "t2"
        Me.t2.RowCount = 6
        Me.t2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.t2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.t2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.t2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.t2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.t2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.t2.Size = New System.Drawing.Size(832, 184)
        Me.t2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 22)
        Me.Label1.Text = "Orden N."
        '
        'lblorden
        '
        Me.lblorden.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblorden.ForeColor = System.Drawing.Color.DarkRed
        Me.lblorden.Location = New System.Drawing.Point(80, 8)
        Me.lblorden.Name = "lblorden"
        Me.lblorden.Size = New System.Drawing.Size(200, 22)
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(290, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 22)
        Me.Label2.Text = "Fecha"
        '
        'lblfecha
        '
        Me.lblfecha.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfecha.Location = New System.Drawing.Point(342, 8)
        Me.lblfecha.Name = "lblfecha"
        Me.lblfecha.Size = New System.Drawing.Size(100, 22)
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(452, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 22)
        Me.Label3.Text = "Estado"
        '
        'lblestatus
        '
        Me.lblestatus.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblestatus.ForeColor = System.Drawing.Color.DarkRed
        Me.lblestatus.Location = New System.Drawing.Point(509, 8)
        Me.lblestatus.Name = "lblestatus"
        Me.lblestatus.Size = New System.Drawing.Size(75, 22)
        '
        'lblpago
        '
        Me.lblpago.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpago.ForeColor = System.Drawing.Color.DarkRed
        Me.lblpago.Location = New System.Drawing.Point(586, 8)
        Me.lblpago.Name = "lblpago"
        Me.lblpago.Size = New System.Drawing.Size(85, 22)
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(8, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 22)
        Me.Label4.Text = "Cliente"
        '
        'lblidcliente
        '
        Me.lblidcliente.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblidcliente.Location = New System.Drawing.Point(80, 36)
        Me.lblidcliente.Name = "lblidcliente"
        Me.lblidcliente.Size = New System.Drawing.Size(50, 22)
        '
        'lblclienten
        '
        Me.lblclienten.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblclienten.Location = New System.Drawing.Point(132, 36)
        Me.lblclienten.Name = "lblclienten"
        Me.lblclienten.Size = New System.Drawing.Size(330, 22)
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(470, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 22)
        Me.Label5.Text = "Cédula/RIF"
        '
        'lblclientcedula
        '
        Me.lblclientcedula.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblclientcedula.Location = New System.Drawing.Point(542, 36)
        Me.lblclientcedula.Name = "lblclientcedula"
        Me.lblclientcedula.Size = New System.Drawing.Size(130, 22)
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(680, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 22)
        Me.Label6.Text = "Teléfono"
        '
        'lbltelefono
        '
        Me.lbltelefono.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltelefono.Location = New System.Drawing.Point(742, 36)
        Me.lbltelefono.Name = "lbltelefono"
        Me.lbltelefono.Size = New System.Drawing.Size(110, 22)
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(8, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 22)
        Me.Label8.Text = "Equipo"
        '
        'lbledquipo
        '
        Me.lbledquipo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbledquipo.Location = New System.Drawing.Point(80, 64)
        Me.lbledquipo.Name = "lbledquipo"
        Me.lbledquipo.Size = New System.Drawing.Size(50, 22)
        '
        'lblequipop
        '
        Me.lblequipop.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblequipop.Location = New System.Drawing.Point(132, 64)
        Me.lblequipop.Name = "lblequipop"
        Me.lblequipop.Size = New System.Drawing.Size(540, 22)
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(680, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 22)
        Me.Label9.Text = "Serial"
        '
        'lblserial
        '
        Me.lblserial.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblserial.Location = New System.Drawing.Point(742, 64)
        Me.lblserial.Name = "lblserial"
        Me.lblserial.Size = New System.Drawing.Size(110, 22)
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(8, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 22)
        Me.Label10.Text = "Correo"
        '
        'LBLCLemail
        '
        Me.LBLCLemail.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLCLemail.Location = New System.Drawing.Point(80, 92)
        Me.LBLCLemail.Name = "LBLCLemail"
        Me.LBLCLemail.Size = New System.Drawing.Size(400, 22)
        '
        'chkclosed
        '
        Me.chkclosed.AutoSize = True
        Me.chkclosed.Enabled = False
        Me.chkclosed.Location = New System.Drawing.Point(680, 10)
        Me.chkclosed.Name = "chkclosed"
        Me.chkclosed.Size = New System.Drawing.Size(75, 21)
        Me.chkclosed.TabIndex = 1
        Me.chkclosed.Text = "Cerrada"
        Me.chkclosed.UseVisualStyleBackColor = True
        '
        'chkpagado
        '
        Me.chkpagado.AutoSize = True
        Me.chkpagado.Enabled = False
        Me.chkpagado.Location = New System.Drawing.Point(760, 10)
        Me.chkpagado.Name = "chkpagado"
        Me.chkpagado.Size = New System.Drawing.Size(75, 21)
        Me.chkpagado.TabIndex = 2
        Me.chkpagado.Text = "Pagado"
        Me.chkpagado.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(8, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(300, 22)
        Me.Label11.Text = "Falla presentada"
        '
        'TextBox6
        '
        Me.TextBox6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox6.Location = New System.Drawing.Point(8, 28)
        Me.TextBox6.MaxLength = 1000
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox6.Size = New System.Drawing.Size(832, 70)
        Me.TextBox6.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(8, 104)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(400, 22)
        Me.Label13.Text = "Componentes, accesorios, partes, etc."
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(8, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(300, 22)
        Me.Label14.Text = "Servicio Realizado"
        '
        'textbox7
        '
        Me.textbox7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.textbox7.Location = New System.Drawing.Point(8, 28)
        Me.textbox7.MaxLength = 1000
        Me.textbox7.Multiline = True
        Me.textbox7.Name = "textbox7"
        Me.textbox7.ReadOnly = True
        Me.textbox7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.textbox7.Size = New System.Drawing.Size(560, 80)
        Me.textbox7.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(8, 112)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(300, 22)
        Me.Label15.Text = "Informe"
        '
        'rtbinforme
        '
        Me.rtbinforme.Location = New System.Drawing.Point(8, 134)
        Me.rtbinforme.Name = "rtbinforme"
        Me.rtbinforme.ReadOnly = True
        Me.rtbinforme.Size = New System.Drawing.Size(560, 176)
        Me.rtbinforme.TabIndex = 5
        Me.rtbinforme.Text = ""
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(580, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(140, 22)
        Me.Label17.Text = "Estado de Equipo"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(722, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(130, 22)
        '
        'cmbestado
        '
        Me.cmbestado.Enabled = False
        Me.cmbestado.FormattingEnabled = True
        Me.cmbestado.Items.AddRange(New Object() {"EN REVISION", "ESPERANDO REPUESTOS", "REPARADO", "SIN REPARACION"})
        Me.cmbestado.Location = New System.Drawing.Point(580, 32)
        Me.cmbestado.MaxLength = 100
        Me.cmbestado.Name = "cmbestado"
        Me.cmbestado.Size = New System.Drawing.Size(270, 25)
        Me.cmbestado.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.Location = New System.Drawing.Point(580, 66)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(140, 22)
        Me.Label18.Text = "Total Orden"
        '
        'lbltotal
        '
        Me.lbltotal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotal.ForeColor = System.Drawing.Color.DarkRed
        Me.lbltotal.Location = New System.Drawing.Point(722, 66)
        Me.lbltotal.Name = "lbltotal"
        Me.lbltotal.Size = New System.Drawing.Size(130, 22)
        '
        'txttotal
        '
        Me.txttotal.DecimalPlaces = 2
        Me.txttotal.Enabled = False
        Me.txttotal.Location = New System.Drawing.Point(580, 92)
        Me.txttotal.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txttotal.Name = "txttotal"
        Me.txttotal.Size = New System.Drawing.Size(140, 25)
        Me.txttotal.TabIndex = 7
        Me.txttotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txttotal.ThousandsSeparator = True
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(580, 130)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(140, 22)
        Me.Label19.Text = "Fecha de Servicio"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(722, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 22)
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.Location = New System.Drawing.Point(580, 158)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(140, 22)
        Me.Label20.Text = "Técnico"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(722, 158)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 22)
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.Location = New System.Drawing.Point(580, 186)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(140, 22)
        Me.Label21.Text = "Fecha de Cierre"
        '
        'lblfechacierre
        '
        Me.lblfechacierre.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfechacierre.Location = New System.Drawing.Point(722, 186)
        Me.lblfechacierre.Name = "lblfechacierre"
        Me.lblfechacierre.Size = New System.Drawing.Size(130, 22)
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.DimGray
        Me.Label22.Location = New System.Drawing.Point(580, 214)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(140, 22)
        Me.Label22.Text = "Garantía Hasta"
        '
        'lblgarantia
        '
        Me.lblgarantia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgarantia.Location = New System.Drawing.Point(722, 214)
        Me.lblgarantia.Name = "lblgarantia"
        Me.lblgarantia.Size = New System.Drawing.Size(130, 22)
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(8, 8)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(122, 32)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "Guardar Orden"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Enabled = False
        Me.Button6.Location = New System.Drawing.Point(136, 8)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(122, 32)
        Me.Button6.TabIndex = 9
        Me.Button6.Text = "Imprimir Recibo"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'btnmail
        '
        Me.btnmail.Enabled = False
        Me.btnmail.Location = New System.Drawing.Point(264, 8)
        Me.btnmail.Name = "btnmail"
        Me.btnmail.Size = New System.Drawing.Size(122, 32)
        Me.btnmail.TabIndex = 10
        Me.btnmail.Text = "Enviar por Correo"
        Me.btnmail.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.Location = New System.Drawing.Point(392, 8)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(122, 32)
        Me.Button7.TabIndex = 11
        Me.Button7.Text = "Editar Orden"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Enabled = False
        Me.Button8.Location = New System.Drawing.Point(520, 8)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(122, 32)
        Me.Button8.TabIndex = 12
        Me.Button8.Text = "Realizar Servicio"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'btnfin
        '
        Me.btnfin.Enabled = False
        Me.btnfin.Location = New System.Drawing.Point(648, 8)
        Me.btnfin.Name = "btnfin"
        Me.btnfin.Size = New System.Drawing.Size(122, 32)
        Me.btnfin.TabIndex = 13
        Me.btnfin.Text = "Cerrar y Entregar"
        Me.btnfin.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(778, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 32)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Salir"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 15
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.TabIndex = 16
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.TabIndex = 17
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.TabIndex = 18
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.TabIndex = 19
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.TabIndex = 20
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.TabIndex = 21
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.TabIndex = 22
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.TabIndex = 23
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.TabIndex = 24
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.TabIndex = 25
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.TabIndex = 26
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.TabIndex = 27
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.TabIndex = 28
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.TabIndex = 29
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.TabIndex = 30
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.TabIndex = 31
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.TabIndex = 32
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.TabIndex = 33
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.TabIndex = 34
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.TabIndex = 35
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.TabIndex = 36
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.TabIndex = 37
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.TabIndex = 38
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.TabIndex = 39
        '
        'TextBox1
        '
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.MaxLength = 100
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.TabIndex = 40
        '
        'TextBox2
        '
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.MaxLength = 100
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.TabIndex = 41
        '
        'TextBox3
        '
        Me.TextBox3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.MaxLength = 100
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.TabIndex = 42
        '
        'TextBox4
        '
        Me.TextBox4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox4.MaxLength = 100
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.TabIndex = 43
        '
        'TextBox5
        '
        Me.TextBox5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox5.MaxLength = 100
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.TabIndex = 44
        '
        'ordenes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(860, 518)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ordenes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Orden"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.t2.ResumeLayout(False)
        Me.t2.PerformLayout()
        CType(Me.txttotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents t2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblorden As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblfecha As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblestatus As System.Windows.Forms.Label
    Friend WithEvents lblpago As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblidcliente As System.Windows.Forms.Label
    Friend WithEvents lblclienten As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblclientcedula As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbltelefono As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbledquipo As System.Windows.Forms.Label
    Friend WithEvents lblequipop As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblserial As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LBLCLemail As System.Windows.Forms.Label
    Friend WithEvents chkclosed As System.Windows.Forms.CheckBox
    Friend WithEvents chkpagado As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents textbox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents rtbinforme As System.Windows.Forms.RichTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbestado As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lbltotal As System.Windows.Forms.Label
    Friend WithEvents txttotal As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblfechacierre As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblgarantia As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents btnmail As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents btnfin As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
End Class
