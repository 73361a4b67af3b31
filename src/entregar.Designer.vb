<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class entregar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(entregar))
        Me.txtgarantia = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtemite = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtgarantia
        '
        Me.txtgarantia.Enabled = False
        Me.txtgarantia.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtgarantia.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtgarantia.Location = New System.Drawing.Point(101, 123)
        Me.txtgarantia.MinDate = New Date(2007, 12, 1, 0, 0, 0, 0)
        Me.txtgarantia.Name = "txtgarantia"
        Me.txtgarantia.Size = New System.Drawing.Size(85, 20)
        Me.txtgarantia.TabIndex = 197
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(98, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 13)
        Me.Label7.TabIndex = 196
        Me.Label7.Text = "Garantia Hasta"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(55, 208)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(191, 35)
        Me.Button1.TabIndex = 198
        Me.Button1.Text = "Cerrar Orden"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtemite
        '
        Me.txtemite.Enabled = False
        Me.txtemite.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtemite.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtemite.Location = New System.Drawing.Point(101, 28)
        Me.txtemite.MinDate = New Date(2007, 12, 1, 0, 0, 0, 0)
        Me.txtemite.Name = "txtemite"
        Me.txtemite.Size = New System.Drawing.Size(85, 20)
        Me.txtemite.TabIndex = 200
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(98, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 13)
        Me.Label9.TabIndex = 199
        Me.Label9.Text = "Fecha de Entrega"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(55, 249)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(191, 35)
        Me.Button2.TabIndex = 201
        Me.Button2.Text = "Cancelar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 158)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(268, 18)
        Me.Label10.TabIndex = 204
        Me.Label10.Text = "Orden Nº"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(12, 176)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(268, 29)
        Me.Label11.TabIndex = 203
        Me.Label11.Text = "Otra fecha"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(101, 75)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(85, 20)
        Me.NumericUpDown1.TabIndex = 205
        Me.NumericUpDown1.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(98, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 206
        Me.Label1.Text = "Dias de garantia"
        '
        'entregar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 290)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txtemite)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtgarantia)
        Me.Controls.Add(Me.Label7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "entregar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cerrar y Finalizar Orden"
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtgarantia As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtemite As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
