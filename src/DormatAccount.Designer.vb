<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DormatAccount
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DormatAccount))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_Dias = New System.Windows.Forms.Label()
        Me.txt_Dias = New System.Windows.Forms.TextBox()
        Me.opt_All = New System.Windows.Forms.RadioButton()
        Me.opt_Days = New System.Windows.Forms.RadioButton()
        Me.opt_NeverOp = New System.Windows.Forms.RadioButton()
        Me.gpoBox = New System.Windows.Forms.GroupBox()
        Me.DataGrid1 = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.cmbProducto = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BntSalir = New System.Windows.Forms.Button()
        Me.BtnImprimir = New System.Windows.Forms.Button()
        Me.BtnLimpiar1 = New System.Windows.Forms.Button()
        Me.btnConsulta = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gpoBox.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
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
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtCliente)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(20, 79)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(292, 61)
        Me.GroupBox3.TabIndex = 39
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Visible = False
        '
        'txtCliente
        '
        Me.txtCliente.Location = New System.Drawing.Point(6, 31)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(277, 20)
        Me.txtCliente.TabIndex = 34
        Me.txtCliente.Visible = False
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(3, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 11)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Nombre cliente"
        Me.Label1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_Dias)
        Me.GroupBox1.Controls.Add(Me.txt_Dias)
        Me.GroupBox1.Controls.Add(Me.opt_All)
        Me.GroupBox1.Controls.Add(Me.opt_Days)
        Me.GroupBox1.Controls.Add(Me.opt_NeverOp)
        Me.GroupBox1.Location = New System.Drawing.Point(328, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(395, 119)
        Me.GroupBox1.TabIndex = 38
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Rango "
        '
        'lbl_Dias
        '
        Me.lbl_Dias.AutoSize = True
        Me.lbl_Dias.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_Dias.Location = New System.Drawing.Point(186, 36)
        Me.lbl_Dias.Name = "lbl_Dias"
        Me.lbl_Dias.Size = New System.Drawing.Size(92, 13)
        Me.lbl_Dias.TabIndex = 9
        Me.lbl_Dias.Text = "Días en adelante."
        '
        'txt_Dias
        '
        Me.txt_Dias.Location = New System.Drawing.Point(114, 32)
        Me.txt_Dias.MaxLength = 6
        Me.txt_Dias.Name = "txt_Dias"
        Me.txt_Dias.Size = New System.Drawing.Size(66, 20)
        Me.txt_Dias.TabIndex = 8
        Me.txt_Dias.Text = "0"
        Me.txt_Dias.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'opt_All
        '
        Me.opt_All.AutoSize = True
        Me.opt_All.ForeColor = System.Drawing.Color.MidnightBlue
        Me.opt_All.Location = New System.Drawing.Point(8, 77)
        Me.opt_All.Name = "opt_All"
        Me.opt_All.Size = New System.Drawing.Size(96, 17)
        Me.opt_All.TabIndex = 7
        Me.opt_All.TabStop = True
        Me.opt_All.Text = "Ambos criterios"
        Me.opt_All.UseVisualStyleBackColor = True
        '
        'opt_Days
        '
        Me.opt_Days.AutoSize = True
        Me.opt_Days.Checked = True
        Me.opt_Days.ForeColor = System.Drawing.Color.MidnightBlue
        Me.opt_Days.Location = New System.Drawing.Point(8, 33)
        Me.opt_Days.Name = "opt_Days"
        Me.opt_Days.Size = New System.Drawing.Size(100, 17)
        Me.opt_Days.TabIndex = 6
        Me.opt_Days.TabStop = True
        Me.opt_Days.Text = "Días sin operar:"
        Me.opt_Days.UseVisualStyleBackColor = True
        '
        'opt_NeverOp
        '
        Me.opt_NeverOp.AutoSize = True
        Me.opt_NeverOp.ForeColor = System.Drawing.Color.MidnightBlue
        Me.opt_NeverOp.Location = New System.Drawing.Point(8, 55)
        Me.opt_NeverOp.Name = "opt_NeverOp"
        Me.opt_NeverOp.Size = New System.Drawing.Size(101, 17)
        Me.opt_NeverOp.TabIndex = 5
        Me.opt_NeverOp.Text = "Sin operaciones"
        Me.opt_NeverOp.UseVisualStyleBackColor = True
        '
        'gpoBox
        '
        Me.gpoBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gpoBox.Controls.Add(Me.Label2)
        Me.gpoBox.Controls.Add(Me.DataGrid1)
        Me.gpoBox.Location = New System.Drawing.Point(20, 146)
        Me.gpoBox.Name = "gpoBox"
        Me.gpoBox.Size = New System.Drawing.Size(703, 272)
        Me.gpoBox.TabIndex = 40
        Me.gpoBox.TabStop = False
        '
        'DataGrid1
        '
        Me.DataGrid1.FilterBar = True
        Me.DataGrid1.GroupByCaption = "AGRUPAR"
        Me.DataGrid1.Images.Add(CType(resources.GetObject("DataGrid1.Images"), System.Drawing.Image))
        Me.DataGrid1.Location = New System.Drawing.Point(6, 19)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid1.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.DataGrid1.PreviewInfo.ZoomFactor = 75.0R
        Me.DataGrid1.PrintInfo.PageSettings = CType(resources.GetObject("DataGrid1.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.DataGrid1.Size = New System.Drawing.Size(691, 224)
        Me.DataGrid1.TabIndex = 8
        Me.DataGrid1.Text = "C1TrueDBGrid1"
        Me.DataGrid1.PropBag = resources.GetString("DataGrid1.PropBag")
        '
        'cmbProducto
        '
        Me.cmbProducto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProducto.Location = New System.Drawing.Point(6, 19)
        Me.cmbProducto.Name = "cmbProducto"
        Me.cmbProducto.Size = New System.Drawing.Size(277, 21)
        Me.cmbProducto.TabIndex = 41
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbProducto)
        Me.GroupBox2.Location = New System.Drawing.Point(20, 21)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(292, 52)
        Me.GroupBox2.TabIndex = 39
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Producto"
        '
        'BntSalir
        '
        Me.BntSalir.BackColor = System.Drawing.Color.White
        Me.BntSalir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BntSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BntSalir.ForeColor = System.Drawing.Color.MidnightBlue
        Me.BntSalir.Location = New System.Drawing.Point(729, 384)
        Me.BntSalir.Name = "BntSalir"
        Me.BntSalir.Size = New System.Drawing.Size(106, 33)
        Me.BntSalir.TabIndex = 73
        Me.BntSalir.Text = "Cerrar"
        Me.BntSalir.UseCompatibleTextRendering = True
        Me.BntSalir.UseVisualStyleBackColor = True
        '
        'BtnImprimir
        '
        Me.BtnImprimir.BackColor = System.Drawing.Color.White
        Me.BtnImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImprimir.ForeColor = System.Drawing.Color.MidnightBlue
        Me.BtnImprimir.Location = New System.Drawing.Point(729, 343)
        Me.BtnImprimir.Name = "BtnImprimir"
        Me.BtnImprimir.Size = New System.Drawing.Size(106, 33)
        Me.BtnImprimir.TabIndex = 72
        Me.BtnImprimir.Text = "Exportar"
        Me.BtnImprimir.UseCompatibleTextRendering = True
        Me.BtnImprimir.UseVisualStyleBackColor = True
        '
        'BtnLimpiar1
        '
        Me.BtnLimpiar1.BackColor = System.Drawing.Color.White
        Me.BtnLimpiar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnLimpiar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLimpiar1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.BtnLimpiar1.Location = New System.Drawing.Point(729, 302)
        Me.BtnLimpiar1.Name = "BtnLimpiar1"
        Me.BtnLimpiar1.Size = New System.Drawing.Size(106, 33)
        Me.BtnLimpiar1.TabIndex = 71
        Me.BtnLimpiar1.Text = "Limpiar"
        Me.BtnLimpiar1.UseCompatibleTextRendering = True
        Me.BtnLimpiar1.UseVisualStyleBackColor = True
        '
        'btnConsulta
        '
        Me.btnConsulta.BackColor = System.Drawing.Color.White
        Me.btnConsulta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConsulta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsulta.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnConsulta.Location = New System.Drawing.Point(729, 261)
        Me.btnConsulta.Name = "btnConsulta"
        Me.btnConsulta.Size = New System.Drawing.Size(106, 33)
        Me.btnConsulta.TabIndex = 70
        Me.btnConsulta.Text = "Buscar"
        Me.btnConsulta.UseCompatibleTextRendering = True
        Me.btnConsulta.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 246)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "Resultados:"
        '
        'DormatAccount
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(860, 430)
        Me.Controls.Add(Me.BntSalir)
        Me.Controls.Add(Me.BtnImprimir)
        Me.Controls.Add(Me.BtnLimpiar1)
        Me.Controls.Add(Me.btnConsulta)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gpoBox)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "DormatAccount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cuentas Dormidas"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gpoBox.ResumeLayout(False)
        Me.gpoBox.PerformLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents opt_Days As System.Windows.Forms.RadioButton
    Friend WithEvents opt_NeverOp As System.Windows.Forms.RadioButton
    Friend WithEvents opt_All As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Dias As System.Windows.Forms.Label
    Friend WithEvents txt_Dias As System.Windows.Forms.TextBox
    Friend WithEvents cmbProducto As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGrid1 As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents BntSalir As System.Windows.Forms.Button
    Friend WithEvents BtnImprimir As System.Windows.Forms.Button
    Friend WithEvents BtnLimpiar1 As System.Windows.Forms.Button
    Friend WithEvents btnConsulta As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gpoBox As System.Windows.Forms.GroupBox
End Class
