<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVigenciaAlertas
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnConTransaccion = New System.Windows.Forms.Button()
        Me.btnSinTransaccion = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnConTransaccion
        '
        Me.btnConTransaccion.BackColor = System.Drawing.Color.Black
        Me.btnConTransaccion.ForeColor = System.Drawing.Color.White
        Me.btnConTransaccion.Location = New System.Drawing.Point(12, 15)
        Me.btnConTransaccion.Name = "btnConTransaccion"
        Me.btnConTransaccion.Size = New System.Drawing.Size(260, 33)
        Me.btnConTransaccion.TabIndex = 0
        Me.btnConTransaccion.Text = "Alertas Con Transacción"
        Me.btnConTransaccion.UseVisualStyleBackColor = False
        '
        'btnSinTransaccion
        '
        Me.btnSinTransaccion.BackColor = System.Drawing.Color.Black
        Me.btnSinTransaccion.ForeColor = System.Drawing.Color.White
        Me.btnSinTransaccion.Location = New System.Drawing.Point(12, 56)
        Me.btnSinTransaccion.Name = "btnSinTransaccion"
        Me.btnSinTransaccion.Size = New System.Drawing.Size(260, 33)
        Me.btnSinTransaccion.TabIndex = 1
        Me.btnSinTransaccion.Text = "Alertas Sin Transacción"
        Me.btnSinTransaccion.UseVisualStyleBackColor = False
        '
        'FrmVigenciaAlertas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(284, 102)
        Me.Controls.Add(Me.btnConTransaccion)
        Me.Controls.Add(Me.btnSinTransaccion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmVigenciaAlertas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vigencia de Alertas"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnConTransaccion As System.Windows.Forms.Button
    Friend WithEvents btnSinTransaccion As System.Windows.Forms.Button
End Class
