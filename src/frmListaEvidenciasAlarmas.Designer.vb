<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListaEvidenciasAlarmas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListaEvidenciasAlarmas))
        Me.grdLista = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.Img_logoCabecera = New System.Windows.Forms.PictureBox()
        Me.desHeader = New System.Windows.Forms.Label()
        Me.panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblFooter = New System.Windows.Forms.Label()
        Me.BtnEliminar = New System.Windows.Forms.Button()
        Me.btnVerEvidencia = New System.Windows.Forms.Button()
        CType(Me.grdLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel2.SuspendLayout()
        CType(Me.Img_logoCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdLista
        '
        Me.grdLista.AllowArrows = False
        Me.grdLista.AllowUpdate = False
        Me.grdLista.AllowUpdateOnBlur = False
        Me.grdLista.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdLista.BackColor = System.Drawing.Color.White
        Me.grdLista.EditDropDown = False
        Me.grdLista.GroupByCaption = "AGRUPAR"
        Me.grdLista.Images.Add(CType(resources.GetObject("grdLista.Images"), System.Drawing.Image))
        Me.grdLista.Location = New System.Drawing.Point(12, 74)
        Me.grdLista.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.None
        Me.grdLista.Name = "grdLista"
        Me.grdLista.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdLista.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdLista.PreviewInfo.ZoomFactor = 75.0R
        Me.grdLista.PrintInfo.PageSettings = CType(resources.GetObject("grdLista.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdLista.Size = New System.Drawing.Size(507, 299)
        Me.grdLista.TabIndex = 3
        Me.grdLista.Text = "C1TrueDBGrid1"
        Me.grdLista.PropBag = resources.GetString("grdLista.PropBag")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(9, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(234, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Haga doble clic en el archivo para ver o eliminar"
        '
        'panel2
        '
        Me.panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel2.BackColor = System.Drawing.Color.Black
        Me.panel2.Controls.Add(Me.Img_logoCabecera)
        Me.panel2.Controls.Add(Me.desHeader)
        Me.panel2.ForeColor = System.Drawing.Color.Navy
        Me.panel2.Location = New System.Drawing.Point(-1, -3)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(556, 46)
        Me.panel2.TabIndex = 162
        '
        'Img_logoCabecera
        '
        Me.Img_logoCabecera.Image = My.Resources.Resources.melvarix_logo
        Me.Img_logoCabecera.Location = New System.Drawing.Point(423, 0)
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
        Me.panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel3.BackColor = System.Drawing.Color.Black
        Me.panel3.Controls.Add(Me.Label3)
        Me.panel3.Controls.Add(Me.Label2)
        Me.panel3.Controls.Add(Me.lblFooter)
        Me.panel3.ForeColor = System.Drawing.Color.Navy
        Me.panel3.Location = New System.Drawing.Point(-1, 429)
        Me.panel3.Name = "panel3"
        Me.panel3.Size = New System.Drawing.Size(556, 27)
        Me.panel3.TabIndex = 364
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Window
        Me.Label3.Location = New System.Drawing.Point(500, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Minds"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.Window
        Me.Label2.Location = New System.Drawing.Point(745, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Minds"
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
        'BtnEliminar
        '
        Me.BtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnEliminar.BackColor = System.Drawing.Color.Black
        Me.BtnEliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnEliminar.ForeColor = System.Drawing.Color.White
        Me.BtnEliminar.Location = New System.Drawing.Point(397, 390)
        Me.BtnEliminar.Name = "BtnEliminar"
        Me.BtnEliminar.Size = New System.Drawing.Size(122, 33)
        Me.BtnEliminar.TabIndex = 365
        Me.BtnEliminar.Text = "&Eliminar Evidencia"
        Me.BtnEliminar.UseVisualStyleBackColor = False
        Me.BtnEliminar.Visible = False
        '
        'btnVerEvidencia
        '
        Me.btnVerEvidencia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVerEvidencia.BackColor = System.Drawing.Color.Black
        Me.btnVerEvidencia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVerEvidencia.ForeColor = System.Drawing.Color.White
        Me.btnVerEvidencia.Location = New System.Drawing.Point(12, 390)
        Me.btnVerEvidencia.Name = "btnVerEvidencia"
        Me.btnVerEvidencia.Size = New System.Drawing.Size(122, 33)
        Me.btnVerEvidencia.TabIndex = 366
        Me.btnVerEvidencia.Text = "&Ver Evidencia"
        Me.btnVerEvidencia.UseVisualStyleBackColor = False
        Me.btnVerEvidencia.Visible = False
        '
        'frmListaEvidenciasAlarmas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(553, 450)
        Me.Controls.Add(Me.btnVerEvidencia)
        Me.Controls.Add(Me.BtnEliminar)
        Me.Controls.Add(Me.panel3)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grdLista)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmListaEvidenciasAlarmas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lista Evidencias Alarmas"
        CType(Me.grdLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.Img_logoCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel3.ResumeLayout(False)
        Me.panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdLista As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents panel2 As System.Windows.Forms.Panel
    Private WithEvents Img_logoCabecera As System.Windows.Forms.PictureBox
    Friend WithEvents desHeader As System.Windows.Forms.Label
    Private WithEvents panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblFooter As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnEliminar As System.Windows.Forms.Button
    Friend WithEvents btnVerEvidencia As System.Windows.Forms.Button
End Class
