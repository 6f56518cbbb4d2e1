Partial Class RepOpInusuales
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RepOpInusuales))
        Me.C1TrueDBGrid1 = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblFin = New System.Windows.Forms.Label()
        Me.lblInicio = New System.Windows.Forms.Label()
        Me.dtpFechaInicio = New System.Windows.Forms.DateTimePicker()
        Me.dtpFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtCuenta = New System.Windows.Forms.TextBox()
        Me.cmbProducto = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbCliente = New System.Windows.Forms.ComboBox()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbPatron = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblNumReg = New System.Windows.Forms.Label()
        Me.BtnRefres = New System.Windows.Forms.Button()
        Me.BtnExpor = New System.Windows.Forms.Button()
        Me.BtnConsul = New System.Windows.Forms.Button()
        Me.BtnSal = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblSPIDRecepcion = New System.Windows.Forms.Label()
        Me.lblSPIDEnvio = New System.Windows.Forms.Label()
        Me.lblSPIRecepcionSO = New System.Windows.Forms.Label()
        Me.lblSPIRecepcionSS = New System.Windows.Forms.Label()
        Me.lblSPIDenvioSO = New System.Windows.Forms.Label()
        Me.lblSPIDenvioSS = New System.Windows.Forms.Label()
        Me.lblAnticipado = New System.Windows.Forms.Label()
        Me.lblMzTermSrch = New System.Windows.Forms.Label()
        Me.lblMzShellDDA4 = New System.Windows.Forms.Label()
        Me.lblMzShellDDA3 = New System.Windows.Forms.Label()
        Me.lblMzLrgChkOut = New System.Windows.Forms.Label()
        Me.lblMzAddrSrch = New System.Windows.Forms.Label()
        Me.lblMzExchange = New System.Windows.Forms.Label()
        Me.lblMzBankSrch = New System.Windows.Forms.Label()
        Me.lblBancoCor = New System.Windows.Forms.Label()
        Me.lblTasa = New System.Windows.Forms.Label()
        Me.lblPais = New System.Windows.Forms.Label()
        Me.lblKYC = New System.Windows.Forms.Label()
        Me.lblInter = New System.Windows.Forms.Label()
        Me.lblNewInsu = New System.Windows.Forms.Label()
        Me.lblDisposicion = New System.Windows.Forms.Label()
        Me.lblMontMax = New System.Windows.Forms.Label()
        Me.lblZeroBalance = New System.Windows.Forms.Label()
        Me.lblDespercion = New System.Windows.Forms.Label()
        Me.lblPContrarias = New System.Windows.Forms.Label()
        Me.lblDepoBenef = New System.Windows.Forms.Label()
        Me.lbldormida = New System.Windows.Forms.Label()
        Me.lblDivisas = New System.Windows.Forms.Label()
        Me.lblFuncionario = New System.Windows.Forms.Label()
        Me.lblMontKYC = New System.Windows.Forms.Label()
        Me.lblTranXdia = New System.Windows.Forms.Label()
        Me.lblFecha = New System.Windows.Forms.Label()
        Me.lblMonto = New System.Windows.Forms.Label()
        Me.lblAreaUsuario = New System.Windows.Forms.Label()
        Me.btnAgrupar = New System.Windows.Forms.Button()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.Img_logoCabecera = New System.Windows.Forms.PictureBox()
        Me.DesHeader = New System.Windows.Forms.Label()
        Me.panel3 = New System.Windows.Forms.Panel()
        Me.lblFooter = New System.Windows.Forms.Label()
        CType(Me.C1TrueDBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.panel2.SuspendLayout()
        CType(Me.Img_logoCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'C1TrueDBGrid1
        '
        Me.C1TrueDBGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C1TrueDBGrid1.FilterBar = True
        Me.C1TrueDBGrid1.GroupByCaption = "AGRUPAR"
        Me.C1TrueDBGrid1.Images.Add(CType(resources.GetObject("C1TrueDBGrid1.Images"), System.Drawing.Image))
        Me.C1TrueDBGrid1.Location = New System.Drawing.Point(10, 199)
        Me.C1TrueDBGrid1.Name = "C1TrueDBGrid1"
        Me.C1TrueDBGrid1.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.C1TrueDBGrid1.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.C1TrueDBGrid1.PreviewInfo.ZoomFactor = 75.0R
        Me.C1TrueDBGrid1.PrintInfo.PageSettings = CType(resources.GetObject("C1TrueDBGrid1.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.C1TrueDBGrid1.Size = New System.Drawing.Size(1008, 241)
        Me.C1TrueDBGrid1.TabIndex = 0
        Me.C1TrueDBGrid1.Text = "C1TrueDBGrid1"
        Me.C1TrueDBGrid1.PropBag = resources.GetString("C1TrueDBGrid1.PropBag")
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblFin)
        Me.GroupBox1.Controls.Add(Me.lblInicio)
        Me.GroupBox1.Controls.Add(Me.dtpFechaInicio)
        Me.GroupBox1.Controls.Add(Me.dtpFechaFin)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 68)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(190, 109)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Periodo"
        '
        'lblFin
        '
        Me.lblFin.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblFin.Location = New System.Drawing.Point(10, 72)
        Me.lblFin.Name = "lblFin"
        Me.lblFin.Size = New System.Drawing.Size(70, 16)
        Me.lblFin.TabIndex = 6
        Me.lblFin.Text = "Fecha Final"
        Me.lblFin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInicio
        '
        Me.lblInicio.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblInicio.Location = New System.Drawing.Point(10, 32)
        Me.lblInicio.Name = "lblInicio"
        Me.lblInicio.Size = New System.Drawing.Size(70, 16)
        Me.lblInicio.TabIndex = 5
        Me.lblInicio.Text = "Fecha Inicial"
        Me.lblInicio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpFechaInicio
        '
        Me.dtpFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaInicio.Location = New System.Drawing.Point(94, 30)
        Me.dtpFechaInicio.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.dtpFechaInicio.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpFechaInicio.Name = "dtpFechaInicio"
        Me.dtpFechaInicio.Size = New System.Drawing.Size(90, 20)
        Me.dtpFechaInicio.TabIndex = 2
        '
        'dtpFechaFin
        '
        Me.dtpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaFin.Location = New System.Drawing.Point(94, 68)
        Me.dtpFechaFin.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.dtpFechaFin.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpFechaFin.Name = "dtpFechaFin"
        Me.dtpFechaFin.Size = New System.Drawing.Size(90, 20)
        Me.dtpFechaFin.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.txtCuenta)
        Me.GroupBox3.Controls.Add(Me.cmbProducto)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.cmbCliente)
        Me.GroupBox3.Controls.Add(Me.cmbStatus)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.cmbPatron)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(214, 68)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(660, 109)
        Me.GroupBox3.TabIndex = 38
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Parámetros de consulta"
        '
        'txtCuenta
        '
        Me.txtCuenta.Location = New System.Drawing.Point(80, 77)
        Me.txtCuenta.Name = "txtCuenta"
        Me.txtCuenta.Size = New System.Drawing.Size(280, 20)
        Me.txtCuenta.TabIndex = 36
        '
        'cmbProducto
        '
        Me.cmbProducto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProducto.DropDownWidth = 490
        Me.cmbProducto.Location = New System.Drawing.Point(80, 20)
        Me.cmbProducto.Name = "cmbProducto"
        Me.cmbProducto.Size = New System.Drawing.Size(280, 21)
        Me.cmbProducto.TabIndex = 35
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label9.Location = New System.Drawing.Point(10, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "Producto"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbCliente
        '
        Me.cmbCliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCliente.DropDownWidth = 490
        Me.cmbCliente.Location = New System.Drawing.Point(80, 49)
        Me.cmbCliente.Name = "cmbCliente"
        Me.cmbCliente.Size = New System.Drawing.Size(280, 21)
        Me.cmbCliente.TabIndex = 26
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Location = New System.Drawing.Point(430, 49)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(224, 21)
        Me.cmbStatus.TabIndex = 33
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(379, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Estatus"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbPatron
        '
        Me.cmbPatron.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPatron.DropDownWidth = 220
        Me.cmbPatron.Location = New System.Drawing.Point(430, 20)
        Me.cmbPatron.Name = "cmbPatron"
        Me.cmbPatron.Size = New System.Drawing.Size(224, 21)
        Me.cmbPatron.TabIndex = 31
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Location = New System.Drawing.Point(379, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Patrón"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(10, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Cuenta"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(10, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Cliente"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNumReg
        '
        Me.lblNumReg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumReg.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumReg.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblNumReg.Location = New System.Drawing.Point(904, 446)
        Me.lblNumReg.Name = "lblNumReg"
        Me.lblNumReg.Size = New System.Drawing.Size(108, 34)
        Me.lblNumReg.TabIndex = 45
        Me.lblNumReg.Text = "Total de Registros"
        Me.lblNumReg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnRefres
        '
        Me.BtnRefres.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRefres.BackColor = System.Drawing.Color.Black
        Me.BtnRefres.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnRefres.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefres.ForeColor = System.Drawing.Color.White
        Me.BtnRefres.Location = New System.Drawing.Point(907, 157)
        Me.BtnRefres.Name = "BtnRefres"
        Me.BtnRefres.Size = New System.Drawing.Size(108, 33)
        Me.BtnRefres.TabIndex = 153
        Me.BtnRefres.Text = "&Limpiar"
        Me.BtnRefres.UseVisualStyleBackColor = False
        '
        'BtnExpor
        '
        Me.BtnExpor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExpor.BackColor = System.Drawing.Color.Black
        Me.BtnExpor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnExpor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExpor.ForeColor = System.Drawing.Color.White
        Me.BtnExpor.Location = New System.Drawing.Point(907, 118)
        Me.BtnExpor.Name = "BtnExpor"
        Me.BtnExpor.Size = New System.Drawing.Size(108, 33)
        Me.BtnExpor.TabIndex = 152
        Me.BtnExpor.Text = "&Exportar"
        Me.BtnExpor.UseVisualStyleBackColor = False
        '
        'BtnConsul
        '
        Me.BtnConsul.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnConsul.BackColor = System.Drawing.Color.Black
        Me.BtnConsul.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConsul.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConsul.ForeColor = System.Drawing.Color.White
        Me.BtnConsul.Location = New System.Drawing.Point(907, 47)
        Me.BtnConsul.Name = "BtnConsul"
        Me.BtnConsul.Size = New System.Drawing.Size(108, 33)
        Me.BtnConsul.TabIndex = 151
        Me.BtnConsul.Text = "&Buscar"
        Me.BtnConsul.UseVisualStyleBackColor = False
        '
        'BtnSal
        '
        Me.BtnSal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSal.BackColor = System.Drawing.Color.Black
        Me.BtnSal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSal.ForeColor = System.Drawing.Color.White
        Me.BtnSal.Location = New System.Drawing.Point(907, 499)
        Me.BtnSal.Name = "BtnSal"
        Me.BtnSal.Size = New System.Drawing.Size(105, 33)
        Me.BtnSal.TabIndex = 154
        Me.BtnSal.Text = "&Cerrar"
        Me.BtnSal.UseVisualStyleBackColor = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Controls.Add(Me.Label5)
        Me.GroupBox10.Controls.Add(Me.lblSPIDRecepcion)
        Me.GroupBox10.Controls.Add(Me.lblSPIDEnvio)
        Me.GroupBox10.Controls.Add(Me.lblSPIRecepcionSO)
        Me.GroupBox10.Controls.Add(Me.lblSPIRecepcionSS)
        Me.GroupBox10.Controls.Add(Me.lblSPIDenvioSO)
        Me.GroupBox10.Controls.Add(Me.lblSPIDenvioSS)
        Me.GroupBox10.Controls.Add(Me.lblAnticipado)
        Me.GroupBox10.Controls.Add(Me.lblMzTermSrch)
        Me.GroupBox10.Controls.Add(Me.lblMzShellDDA4)
        Me.GroupBox10.Controls.Add(Me.lblMzShellDDA3)
        Me.GroupBox10.Controls.Add(Me.lblMzLrgChkOut)
        Me.GroupBox10.Controls.Add(Me.lblMzAddrSrch)
        Me.GroupBox10.Controls.Add(Me.lblMzExchange)
        Me.GroupBox10.Controls.Add(Me.lblMzBankSrch)
        Me.GroupBox10.Controls.Add(Me.lblBancoCor)
        Me.GroupBox10.Controls.Add(Me.lblTasa)
        Me.GroupBox10.Controls.Add(Me.lblPais)
        Me.GroupBox10.Controls.Add(Me.lblKYC)
        Me.GroupBox10.Controls.Add(Me.lblInter)
        Me.GroupBox10.Controls.Add(Me.lblNewInsu)
        Me.GroupBox10.Controls.Add(Me.lblDisposicion)
        Me.GroupBox10.Controls.Add(Me.lblMontMax)
        Me.GroupBox10.Controls.Add(Me.lblZeroBalance)
        Me.GroupBox10.Controls.Add(Me.lblDespercion)
        Me.GroupBox10.Controls.Add(Me.lblPContrarias)
        Me.GroupBox10.Controls.Add(Me.lblDepoBenef)
        Me.GroupBox10.Controls.Add(Me.lbldormida)
        Me.GroupBox10.Controls.Add(Me.lblDivisas)
        Me.GroupBox10.Controls.Add(Me.lblFuncionario)
        Me.GroupBox10.Controls.Add(Me.lblMontKYC)
        Me.GroupBox10.Controls.Add(Me.lblTranXdia)
        Me.GroupBox10.Controls.Add(Me.lblFecha)
        Me.GroupBox10.Controls.Add(Me.lblMonto)
        Me.GroupBox10.Location = New System.Drawing.Point(136, 446)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(699, 76)
        Me.GroupBox10.TabIndex = 155
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Patrones"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.LimeGreen
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(305, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 20)
        Me.Label5.TabIndex = 65
        Me.Label5.Text = "Tipo Cambio"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSPIDRecepcion
        '
        Me.lblSPIDRecepcion.BackColor = System.Drawing.Color.DeepPink
        Me.lblSPIDRecepcion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSPIDRecepcion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSPIDRecepcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSPIDRecepcion.ForeColor = System.Drawing.Color.Black
        Me.lblSPIDRecepcion.Location = New System.Drawing.Point(314, 97)
        Me.lblSPIDRecepcion.Name = "lblSPIDRecepcion"
        Me.lblSPIDRecepcion.Size = New System.Drawing.Size(88, 35)
        Me.lblSPIDRecepcion.TabIndex = 64
        Me.lblSPIDRecepcion.Text = "SPID Recepciones"
        Me.lblSPIDRecepcion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSPIDRecepcion.Visible = False
        '
        'lblSPIDEnvio
        '
        Me.lblSPIDEnvio.BackColor = System.Drawing.Color.DarkKhaki
        Me.lblSPIDEnvio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSPIDEnvio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSPIDEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSPIDEnvio.ForeColor = System.Drawing.Color.Black
        Me.lblSPIDEnvio.Location = New System.Drawing.Point(292, 109)
        Me.lblSPIDEnvio.Name = "lblSPIDEnvio"
        Me.lblSPIDEnvio.Size = New System.Drawing.Size(88, 35)
        Me.lblSPIDEnvio.TabIndex = 63
        Me.lblSPIDEnvio.Text = "SPID Envios"
        Me.lblSPIDEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSPIDEnvio.Visible = False
        '
        'lblSPIRecepcionSO
        '
        Me.lblSPIRecepcionSO.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblSPIRecepcionSO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSPIRecepcionSO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSPIRecepcionSO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSPIRecepcionSO.ForeColor = System.Drawing.Color.Black
        Me.lblSPIRecepcionSO.Location = New System.Drawing.Point(296, 102)
        Me.lblSPIRecepcionSO.Name = "lblSPIRecepcionSO"
        Me.lblSPIRecepcionSO.Size = New System.Drawing.Size(88, 35)
        Me.lblSPIRecepcionSO.TabIndex = 62
        Me.lblSPIRecepcionSO.Text = "Recepción SPID-OTRO"
        Me.lblSPIRecepcionSO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSPIRecepcionSO.Visible = False
        '
        'lblSPIRecepcionSS
        '
        Me.lblSPIRecepcionSS.BackColor = System.Drawing.Color.LightGreen
        Me.lblSPIRecepcionSS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSPIRecepcionSS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSPIRecepcionSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSPIRecepcionSS.ForeColor = System.Drawing.Color.Black
        Me.lblSPIRecepcionSS.Location = New System.Drawing.Point(198, 102)
        Me.lblSPIRecepcionSS.Name = "lblSPIRecepcionSS"
        Me.lblSPIRecepcionSS.Size = New System.Drawing.Size(88, 35)
        Me.lblSPIRecepcionSS.TabIndex = 61
        Me.lblSPIRecepcionSS.Text = "Recepción SPID-SPID"
        Me.lblSPIRecepcionSS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSPIRecepcionSS.Visible = False
        '
        'lblSPIDenvioSO
        '
        Me.lblSPIDenvioSO.BackColor = System.Drawing.Color.LemonChiffon
        Me.lblSPIDenvioSO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSPIDenvioSO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSPIDenvioSO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSPIDenvioSO.ForeColor = System.Drawing.Color.Black
        Me.lblSPIDenvioSO.Location = New System.Drawing.Point(104, 102)
        Me.lblSPIDenvioSO.Name = "lblSPIDenvioSO"
        Me.lblSPIDenvioSO.Size = New System.Drawing.Size(88, 35)
        Me.lblSPIDenvioSO.TabIndex = 60
        Me.lblSPIDenvioSO.Text = "Envío SPID-OTRO"
        Me.lblSPIDenvioSO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSPIDenvioSO.Visible = False
        '
        'lblSPIDenvioSS
        '
        Me.lblSPIDenvioSS.BackColor = System.Drawing.Color.AliceBlue
        Me.lblSPIDenvioSS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSPIDenvioSS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSPIDenvioSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSPIDenvioSS.ForeColor = System.Drawing.Color.Black
        Me.lblSPIDenvioSS.Location = New System.Drawing.Point(8, 102)
        Me.lblSPIDenvioSS.Name = "lblSPIDenvioSS"
        Me.lblSPIDenvioSS.Size = New System.Drawing.Size(88, 35)
        Me.lblSPIDenvioSS.TabIndex = 59
        Me.lblSPIDenvioSS.Text = "Envío SPID-SPID"
        Me.lblSPIDenvioSS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSPIDenvioSS.Visible = False
        '
        'lblAnticipado
        '
        Me.lblAnticipado.BackColor = System.Drawing.Color.Black
        Me.lblAnticipado.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAnticipado.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAnticipado.ForeColor = System.Drawing.Color.White
        Me.lblAnticipado.Location = New System.Drawing.Point(544, 104)
        Me.lblAnticipado.Name = "lblAnticipado"
        Me.lblAnticipado.Size = New System.Drawing.Size(88, 20)
        Me.lblAnticipado.TabIndex = 58
        Me.lblAnticipado.Text = "Liquidación A."
        Me.lblAnticipado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAnticipado.UseCompatibleTextRendering = True
        Me.lblAnticipado.Visible = False
        '
        'lblMzTermSrch
        '
        Me.lblMzTermSrch.BackColor = System.Drawing.Color.CadetBlue
        Me.lblMzTermSrch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMzTermSrch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMzTermSrch.ForeColor = System.Drawing.Color.White
        Me.lblMzTermSrch.Location = New System.Drawing.Point(513, 104)
        Me.lblMzTermSrch.Name = "lblMzTermSrch"
        Me.lblMzTermSrch.Size = New System.Drawing.Size(88, 20)
        Me.lblMzTermSrch.TabIndex = 57
        Me.lblMzTermSrch.Text = "MzTermSrch"
        Me.lblMzTermSrch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMzTermSrch.Visible = False
        '
        'lblMzShellDDA4
        '
        Me.lblMzShellDDA4.BackColor = System.Drawing.Color.SeaGreen
        Me.lblMzShellDDA4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMzShellDDA4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMzShellDDA4.ForeColor = System.Drawing.Color.White
        Me.lblMzShellDDA4.Location = New System.Drawing.Point(701, 89)
        Me.lblMzShellDDA4.Name = "lblMzShellDDA4"
        Me.lblMzShellDDA4.Size = New System.Drawing.Size(88, 20)
        Me.lblMzShellDDA4.TabIndex = 56
        Me.lblMzShellDDA4.Text = "MzShellDDA4"
        Me.lblMzShellDDA4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMzShellDDA4.Visible = False
        '
        'lblMzShellDDA3
        '
        Me.lblMzShellDDA3.BackColor = System.Drawing.Color.Chartreuse
        Me.lblMzShellDDA3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMzShellDDA3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMzShellDDA3.ForeColor = System.Drawing.Color.Black
        Me.lblMzShellDDA3.Location = New System.Drawing.Point(607, 104)
        Me.lblMzShellDDA3.Name = "lblMzShellDDA3"
        Me.lblMzShellDDA3.Size = New System.Drawing.Size(88, 20)
        Me.lblMzShellDDA3.TabIndex = 55
        Me.lblMzShellDDA3.Text = "MzShellDDA3"
        Me.lblMzShellDDA3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMzShellDDA3.Visible = False
        '
        'lblMzLrgChkOut
        '
        Me.lblMzLrgChkOut.BackColor = System.Drawing.Color.Khaki
        Me.lblMzLrgChkOut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMzLrgChkOut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMzLrgChkOut.ForeColor = System.Drawing.Color.Black
        Me.lblMzLrgChkOut.Location = New System.Drawing.Point(450, 108)
        Me.lblMzLrgChkOut.Name = "lblMzLrgChkOut"
        Me.lblMzLrgChkOut.Size = New System.Drawing.Size(88, 20)
        Me.lblMzLrgChkOut.TabIndex = 54
        Me.lblMzLrgChkOut.Text = "MzLrgChkOut"
        Me.lblMzLrgChkOut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMzLrgChkOut.Visible = False
        '
        'lblMzAddrSrch
        '
        Me.lblMzAddrSrch.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.lblMzAddrSrch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMzAddrSrch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMzAddrSrch.ForeColor = System.Drawing.Color.White
        Me.lblMzAddrSrch.Location = New System.Drawing.Point(682, 108)
        Me.lblMzAddrSrch.Name = "lblMzAddrSrch"
        Me.lblMzAddrSrch.Size = New System.Drawing.Size(88, 20)
        Me.lblMzAddrSrch.TabIndex = 53
        Me.lblMzAddrSrch.Text = "MzAddrSrch"
        Me.lblMzAddrSrch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMzAddrSrch.Visible = False
        '
        'lblMzExchange
        '
        Me.lblMzExchange.BackColor = System.Drawing.Color.NavajoWhite
        Me.lblMzExchange.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMzExchange.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMzExchange.ForeColor = System.Drawing.Color.Black
        Me.lblMzExchange.Location = New System.Drawing.Point(776, 109)
        Me.lblMzExchange.Name = "lblMzExchange"
        Me.lblMzExchange.Size = New System.Drawing.Size(88, 20)
        Me.lblMzExchange.TabIndex = 52
        Me.lblMzExchange.Text = "MzExchange"
        Me.lblMzExchange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMzExchange.Visible = False
        '
        'lblMzBankSrch
        '
        Me.lblMzBankSrch.BackColor = System.Drawing.Color.Tan
        Me.lblMzBankSrch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMzBankSrch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMzBankSrch.ForeColor = System.Drawing.Color.White
        Me.lblMzBankSrch.Location = New System.Drawing.Point(553, 97)
        Me.lblMzBankSrch.Name = "lblMzBankSrch"
        Me.lblMzBankSrch.Size = New System.Drawing.Size(88, 20)
        Me.lblMzBankSrch.TabIndex = 51
        Me.lblMzBankSrch.Text = "MzBankSrch"
        Me.lblMzBankSrch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMzBankSrch.Visible = False
        '
        'lblBancoCor
        '
        Me.lblBancoCor.BackColor = System.Drawing.Color.Thistle
        Me.lblBancoCor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBancoCor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBancoCor.ForeColor = System.Drawing.Color.White
        Me.lblBancoCor.Location = New System.Drawing.Point(638, 109)
        Me.lblBancoCor.Name = "lblBancoCor"
        Me.lblBancoCor.Size = New System.Drawing.Size(88, 20)
        Me.lblBancoCor.TabIndex = 50
        Me.lblBancoCor.Text = "Banco correspo"
        Me.lblBancoCor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblBancoCor.Visible = False
        '
        'lblTasa
        '
        Me.lblTasa.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblTasa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTasa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTasa.ForeColor = System.Drawing.Color.White
        Me.lblTasa.Location = New System.Drawing.Point(570, 97)
        Me.lblTasa.Name = "lblTasa"
        Me.lblTasa.Size = New System.Drawing.Size(88, 20)
        Me.lblTasa.TabIndex = 49
        Me.lblTasa.Text = "Tasa"
        Me.lblTasa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTasa.Visible = False
        '
        'lblPais
        '
        Me.lblPais.BackColor = System.Drawing.Color.Olive
        Me.lblPais.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPais.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPais.ForeColor = System.Drawing.Color.White
        Me.lblPais.Location = New System.Drawing.Point(395, 17)
        Me.lblPais.Name = "lblPais"
        Me.lblPais.Size = New System.Drawing.Size(88, 20)
        Me.lblPais.TabIndex = 48
        Me.lblPais.Text = "País"
        Me.lblPais.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKYC
        '
        Me.lblKYC.BackColor = System.Drawing.Color.DarkGreen
        Me.lblKYC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKYC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKYC.ForeColor = System.Drawing.Color.White
        Me.lblKYC.Location = New System.Drawing.Point(301, 16)
        Me.lblKYC.Name = "lblKYC"
        Me.lblKYC.Size = New System.Drawing.Size(88, 20)
        Me.lblKYC.TabIndex = 46
        Me.lblKYC.Text = "Monto KYC"
        Me.lblKYC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblKYC.UseCompatibleTextRendering = True
        '
        'lblInter
        '
        Me.lblInter.BackColor = System.Drawing.Color.SkyBlue
        Me.lblInter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblInter.Location = New System.Drawing.Point(408, 102)
        Me.lblInter.Name = "lblInter"
        Me.lblInter.Size = New System.Drawing.Size(88, 20)
        Me.lblInter.TabIndex = 45
        Me.lblInter.Text = "Internacional"
        Me.lblInter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblInter.Visible = False
        '
        'lblNewInsu
        '
        Me.lblNewInsu.BackColor = System.Drawing.Color.LightGray
        Me.lblNewInsu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNewInsu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblNewInsu.Location = New System.Drawing.Point(113, 16)
        Me.lblNewInsu.Name = "lblNewInsu"
        Me.lblNewInsu.Size = New System.Drawing.Size(88, 21)
        Me.lblNewInsu.TabIndex = 44
        Me.lblNewInsu.Text = "Nueva Inusual"
        Me.lblNewInsu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDisposicion
        '
        Me.lblDisposicion.BackColor = System.Drawing.Color.IndianRed
        Me.lblDisposicion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDisposicion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDisposicion.ForeColor = System.Drawing.Color.White
        Me.lblDisposicion.Location = New System.Drawing.Point(586, 97)
        Me.lblDisposicion.Name = "lblDisposicion"
        Me.lblDisposicion.Size = New System.Drawing.Size(88, 20)
        Me.lblDisposicion.TabIndex = 33
        Me.lblDisposicion.Text = "Disposición "
        Me.lblDisposicion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDisposicion.Visible = False
        '
        'lblMontMax
        '
        Me.lblMontMax.BackColor = System.Drawing.Color.DarkCyan
        Me.lblMontMax.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMontMax.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMontMax.ForeColor = System.Drawing.Color.White
        Me.lblMontMax.Location = New System.Drawing.Point(207, 17)
        Me.lblMontMax.Name = "lblMontMax"
        Me.lblMontMax.Size = New System.Drawing.Size(88, 20)
        Me.lblMontMax.TabIndex = 32
        Me.lblMontMax.Text = "Monto Histórico"
        Me.lblMontMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZeroBalance
        '
        Me.lblZeroBalance.BackColor = System.Drawing.Color.DarkBlue
        Me.lblZeroBalance.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZeroBalance.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblZeroBalance.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblZeroBalance.Location = New System.Drawing.Point(476, 97)
        Me.lblZeroBalance.Name = "lblZeroBalance"
        Me.lblZeroBalance.Size = New System.Drawing.Size(88, 20)
        Me.lblZeroBalance.TabIndex = 31
        Me.lblZeroBalance.Text = "Integración"
        Me.lblZeroBalance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblZeroBalance.Visible = False
        '
        'lblDespercion
        '
        Me.lblDespercion.BackColor = System.Drawing.Color.Turquoise
        Me.lblDespercion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDespercion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDespercion.ForeColor = System.Drawing.Color.Black
        Me.lblDespercion.Location = New System.Drawing.Point(356, 102)
        Me.lblDespercion.Name = "lblDespercion"
        Me.lblDespercion.Size = New System.Drawing.Size(88, 20)
        Me.lblDespercion.TabIndex = 30
        Me.lblDespercion.Text = "Dispersión"
        Me.lblDespercion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDespercion.Visible = False
        '
        'lblPContrarias
        '
        Me.lblPContrarias.BackColor = System.Drawing.Color.Gray
        Me.lblPContrarias.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPContrarias.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPContrarias.ForeColor = System.Drawing.Color.White
        Me.lblPContrarias.Location = New System.Drawing.Point(339, 108)
        Me.lblPContrarias.Name = "lblPContrarias"
        Me.lblPContrarias.Size = New System.Drawing.Size(88, 21)
        Me.lblPContrarias.TabIndex = 29
        Me.lblPContrarias.Text = "P. Contrarias"
        Me.lblPContrarias.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPContrarias.Visible = False
        '
        'lblDepoBenef
        '
        Me.lblDepoBenef.BackColor = System.Drawing.Color.Orange
        Me.lblDepoBenef.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDepoBenef.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDepoBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDepoBenef.ForeColor = System.Drawing.Color.Black
        Me.lblDepoBenef.Location = New System.Drawing.Point(207, 44)
        Me.lblDepoBenef.Name = "lblDepoBenef"
        Me.lblDepoBenef.Size = New System.Drawing.Size(88, 20)
        Me.lblDepoBenef.TabIndex = 28
        Me.lblDepoBenef.Text = "Depo./Benef."
        Me.lblDepoBenef.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbldormida
        '
        Me.lbldormida.BackColor = System.Drawing.Color.YellowGreen
        Me.lbldormida.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbldormida.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbldormida.ForeColor = System.Drawing.Color.Black
        Me.lbldormida.Location = New System.Drawing.Point(450, 97)
        Me.lbldormida.Name = "lbldormida"
        Me.lbldormida.Size = New System.Drawing.Size(88, 20)
        Me.lbldormida.TabIndex = 27
        Me.lbldormida.Text = "Dormant Accou"
        Me.lbldormida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbldormida.Visible = False
        '
        'lblDivisas
        '
        Me.lblDivisas.BackColor = System.Drawing.Color.Maroon
        Me.lblDivisas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDivisas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDivisas.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblDivisas.Location = New System.Drawing.Point(489, 16)
        Me.lblDivisas.Name = "lblDivisas"
        Me.lblDivisas.Size = New System.Drawing.Size(88, 20)
        Me.lblDivisas.TabIndex = 26
        Me.lblDivisas.Text = "Divisas"
        Me.lblDivisas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFuncionario
        '
        Me.lblFuncionario.BackColor = System.Drawing.Color.HotPink
        Me.lblFuncionario.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFuncionario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFuncionario.ForeColor = System.Drawing.Color.White
        Me.lblFuncionario.Location = New System.Drawing.Point(513, 104)
        Me.lblFuncionario.Name = "lblFuncionario"
        Me.lblFuncionario.Size = New System.Drawing.Size(88, 20)
        Me.lblFuncionario.TabIndex = 25
        Me.lblFuncionario.Text = "Funcionario"
        Me.lblFuncionario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFuncionario.Visible = False
        '
        'lblMontKYC
        '
        Me.lblMontKYC.BackColor = System.Drawing.Color.BlueViolet
        Me.lblMontKYC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMontKYC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMontKYC.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblMontKYC.Location = New System.Drawing.Point(395, 44)
        Me.lblMontKYC.Name = "lblMontKYC"
        Me.lblMontKYC.Size = New System.Drawing.Size(88, 20)
        Me.lblMontKYC.TabIndex = 24
        Me.lblMontKYC.Text = "Monto KYC"
        Me.lblMontKYC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMontKYC.Visible = False
        '
        'lblTranXdia
        '
        Me.lblTranXdia.BackColor = System.Drawing.Color.Blue
        Me.lblTranXdia.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTranXdia.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTranXdia.ForeColor = System.Drawing.Color.White
        Me.lblTranXdia.Location = New System.Drawing.Point(15, 44)
        Me.lblTranXdia.Name = "lblTranXdia"
        Me.lblTranXdia.Size = New System.Drawing.Size(88, 20)
        Me.lblTranXdia.TabIndex = 23
        Me.lblTranXdia.Text = "Trans. por dia"
        Me.lblTranXdia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFecha
        '
        Me.lblFecha.BackColor = System.Drawing.Color.Yellow
        Me.lblFecha.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFecha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFecha.Location = New System.Drawing.Point(15, 16)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(88, 20)
        Me.lblFecha.TabIndex = 14
        Me.lblFecha.Text = "Fecha"
        Me.lblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonto
        '
        Me.lblMonto.BackColor = System.Drawing.Color.Red
        Me.lblMonto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMonto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonto.ForeColor = System.Drawing.Color.White
        Me.lblMonto.Location = New System.Drawing.Point(113, 44)
        Me.lblMonto.Name = "lblMonto"
        Me.lblMonto.Size = New System.Drawing.Size(88, 20)
        Me.lblMonto.TabIndex = 0
        Me.lblMonto.Text = "Monto"
        Me.lblMonto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAreaUsuario
        '
        Me.lblAreaUsuario.AutoSize = True
        Me.lblAreaUsuario.Location = New System.Drawing.Point(42, 470)
        Me.lblAreaUsuario.Name = "lblAreaUsuario"
        Me.lblAreaUsuario.Size = New System.Drawing.Size(39, 13)
        Me.lblAreaUsuario.TabIndex = 46
        Me.lblAreaUsuario.Text = "Label5"
        Me.lblAreaUsuario.Visible = False
        '
        'btnAgrupar
        '
        Me.btnAgrupar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAgrupar.BackColor = System.Drawing.Color.Black
        Me.btnAgrupar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgrupar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgrupar.ForeColor = System.Drawing.Color.White
        Me.btnAgrupar.Location = New System.Drawing.Point(907, 83)
        Me.btnAgrupar.Name = "btnAgrupar"
        Me.btnAgrupar.Size = New System.Drawing.Size(108, 33)
        Me.btnAgrupar.TabIndex = 157
        Me.btnAgrupar.Text = "&Agrupar"
        Me.btnAgrupar.UseVisualStyleBackColor = False
        '
        'panel2
        '
        Me.panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel2.BackColor = System.Drawing.Color.Black
        Me.panel2.Controls.Add(Me.Img_logoCabecera)
        Me.panel2.Controls.Add(Me.DesHeader)
        Me.panel2.ForeColor = System.Drawing.Color.Navy
        Me.panel2.Location = New System.Drawing.Point(-1, -5)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(1040, 44)
        Me.panel2.TabIndex = 167
        '
        'Img_logoCabecera
        '
        Me.Img_logoCabecera.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Img_logoCabecera.Image = My.Resources.Resources.melvarix_logo
        Me.Img_logoCabecera.Location = New System.Drawing.Point(920, -6)
        Me.Img_logoCabecera.Name = "Img_logoCabecera"
        Me.Img_logoCabecera.Size = New System.Drawing.Size(117, 50)
        Me.Img_logoCabecera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Img_logoCabecera.TabIndex = 360
        Me.Img_logoCabecera.TabStop = False
        '
        'DesHeader
        '
        Me.DesHeader.AutoSize = True
        Me.DesHeader.BackColor = System.Drawing.Color.Transparent
        Me.DesHeader.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DesHeader.ForeColor = System.Drawing.SystemColors.Window
        Me.DesHeader.Location = New System.Drawing.Point(21, 8)
        Me.DesHeader.Name = "DesHeader"
        Me.DesHeader.Size = New System.Drawing.Size(151, 22)
        Me.DesHeader.TabIndex = 2
        Me.DesHeader.Text = "Reportes CNBV"
        '
        'panel3
        '
        Me.panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel3.BackColor = System.Drawing.Color.Black
        Me.panel3.Controls.Add(Me.lblFooter)
        Me.panel3.ForeColor = System.Drawing.Color.Navy
        Me.panel3.Location = New System.Drawing.Point(-1, 559)
        Me.panel3.Name = "panel3"
        Me.panel3.Size = New System.Drawing.Size(1040, 31)
        Me.panel3.TabIndex = 368
        '
        'lblFooter
        '
        Me.lblFooter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFooter.AutoSize = True
        Me.lblFooter.BackColor = System.Drawing.Color.Transparent
        Me.lblFooter.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFooter.ForeColor = System.Drawing.SystemColors.Window
        Me.lblFooter.Location = New System.Drawing.Point(977, 7)
        Me.lblFooter.Name = "lblFooter"
        Me.lblFooter.Size = New System.Drawing.Size(42, 17)
        Me.lblFooter.TabIndex = 2
        Me.lblFooter.Text = "Nortesoft"
        '
        'RepOpInusuales
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1030, 588)
        Me.Controls.Add(Me.panel3)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.btnAgrupar)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.BtnSal)
        Me.Controls.Add(Me.BtnRefres)
        Me.Controls.Add(Me.BtnExpor)
        Me.Controls.Add(Me.BtnConsul)
        Me.Controls.Add(Me.lblAreaUsuario)
        Me.Controls.Add(Me.lblNumReg)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.C1TrueDBGrid1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RepOpInusuales"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reporte de Operaciones Inusuales"
        CType(Me.C1TrueDBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.Img_logoCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel3.ResumeLayout(False)
        Me.panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnConsul As System.Windows.Forms.Button
    Friend WithEvents BtnExpor As System.Windows.Forms.Button
    Friend WithEvents BtnRefres As System.Windows.Forms.Button
    Friend WithEvents BtnSal As System.Windows.Forms.Button
    Friend WithEvents btnAgrupar As System.Windows.Forms.Button
    Friend WithEvents dtpFechaInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Img_logoCabecera As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblAreaUsuario As System.Windows.Forms.Label
    Friend WithEvents lblFin As System.Windows.Forms.Label
    Friend WithEvents lblFooter As System.Windows.Forms.Label
    Friend WithEvents lblInicio As System.Windows.Forms.Label
    Friend WithEvents lblMontKYC As System.Windows.Forms.Label
    Friend WithEvents lblNumReg As System.Windows.Forms.Label
    Friend WithEvents lblSPIDRecepcion As System.Windows.Forms.Label
    Friend WithEvents panel2 As System.Windows.Forms.Panel
    Friend WithEvents panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtCuenta As System.Windows.Forms.TextBox
End Class
