<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Detalles
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Detalles))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtReportadoPor = New System.Windows.Forms.TextBox()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.txtDescripcion = New System.Windows.Forms.TextBox()
        Me.txtNo_Referencia = New System.Windows.Forms.TextBox()
        Me.cmbEstatus = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblRazon = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.chkListRazon = New System.Windows.Forms.CheckedListBox()
        Me.DataGrid1 = New System.Windows.Forms.DataGrid()
        Me.txtRazon = New System.Windows.Forms.TextBox()
        Me.BtnSal = New System.Windows.Forms.Button()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnAgregarEvidencia = New System.Windows.Forms.Button()
        Me.btnVerEvidencia = New System.Windows.Forms.Button()
        Me.btnAlarma24h = New System.Windows.Forms.Button()
        Me.chk24H = New System.Windows.Forms.CheckBox()
        Me.btnPersonasRelacionadas = New System.Windows.Forms.Button()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.Img_logoCabecera = New System.Windows.Forms.PictureBox()
        Me.desHeader = New System.Windows.Forms.Label()
        Me.panel3 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblFooter = New System.Windows.Forms.Label()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel2.SuspendLayout()
        CType(Me.Img_logoCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(19, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Reportado por:"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Location = New System.Drawing.Point(19, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Estatus:"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(19, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "No. Referencia:"
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Location = New System.Drawing.Point(19, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Nombre:"
        '
        'txtReportadoPor
        '
        Me.txtReportadoPor.Location = New System.Drawing.Point(105, 55)
        Me.txtReportadoPor.Name = "txtReportadoPor"
        Me.txtReportadoPor.Size = New System.Drawing.Size(366, 20)
        Me.txtReportadoPor.TabIndex = 5
        Me.txtReportadoPor.Text = "TextBox1"
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(105, 85)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(366, 20)
        Me.txtNombre.TabIndex = 6
        Me.txtNombre.Text = "TextBox2"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Location = New System.Drawing.Point(11, 187)
        Me.txtDescripcion.MaxLength = 4000
        Me.txtDescripcion.Multiline = True
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescripcion.Size = New System.Drawing.Size(460, 63)
        Me.txtDescripcion.TabIndex = 9
        '
        'txtNo_Referencia
        '
        Me.txtNo_Referencia.Location = New System.Drawing.Point(105, 113)
        Me.txtNo_Referencia.Name = "txtNo_Referencia"
        Me.txtNo_Referencia.Size = New System.Drawing.Size(366, 20)
        Me.txtNo_Referencia.TabIndex = 10
        Me.txtNo_Referencia.Text = "TextBox6"
        '
        'cmbEstatus
        '
        Me.cmbEstatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEstatus.Location = New System.Drawing.Point(105, 141)
        Me.cmbEstatus.Name = "cmbEstatus"
        Me.cmbEstatus.Size = New System.Drawing.Size(174, 21)
        Me.cmbEstatus.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(19, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Descripción:"
        '
        'lblRazon
        '
        Me.lblRazon.BackColor = System.Drawing.Color.Transparent
        Me.lblRazon.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRazon.Location = New System.Drawing.Point(19, 253)
        Me.lblRazon.Name = "lblRazon"
        Me.lblRazon.Size = New System.Drawing.Size(40, 16)
        Me.lblRazon.TabIndex = 13
        Me.lblRazon.Text = "Razón:"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Turquoise
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.ImageList1.Images.SetKeyName(8, "")
        Me.ImageList1.Images.SetKeyName(9, "")
        '
        'chkListRazon
        '
        Me.chkListRazon.CheckOnClick = True
        Me.chkListRazon.Location = New System.Drawing.Point(11, 283)
        Me.chkListRazon.Name = "chkListRazon"
        Me.chkListRazon.Size = New System.Drawing.Size(449, 64)
        Me.chkListRazon.TabIndex = 15
        '
        'DataGrid1
        '
        Me.DataGrid1.BackColor = System.Drawing.Color.Black
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.White
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.ForeColor = System.Drawing.Color.White
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(131, 407)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(50, 40)
        Me.DataGrid1.TabIndex = 16
        '
        'txtRazon
        '
        Me.txtRazon.Location = New System.Drawing.Point(11, 272)
        Me.txtRazon.MaxLength = 1500
        Me.txtRazon.Multiline = True
        Me.txtRazon.Name = "txtRazon"
        Me.txtRazon.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRazon.Size = New System.Drawing.Size(460, 113)
        Me.txtRazon.TabIndex = 17
        '
        'BtnSal
        '
        Me.BtnSal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSal.BackColor = System.Drawing.Color.Black
        Me.BtnSal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSal.ForeColor = System.Drawing.Color.White
        Me.BtnSal.Location = New System.Drawing.Point(17, 407)
        Me.BtnSal.Name = "BtnSal"
        Me.BtnSal.Size = New System.Drawing.Size(108, 33)
        Me.BtnSal.TabIndex = 153
        Me.BtnSal.Text = "&Cerrar"
        Me.BtnSal.UseVisualStyleBackColor = False
        Me.BtnSal.Visible = False
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnGuardar.BackColor = System.Drawing.Color.Black
        Me.BtnGuardar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnGuardar.ForeColor = System.Drawing.Color.White
        Me.BtnGuardar.Location = New System.Drawing.Point(487, 316)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(108, 33)
        Me.BtnGuardar.TabIndex = 152
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.Black
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(487, 355)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 33)
        Me.Button1.TabIndex = 154
        Me.Button1.Text = "&Cerrar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btnAgregarEvidencia
        '
        Me.btnAgregarEvidencia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAgregarEvidencia.BackColor = System.Drawing.Color.Black
        Me.btnAgregarEvidencia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarEvidencia.ForeColor = System.Drawing.Color.White
        Me.btnAgregarEvidencia.Location = New System.Drawing.Point(487, 100)
        Me.btnAgregarEvidencia.Name = "btnAgregarEvidencia"
        Me.btnAgregarEvidencia.Size = New System.Drawing.Size(108, 33)
        Me.btnAgregarEvidencia.TabIndex = 160
        Me.btnAgregarEvidencia.Text = "Agregar &Evidencia"
        Me.btnAgregarEvidencia.UseVisualStyleBackColor = False
        '
        'btnVerEvidencia
        '
        Me.btnVerEvidencia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVerEvidencia.BackColor = System.Drawing.Color.Black
        Me.btnVerEvidencia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVerEvidencia.ForeColor = System.Drawing.Color.White
        Me.btnVerEvidencia.Location = New System.Drawing.Point(487, 141)
        Me.btnVerEvidencia.Name = "btnVerEvidencia"
        Me.btnVerEvidencia.Size = New System.Drawing.Size(108, 33)
        Me.btnVerEvidencia.TabIndex = 161
        Me.btnVerEvidencia.Text = "&Ver Evidencia"
        Me.btnVerEvidencia.UseVisualStyleBackColor = False
        '
        'btnAlarma24h
        '
        Me.btnAlarma24h.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAlarma24h.BackColor = System.Drawing.Color.Black
        Me.btnAlarma24h.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAlarma24h.ForeColor = System.Drawing.Color.White
        Me.btnAlarma24h.Location = New System.Drawing.Point(197, 407)
        Me.btnAlarma24h.Name = "btnAlarma24h"
        Me.btnAlarma24h.Size = New System.Drawing.Size(108, 33)
        Me.btnAlarma24h.TabIndex = 162
        Me.btnAlarma24h.Text = "&Alarma 24 Horas"
        Me.btnAlarma24h.UseVisualStyleBackColor = False
        Me.btnAlarma24h.Visible = False
        '
        'chk24H
        '
        Me.chk24H.AutoSize = True
        Me.chk24H.ForeColor = System.Drawing.Color.MidnightBlue
        Me.chk24H.Location = New System.Drawing.Point(307, 145)
        Me.chk24H.Name = "chk24H"
        Me.chk24H.Size = New System.Drawing.Size(102, 17)
        Me.chk24H.TabIndex = 163
        Me.chk24H.Text = "Alarma 24 horas"
        Me.chk24H.UseVisualStyleBackColor = True
        '
        'btnPersonasRelacionadas
        '
        Me.btnPersonasRelacionadas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPersonasRelacionadas.BackColor = System.Drawing.Color.Black
        Me.btnPersonasRelacionadas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPersonasRelacionadas.ForeColor = System.Drawing.Color.White
        Me.btnPersonasRelacionadas.Location = New System.Drawing.Point(487, 55)
        Me.btnPersonasRelacionadas.Name = "btnPersonasRelacionadas"
        Me.btnPersonasRelacionadas.Size = New System.Drawing.Size(108, 39)
        Me.btnPersonasRelacionadas.TabIndex = 164
        Me.btnPersonasRelacionadas.Text = "Personas Relacionadas"
        Me.btnPersonasRelacionadas.UseVisualStyleBackColor = False
        '
        'panel2
        '
        Me.panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel2.BackColor = System.Drawing.Color.Black
        Me.panel2.Controls.Add(Me.Img_logoCabecera)
        Me.panel2.Controls.Add(Me.desHeader)
        Me.panel2.ForeColor = System.Drawing.Color.Navy
        Me.panel2.Location = New System.Drawing.Point(-8, -3)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(627, 41)
        Me.panel2.TabIndex = 165
        '
        'Img_logoCabecera
        '
        Me.Img_logoCabecera.Image = My.Resources.Resources.melvarix_logo
        Me.Img_logoCabecera.Location = New System.Drawing.Point(495, -9)
        Me.Img_logoCabecera.Name = "Img_logoCabecera"
        Me.Img_logoCabecera.Size = New System.Drawing.Size(117, 50)
        Me.Img_logoCabecera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Img_logoCabecera.TabIndex = 360
        Me.Img_logoCabecera.TabStop = False
        '
        'desHeader
        '
        Me.desHeader.AutoSize = True
        Me.desHeader.BackColor = System.Drawing.Color.Transparent
        Me.desHeader.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.desHeader.ForeColor = System.Drawing.SystemColors.Window
        Me.desHeader.Location = New System.Drawing.Point(21, 8)
        Me.desHeader.Name = "desHeader"
        Me.desHeader.Size = New System.Drawing.Size(70, 22)
        Me.desHeader.TabIndex = 2
        Me.desHeader.Text = "Perfiles"
        '
        'panel3
        '
        Me.panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel3.BackColor = System.Drawing.Color.Black
        Me.panel3.Controls.Add(Me.Label6)
        Me.panel3.Controls.Add(Me.lblFooter)
        Me.panel3.ForeColor = System.Drawing.Color.Navy
        Me.panel3.Location = New System.Drawing.Point(-1, 446)
        Me.panel3.Name = "panel3"
        Me.panel3.Size = New System.Drawing.Size(608, 33)
        Me.panel3.TabIndex = 362
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.Window
        Me.Label6.Location = New System.Drawing.Point(549, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 17)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Minds"
        '
        'lblFooter
        '
        Me.lblFooter.AutoSize = True
        Me.lblFooter.BackColor = System.Drawing.Color.Transparent
        Me.lblFooter.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFooter.ForeColor = System.Drawing.SystemColors.Window
        Me.lblFooter.Location = New System.Drawing.Point(1019, 7)
        Me.lblFooter.Name = "lblFooter"
        Me.lblFooter.Size = New System.Drawing.Size(42, 17)
        Me.lblFooter.TabIndex = 2
        Me.lblFooter.Text = "Minds"
        '
        'Detalles
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(607, 470)
        Me.Controls.Add(Me.panel3)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.btnPersonasRelacionadas)
        Me.Controls.Add(Me.chk24H)
        Me.Controls.Add(Me.btnAlarma24h)
        Me.Controls.Add(Me.btnVerEvidencia)
        Me.Controls.Add(Me.btnAgregarEvidencia)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BtnSal)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.txtRazon)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.chkListRazon)
        Me.Controls.Add(Me.lblRazon)
        Me.Controls.Add(Me.cmbEstatus)
        Me.Controls.Add(Me.txtNo_Referencia)
        Me.Controls.Add(Me.txtDescripcion)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.txtReportadoPor)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Detalles"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.Img_logoCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel3.ResumeLayout(False)
        Me.panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents txtReportadoPor As System.Windows.Forms.TextBox
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtNo_Referencia As System.Windows.Forms.TextBox
    Friend WithEvents cmbEstatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblRazon As System.Windows.Forms.Label
    Friend WithEvents chkListRazon As System.Windows.Forms.CheckedListBox
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents BtnSal As System.Windows.Forms.Button
    Friend WithEvents BtnGuardar As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnAgregarEvidencia As System.Windows.Forms.Button
    Friend WithEvents btnVerEvidencia As System.Windows.Forms.Button
    Friend WithEvents btnAlarma24h As System.Windows.Forms.Button
    Friend WithEvents chk24H As System.Windows.Forms.CheckBox
    Friend WithEvents btnPersonasRelacionadas As System.Windows.Forms.Button
    Private WithEvents panel2 As System.Windows.Forms.Panel
    Private WithEvents Img_logoCabecera As System.Windows.Forms.PictureBox
    Friend WithEvents desHeader As System.Windows.Forms.Label
    Private WithEvents panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblFooter As System.Windows.Forms.Label
    Friend WithEvents txtRazon As System.Windows.Forms.TextBox
End Class
