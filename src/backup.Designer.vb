<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class backup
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
        Me.lblruta = New System.Windows.Forms.Label()
        Me.lstcopias = New System.Windows.Forms.ListBox()
        Me.btnrespaldar = New System.Windows.Forms.Button()
        Me.btnrestaurar = New System.Windows.Forms.Button()
        Me.btnsalir = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblruta
        '
        Me.lblruta.Location = New System.Drawing.Point(12, 9)
        Me.lblruta.Name = "lblruta"
        Me.lblruta.Size = New System.Drawing.Size(460, 20)
        Me.lblruta.TabIndex = 0
        Me.lblruta.Text = "Copias de seguridad en:"
        '
        'lstcopias
        '
        Me.lstcopias.Location = New System.Drawing.Point(12, 32)
        Me.lstcopias.Name = "lstcopias"
        Me.lstcopias.Size = New System.Drawing.Size(460, 225)
        Me.lstcopias.TabIndex = 1
        '
        'btnrespaldar
        '
        Me.btnrespaldar.Location = New System.Drawing.Point(12, 268)
        Me.btnrespaldar.Name = "btnrespaldar"
        Me.btnrespaldar.Size = New System.Drawing.Size(150, 30)
        Me.btnrespaldar.TabIndex = 2
        Me.btnrespaldar.Text = "&Respaldar ahora"
        Me.btnrespaldar.UseVisualStyleBackColor = True
        '
        'btnrestaurar
        '
        Me.btnrestaurar.Location = New System.Drawing.Point(167, 268)
        Me.btnrestaurar.Name = "btnrestaurar"
        Me.btnrestaurar.Size = New System.Drawing.Size(150, 30)
        Me.btnrestaurar.TabIndex = 3
        Me.btnrestaurar.Text = "R&estaurar la copia elegida"
        Me.btnrestaurar.UseVisualStyleBackColor = True
        '
        'btnsalir
        '
        Me.btnsalir.Location = New System.Drawing.Point(322, 268)
        Me.btnsalir.Name = "btnsalir"
        Me.btnsalir.Size = New System.Drawing.Size(150, 30)
        Me.btnsalir.TabIndex = 4
        Me.btnsalir.Text = "&Salir"
        Me.btnsalir.UseVisualStyleBackColor = True
        '
        'backup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 310)
        Me.Controls.Add(Me.btnsalir)
        Me.Controls.Add(Me.btnrestaurar)
        Me.Controls.Add(Me.btnrespaldar)
        Me.Controls.Add(Me.lstcopias)
        Me.Controls.Add(Me.lblruta)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "backup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Copia de Seguridad"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblruta As System.Windows.Forms.Label
    Friend WithEvents lstcopias As System.Windows.Forms.ListBox
    Friend WithEvents btnrespaldar As System.Windows.Forms.Button
    Friend WithEvents btnrestaurar As System.Windows.Forms.Button
    Friend WithEvents btnsalir As System.Windows.Forms.Button
End Class
