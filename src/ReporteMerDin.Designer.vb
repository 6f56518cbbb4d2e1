<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReporteMerDin
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblAreaUsuario = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        'lblAreaUsuario
        Me.lblAreaUsuario.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblAreaUsuario.Location = New System.Drawing.Point(12, 12)
        Me.lblAreaUsuario.Name = "lblAreaUsuario"
        Me.lblAreaUsuario.Size = New System.Drawing.Size(456, 20)
        Me.lblAreaUsuario.TabIndex = 0
        Me.lblAreaUsuario.Text = ""
        'ReporteMerDin
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(482, 50)
        Me.Controls.Add(Me.lblAreaUsuario)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ReporteMerDin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reporte Mercado de Dinero"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAreaUsuario As System.Windows.Forms.Label
End Class
