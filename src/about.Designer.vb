<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class about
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(about))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lproducto = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tldesing = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblversion = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 272)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(496, 55)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'lproducto
        '
        Me.lproducto.BackColor = System.Drawing.Color.Transparent
        Me.lproducto.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lproducto.ForeColor = System.Drawing.Color.DimGray
        Me.lproducto.Location = New System.Drawing.Point(124, 9)
        Me.lproducto.Name = "lproducto"
        Me.lproducto.Size = New System.Drawing.Size(241, 51)
        Me.lproducto.TabIndex = 13
        Me.lproducto.Text = "Nombre Producto"
        Me.lproducto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(0, 352)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(514, 26)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Todos los Derechos Reservados - Copyright © 2025"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tldesing
        '
        Me.tldesing.BackColor = System.Drawing.Color.White
        Me.tldesing.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tldesing.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tldesing.ForeColor = System.Drawing.Color.Maroon
        Me.tldesing.Location = New System.Drawing.Point(9, 106)
        Me.tldesing.Multiline = True
        Me.tldesing.Name = "tldesing"
        Me.tldesing.ReadOnly = True
        Me.tldesing.Size = New System.Drawing.Size(489, 153)
        Me.tldesing.TabIndex = 15
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(9, 9)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(108, 82)
        Me.PictureBox2.TabIndex = 385
        Me.PictureBox2.TabStop = False
        '
        'lblversion
        '
        Me.lblversion.BackColor = System.Drawing.Color.Transparent
        Me.lblversion.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblversion.ForeColor = System.Drawing.Color.Maroon
        Me.lblversion.Location = New System.Drawing.Point(126, 54)
        Me.lblversion.Name = "lblversion"
        Me.lblversion.Size = New System.Drawing.Size(239, 23)
        Me.lblversion.TabIndex = 386
        Me.lblversion.Text = "Versión 1.0.0"
        Me.lblversion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 329)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(514, 23)
        Me.Label1.TabIndex = 389
        Me.Label1.Text = "Desarrollado por Sistemas DordaBex, C.A."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'about
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(514, 378)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblversion)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.tldesing)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lproducto)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "about"
        Me.Text = "Acerca de "
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lproducto As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tldesing As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents lblversion As Label
    Friend WithEvents Label1 As Label
End Class
