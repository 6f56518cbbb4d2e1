<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParam
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtInstitucion = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtOrganismo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtRutaRelevantes = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtRutaInusuales = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtRutaPreocupantes = New System.Windows.Forms.TextBox()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        'Label1
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Institución Financiera"
        'txtInstitucion
        Me.txtInstitucion.Location = New System.Drawing.Point(170, 15)
        Me.txtInstitucion.Name = "txtInstitucion"
        Me.txtInstitucion.Size = New System.Drawing.Size(300, 20)
        Me.txtInstitucion.TabIndex = 1
        'Label2
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(12, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Organismo Internacional"
        'txtOrganismo
        Me.txtOrganismo.Location = New System.Drawing.Point(170, 45)
        Me.txtOrganismo.Name = "txtOrganismo"
        Me.txtOrganismo.Size = New System.Drawing.Size(300, 20)
        Me.txtOrganismo.TabIndex = 3
        'Label3
        Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Location = New System.Drawing.Point(12, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Ruta Relevantes"
        'txtRutaRelevantes
        Me.txtRutaRelevantes.Location = New System.Drawing.Point(170, 75)
        Me.txtRutaRelevantes.Name = "txtRutaRelevantes"
        Me.txtRutaRelevantes.Size = New System.Drawing.Size(300, 20)
        Me.txtRutaRelevantes.TabIndex = 5
        'Label4
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(12, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Ruta Inusuales"
        'txtRutaInusuales
        Me.txtRutaInusuales.Location = New System.Drawing.Point(170, 105)
        Me.txtRutaInusuales.Name = "txtRutaInusuales"
        Me.txtRutaInusuales.Size = New System.Drawing.Size(300, 20)
        Me.txtRutaInusuales.TabIndex = 7
        'Label5
        Me.Label5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Location = New System.Drawing.Point(12, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Ruta Preocupantes"
        'txtRutaPreocupantes
        Me.txtRutaPreocupantes.Location = New System.Drawing.Point(170, 135)
        Me.txtRutaPreocupantes.Name = "txtRutaPreocupantes"
        Me.txtRutaPreocupantes.Size = New System.Drawing.Size(300, 20)
        Me.txtRutaPreocupantes.TabIndex = 9
        'btnGuardar
        Me.btnGuardar.BackColor = System.Drawing.Color.Black
        Me.btnGuardar.ForeColor = System.Drawing.Color.White
        Me.btnGuardar.Location = New System.Drawing.Point(252, 170)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(106, 30)
        Me.btnGuardar.TabIndex = 10
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.UseVisualStyleBackColor = False
        'btnCerrar
        Me.btnCerrar.BackColor = System.Drawing.Color.Black
        Me.btnCerrar.ForeColor = System.Drawing.Color.White
        Me.btnCerrar.Location = New System.Drawing.Point(364, 170)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(106, 30)
        Me.btnCerrar.TabIndex = 11
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.UseVisualStyleBackColor = False
        'frmParam
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(482, 215)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtInstitucion)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtOrganismo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtRutaRelevantes)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtRutaInusuales)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtRutaPreocupantes)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.btnCerrar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmParam"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parámetros Reporte SITI"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtInstitucion As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtOrganismo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRutaRelevantes As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRutaInusuales As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtRutaPreocupantes As System.Windows.Forms.TextBox
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
    Friend WithEvents btnCerrar As System.Windows.Forms.Button
End Class
