<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMFraccionadas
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMFraccionadas))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpFechaInicial = New System.Windows.Forms.DateTimePicker()
        Me.dtpFechaFinal = New System.Windows.Forms.DateTimePicker()
        Me.dgvFraccionada = New System.Windows.Forms.DataGridView()
        Me.cboEstatus = New System.Windows.Forms.ComboBox()
        Me.lblEstatus = New System.Windows.Forms.Label()
        Me.lblFrac = New System.Windows.Forms.Label()
        Me.lblDetFra = New System.Windows.Forms.Label()
        Me.txtTotFrac = New System.Windows.Forms.TextBox()
        Me.txtTotFraccionada = New System.Windows.Forms.TextBox()
        Me.Flgdetalle = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.cmbCliente = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboProducto = New System.Windows.Forms.ComboBox()
        Me.txtCuenta = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnConsulta = New System.Windows.Forms.Button()
        Me.BtnLimpiar1 = New System.Windows.Forms.Button()
        Me.BtnImprimir = New System.Windows.Forms.Button()
        Me.BntSalir = New System.Windows.Forms.Button()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.Img_logoCabecera = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.panel3 = New System.Windows.Forms.Panel()
        Me.lblFooter = New System.Windows.Forms.Label()
        CType(Me.dgvFraccionada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Flgdetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel2.SuspendLayout()
        CType(Me.Img_logoCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(28, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Cliente:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Location = New System.Drawing.Point(282, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Fecha Final:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(28, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Fecha Inicial:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpFechaInicial
        '
        Me.dtpFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaInicial.Location = New System.Drawing.Point(134, 66)
        Me.dtpFechaInicial.Name = "dtpFechaInicial"
        Me.dtpFechaInicial.Size = New System.Drawing.Size(120, 20)
        Me.dtpFechaInicial.TabIndex = 2
        '
        'dtpFechaFinal
        '
        Me.dtpFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaFinal.Location = New System.Drawing.Point(382, 65)
        Me.dtpFechaFinal.Name = "dtpFechaFinal"
        Me.dtpFechaFinal.Size = New System.Drawing.Size(120, 20)
        Me.dtpFechaFinal.TabIndex = 4
        '
        'dgvFraccionada
        '
        Me.dgvFraccionada.AllowUserToAddRows = False
        Me.dgvFraccionada.AllowUserToDeleteRows = False
        Me.dgvFraccionada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvFraccionada.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvFraccionada.BackgroundColor = System.Drawing.Color.White
        Me.dgvFraccionada.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvFraccionada.Location = New System.Drawing.Point(31, 162)
        Me.dgvFraccionada.Name = "dgvFraccionada"
        Me.dgvFraccionada.RowTemplate.Height = 18
        Me.dgvFraccionada.RowTemplate.ReadOnly = True
        Me.dgvFraccionada.Size = New System.Drawing.Size(816, 157)
        Me.dgvFraccionada.TabIndex = 11
        '
        'cboEstatus
        '
        Me.cboEstatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEstatus.FormattingEnabled = True
        Me.cboEstatus.Location = New System.Drawing.Point(134, 122)
        Me.cboEstatus.Name = "cboEstatus"
        Me.cboEstatus.Size = New System.Drawing.Size(215, 21)
        Me.cboEstatus.TabIndex = 6
        '
        'lblEstatus
        '
        Me.lblEstatus.AutoSize = True
        Me.lblEstatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblEstatus.Location = New System.Drawing.Point(28, 126)
        Me.lblEstatus.Name = "lblEstatus"
        Me.lblEstatus.Size = New System.Drawing.Size(49, 13)
        Me.lblEstatus.TabIndex = 5
        Me.lblEstatus.Text = "Estatus"
        '
        'lblFrac
        '
        Me.lblFrac.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFrac.AutoSize = True
        Me.lblFrac.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblFrac.Location = New System.Drawing.Point(31, 339)
        Me.lblFrac.Name = "lblFrac"
        Me.lblFrac.Size = New System.Drawing.Size(98, 13)
        Me.lblFrac.TabIndex = 14
        Me.lblFrac.Text = "Total Fraccionadas"
        Me.lblFrac.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDetFra
        '
        Me.lblDetFra.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDetFra.AutoSize = True
        Me.lblDetFra.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDetFra.Location = New System.Drawing.Point(31, 532)
        Me.lblDetFra.Name = "lblDetFra"
        Me.lblDetFra.Size = New System.Drawing.Size(67, 13)
        Me.lblDetFra.TabIndex = 16
        Me.lblDetFra.Text = "Total Detalle"
        '
        'txtTotFrac
        '
        Me.txtTotFrac.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotFrac.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotFrac.Enabled = False
        Me.txtTotFrac.Location = New System.Drawing.Point(132, 339)
        Me.txtTotFrac.Name = "txtTotFrac"
        Me.txtTotFrac.Size = New System.Drawing.Size(38, 13)
        Me.txtTotFrac.TabIndex = 15
        Me.txtTotFrac.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotFraccionada
        '
        Me.txtTotFraccionada.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotFraccionada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotFraccionada.Enabled = False
        Me.txtTotFraccionada.Location = New System.Drawing.Point(132, 532)
        Me.txtTotFraccionada.Name = "txtTotFraccionada"
        Me.txtTotFraccionada.Size = New System.Drawing.Size(38, 13)
        Me.txtTotFraccionada.TabIndex = 17
        Me.txtTotFraccionada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Flgdetalle
        '
        Me.Flgdetalle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Flgdetalle.CaptionHeight = 17
        Me.Flgdetalle.GroupByCaption = "AGRUPAR"
        Me.Flgdetalle.Images.Add(CType(resources.GetObject("Flgdetalle.Images"), System.Drawing.Image))
        Me.Flgdetalle.Location = New System.Drawing.Point(31, 364)
        Me.Flgdetalle.Name = "Flgdetalle"
        Me.Flgdetalle.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.Flgdetalle.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.Flgdetalle.PreviewInfo.ZoomFactor = 75.0R
        Me.Flgdetalle.PrintInfo.PageSettings = CType(resources.GetObject("Flgdetalle.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.Flgdetalle.RowHeight = 15
        Me.Flgdetalle.Size = New System.Drawing.Size(816, 162)
        Me.Flgdetalle.TabIndex = 13
        Me.Flgdetalle.Text = "Resultados"
        Me.Flgdetalle.PropBag = resources.GetString("Flgdetalle.PropBag")
        '
        'cmbCliente
        '
        Me.cmbCliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCliente.DropDownWidth = 490
        Me.cmbCliente.Location = New System.Drawing.Point(134, 95)
        Me.cmbCliente.Name = "cmbCliente"
        Me.cmbCliente.Size = New System.Drawing.Size(368, 21)
        Me.cmbCliente.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(558, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 16)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Producto:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboProducto
        '
        Me.cboProducto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProducto.FormattingEnabled = True
        Me.cboProducto.Location = New System.Drawing.Point(631, 65)
        Me.cboProducto.Name = "cboProducto"
        Me.cboProducto.Size = New System.Drawing.Size(216, 21)
        Me.cboProducto.TabIndex = 19
        '
        'txtCuenta
        '
        Me.txtCuenta.Location = New System.Drawing.Point(632, 96)
        Me.txtCuenta.Name = "txtCuenta"
        Me.txtCuenta.Size = New System.Drawing.Size(215, 20)
        Me.txtCuenta.TabIndex = 38
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label6.Location = New System.Drawing.Point(558, 97)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Cuenta:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnConsulta
        '
        Me.btnConsulta.BackColor = System.Drawing.Color.Black
        Me.btnConsulta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConsulta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsulta.ForeColor = System.Drawing.Color.White
        Me.btnConsulta.Location = New System.Drawing.Point(865, 370)
        Me.btnConsulta.Name = "btnConsulta"
        Me.btnConsulta.Size = New System.Drawing.Size(106, 33)
        Me.btnConsulta.TabIndex = 66
        Me.btnConsulta.Text = "Buscar"
        Me.btnConsulta.UseCompatibleTextRendering = True
        Me.btnConsulta.UseVisualStyleBackColor = False
        '
        'BtnLimpiar1
        '
        Me.BtnLimpiar1.BackColor = System.Drawing.Color.Black
        Me.BtnLimpiar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnLimpiar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLimpiar1.ForeColor = System.Drawing.Color.White
        Me.BtnLimpiar1.Location = New System.Drawing.Point(865, 411)
        Me.BtnLimpiar1.Name = "BtnLimpiar1"
        Me.BtnLimpiar1.Size = New System.Drawing.Size(106, 33)
        Me.BtnLimpiar1.TabIndex = 67
        Me.BtnLimpiar1.Text = "Limpiar"
        Me.BtnLimpiar1.UseCompatibleTextRendering = True
        Me.BtnLimpiar1.UseVisualStyleBackColor = False
        '
        'BtnImprimir
        '
        Me.BtnImprimir.BackColor = System.Drawing.Color.Black
        Me.BtnImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImprimir.ForeColor = System.Drawing.Color.White
        Me.BtnImprimir.Location = New System.Drawing.Point(865, 452)
        Me.BtnImprimir.Name = "BtnImprimir"
        Me.BtnImprimir.Size = New System.Drawing.Size(106, 33)
        Me.BtnImprimir.TabIndex = 68
        Me.BtnImprimir.Text = "Exportar"
        Me.BtnImprimir.UseCompatibleTextRendering = True
        Me.BtnImprimir.UseVisualStyleBackColor = False
        '
        'BntSalir
        '
        Me.BntSalir.BackColor = System.Drawing.Color.Black
        Me.BntSalir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BntSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BntSalir.ForeColor = System.Drawing.Color.White
        Me.BntSalir.Location = New System.Drawing.Point(865, 493)
        Me.BntSalir.Name = "BntSalir"
        Me.BntSalir.Size = New System.Drawing.Size(106, 33)
        Me.BntSalir.TabIndex = 69
        Me.BntSalir.Text = "Cerrar"
        Me.BntSalir.UseCompatibleTextRendering = True
        Me.BntSalir.UseVisualStyleBackColor = False
        '
        'panel2
        '
        Me.panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel2.BackColor = System.Drawing.Color.Black
        Me.panel2.Controls.Add(Me.Img_logoCabecera)
        Me.panel2.Controls.Add(Me.Label17)
        Me.panel2.ForeColor = System.Drawing.Color.Navy
        Me.panel2.Location = New System.Drawing.Point(-3, -2)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(994, 50)
        Me.panel2.TabIndex = 186
        '
        'Img_logoCabecera
        '
        Me.Img_logoCabecera.Image = My.Resources.Resources.melvarix_logo
        Me.Img_logoCabecera.Location = New System.Drawing.Point(868, 3)
        Me.Img_logoCabecera.Name = "Img_logoCabecera"
        Me.Img_logoCabecera.Size = New System.Drawing.Size(117, 50)
        Me.Img_logoCabecera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Img_logoCabecera.TabIndex = 361
        Me.Img_logoCabecera.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.Window
        Me.Label17.Location = New System.Drawing.Point(21, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(236, 23)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Reportes Fraccionadas"
        '
        'panel3
        '
        Me.panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel3.BackColor = System.Drawing.Color.Black
        Me.panel3.Controls.Add(Me.lblFooter)
        Me.panel3.ForeColor = System.Drawing.Color.Navy
        Me.panel3.Location = New System.Drawing.Point(-3, 564)
        Me.panel3.Name = "panel3"
        Me.panel3.Size = New System.Drawing.Size(994, 34)
        Me.panel3.TabIndex = 405
        '
        'lblFooter
        '
        Me.lblFooter.AutoSize = True
        Me.lblFooter.BackColor = System.Drawing.Color.Transparent
        Me.lblFooter.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFooter.ForeColor = System.Drawing.SystemColors.Window
        Me.lblFooter.Location = New System.Drawing.Point(932, 3)
        Me.lblFooter.Name = "lblFooter"
        Me.lblFooter.Size = New System.Drawing.Size(42, 17)
        Me.lblFooter.TabIndex = 2
        Me.lblFooter.Text = "Minds"
        '
        'FRMFraccionadas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(983, 593)
        Me.Controls.Add(Me.panel3)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.BntSalir)
        Me.Controls.Add(Me.BtnImprimir)
        Me.Controls.Add(Me.BtnLimpiar1)
        Me.Controls.Add(Me.btnConsulta)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtCuenta)
        Me.Controls.Add(Me.cboProducto)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbCliente)
        Me.Controls.Add(Me.Flgdetalle)
        Me.Controls.Add(Me.txtTotFraccionada)
        Me.Controls.Add(Me.txtTotFrac)
        Me.Controls.Add(Me.lblDetFra)
        Me.Controls.Add(Me.lblFrac)
        Me.Controls.Add(Me.lblEstatus)
        Me.Controls.Add(Me.cboEstatus)
        Me.Controls.Add(Me.dgvFraccionada)
        Me.Controls.Add(Me.dtpFechaFinal)
        Me.Controls.Add(Me.dtpFechaInicial)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.ForeColor = System.Drawing.Color.MidnightBlue
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMFraccionadas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reporte Fraccionadas"
        CType(Me.dgvFraccionada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Flgdetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.Img_logoCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel3.ResumeLayout(False)
        Me.panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbCliente As System.Windows.Forms.ComboBox
    Friend WithEvents Flgdetalle As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents txtTotFraccionada As System.Windows.Forms.TextBox
    Friend WithEvents txtTotFrac As System.Windows.Forms.TextBox
    Friend WithEvents lblDetFra As System.Windows.Forms.Label
    Friend WithEvents lblFrac As System.Windows.Forms.Label
    Friend WithEvents lblEstatus As System.Windows.Forms.Label
    Friend WithEvents cboEstatus As System.Windows.Forms.ComboBox
    Friend WithEvents dgvFraccionada As System.Windows.Forms.DataGridView
    Friend WithEvents dtpFechaFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFechaInicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboProducto As System.Windows.Forms.ComboBox
    Friend WithEvents txtCuenta As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnConsulta As System.Windows.Forms.Button
    Friend WithEvents BtnLimpiar1 As System.Windows.Forms.Button
    Friend WithEvents BtnImprimir As System.Windows.Forms.Button
    Friend WithEvents BntSalir As System.Windows.Forms.Button
    Private WithEvents panel2 As System.Windows.Forms.Panel
    Private WithEvents Img_logoCabecera As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Private WithEvents panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblFooter As System.Windows.Forms.Label
End Class
