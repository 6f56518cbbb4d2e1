<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCuentasRelacionadas
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNumCuenta = New System.Windows.Forms.TextBox()
        Me.GridCuentas = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.btnCerrar = New System.Windows.Forms.Button()
        CType(Me.GridCuentas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Label1
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Número de Cuenta"
        'txtNumCuenta
        Me.txtNumCuenta.Location = New System.Drawing.Point(170, 15)
        Me.txtNumCuenta.Name = "txtNumCuenta"
        Me.txtNumCuenta.ReadOnly = True
        Me.txtNumCuenta.Size = New System.Drawing.Size(300, 20)
        Me.txtNumCuenta.TabIndex = 1
        'GridCuentas
        Me.GridCuentas.AllowUpdate = False
        Me.GridCuentas.FilterBar = True
        Me.GridCuentas.Location = New System.Drawing.Point(12, 45)
        Me.GridCuentas.Name = "GridCuentas"
        Me.GridCuentas.Size = New System.Drawing.Size(570, 220)
        Me.GridCuentas.TabIndex = 2
        'btnCerrar
        Me.btnCerrar.BackColor = System.Drawing.Color.Black
        Me.btnCerrar.ForeColor = System.Drawing.Color.White
        Me.btnCerrar.Location = New System.Drawing.Point(476, 275)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(106, 30)
        Me.btnCerrar.TabIndex = 3
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.UseVisualStyleBackColor = False
        'FrmCuentasRelacionadas
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(594, 320)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNumCuenta)
        Me.Controls.Add(Me.GridCuentas)
        Me.Controls.Add(Me.btnCerrar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmCuentasRelacionadas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cuentas Relacionadas"
        CType(Me.GridCuentas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNumCuenta As System.Windows.Forms.TextBox
    Friend WithEvents GridCuentas As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents btnCerrar As System.Windows.Forms.Button
End Class
