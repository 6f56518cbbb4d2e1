Partial Class frmEBR
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend6 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend7 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEBR))
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend8 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.BtnConsul = New System.Windows.Forms.Button()
        Me.gbCalificaciones = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Riesgo2 = New System.Windows.Forms.Label()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Riesgo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox39 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox43 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox40 = New System.Windows.Forms.GroupBox()
        Me.v1 = New System.Windows.Forms.Label()
        Me.GroupBox44 = New System.Windows.Forms.GroupBox()
        Me.v2 = New System.Windows.Forms.Label()
        Me.GroupBox45 = New System.Windows.Forms.GroupBox()
        Me.v3 = New System.Windows.Forms.Label()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.v4 = New System.Windows.Forms.Label()
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Me.v5 = New System.Windows.Forms.Label()
        Me.GroupBox48 = New System.Windows.Forms.GroupBox()
        Me.v6 = New System.Windows.Forms.Label()
        Me.GroupBox49 = New System.Windows.Forms.GroupBox()
        Me.v7 = New System.Windows.Forms.Label()
        Me.GroupBox50 = New System.Windows.Forms.GroupBox()
        Me.p1 = New System.Windows.Forms.Label()
        Me.GroupBox51 = New System.Windows.Forms.GroupBox()
        Me.p2 = New System.Windows.Forms.Label()
        Me.GroupBox52 = New System.Windows.Forms.GroupBox()
        Me.p3 = New System.Windows.Forms.Label()
        Me.GroupBox53 = New System.Windows.Forms.GroupBox()
        Me.p4 = New System.Windows.Forms.Label()
        Me.GroupBox54 = New System.Windows.Forms.GroupBox()
        Me.p5 = New System.Windows.Forms.Label()
        Me.GroupBox55 = New System.Windows.Forms.GroupBox()
        Me.p6 = New System.Windows.Forms.Label()
        Me.GroupBox56 = New System.Windows.Forms.GroupBox()
        Me.p7 = New System.Windows.Forms.Label()
        Me.GroupBox57 = New System.Windows.Forms.GroupBox()
        Me.r1 = New System.Windows.Forms.Label()
        Me.GroupBox58 = New System.Windows.Forms.GroupBox()
        Me.r2 = New System.Windows.Forms.Label()
        Me.GroupBox59 = New System.Windows.Forms.GroupBox()
        Me.r3 = New System.Windows.Forms.Label()
        Me.GroupBox60 = New System.Windows.Forms.GroupBox()
        Me.r4 = New System.Windows.Forms.Label()
        Me.GroupBox61 = New System.Windows.Forms.GroupBox()
        Me.r5 = New System.Windows.Forms.Label()
        Me.GroupBox62 = New System.Windows.Forms.GroupBox()
        Me.r6 = New System.Windows.Forms.Label()
        Me.GroupBox63 = New System.Windows.Forms.GroupBox()
        Me.r7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.rg1 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rg2 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rg3 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.rg4 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rg5 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Chart5 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.rg6 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Chart6 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox64 = New System.Windows.Forms.GroupBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Chart8 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox69 = New System.Windows.Forms.GroupBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.GroupBox68 = New System.Windows.Forms.GroupBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.gbAML = New System.Windows.Forms.GroupBox()
        Me.cmbAML = New System.Windows.Forms.ComboBox()
        Me.txtAML = New System.Windows.Forms.TextBox()
        Me.lblAML = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.PictureBox()
        Me.GroupBox65 = New System.Windows.Forms.GroupBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.GroupBox67 = New System.Windows.Forms.GroupBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.GroupBox66 = New System.Windows.Forms.GroupBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.C1TrueDBGrid1 = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Chart7 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.gbCalificaciones.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.GroupBox52.SuspendLayout()
        Me.GroupBox53.SuspendLayout()
        Me.GroupBox54.SuspendLayout()
        Me.GroupBox55.SuspendLayout()
        Me.GroupBox56.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        Me.GroupBox59.SuspendLayout()
        Me.GroupBox60.SuspendLayout()
        Me.GroupBox61.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        Me.GroupBox63.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.Chart6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox64.SuspendLayout()
        CType(Me.Chart8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox69.SuspendLayout()
        Me.GroupBox68.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.gbAML.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.Button4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox65.SuspendLayout()
        Me.GroupBox67.SuspendLayout()
        Me.GroupBox66.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel19.SuspendLayout()
        CType(Me.C1TrueDBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.Chart7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnConsul
        '
        Me.BtnConsul.BackColor = System.Drawing.Color.Black
        Me.BtnConsul.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConsul.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConsul.ForeColor = System.Drawing.Color.White
        Me.BtnConsul.Location = New System.Drawing.Point(13, 67)
        Me.BtnConsul.Name = "BtnConsul"
        Me.BtnConsul.Size = New System.Drawing.Size(108, 33)
        Me.BtnConsul.TabIndex = 152
        Me.BtnConsul.Text = "&Calcular"
        Me.BtnConsul.UseVisualStyleBackColor = False
        '
        'gbCalificaciones
        '
        Me.gbCalificaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbCalificaciones.BackColor = System.Drawing.Color.White
        Me.gbCalificaciones.Controls.Add(Me.Button2)
        Me.gbCalificaciones.Controls.Add(Me.BtnConsul)
        Me.gbCalificaciones.Controls.Add(Me.Riesgo2)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox20)
        Me.gbCalificaciones.Controls.Add(Me.Riesgo)
        Me.gbCalificaciones.Controls.Add(Me.Label1)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox17)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox18)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox19)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox21)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox22)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox16)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox23)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox24)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox25)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox26)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox27)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox28)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox29)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox30)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox31)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox32)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox35)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox34)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox33)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox36)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox37)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox38)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox39)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox41)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox42)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox43)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox40)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox44)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox45)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox46)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox47)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox48)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox49)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox50)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox51)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox52)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox53)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox54)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox55)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox56)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox57)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox58)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox59)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox60)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox61)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox62)
        Me.gbCalificaciones.Controls.Add(Me.GroupBox63)
        Me.gbCalificaciones.Location = New System.Drawing.Point(6, 278)
        Me.gbCalificaciones.Name = "gbCalificaciones"
        Me.gbCalificaciones.Size = New System.Drawing.Size(650, 429)
        Me.gbCalificaciones.TabIndex = 1
        Me.gbCalificaciones.TabStop = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Black
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(139, 67)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(108, 33)
        Me.Button2.TabIndex = 405
        Me.Button2.Text = "&Exportar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Riesgo2
        '
        Me.Riesgo2.AutoSize = True
        Me.Riesgo2.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Riesgo2.Location = New System.Drawing.Point(554, 380)
        Me.Riesgo2.Name = "Riesgo2"
        Me.Riesgo2.Size = New System.Drawing.Size(113, 32)
        Me.Riesgo2.TabIndex = 404
        Me.Riesgo2.Text = "RIESGO"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label82)
        Me.GroupBox20.ForeColor = System.Drawing.Color.Black
        Me.GroupBox20.Location = New System.Drawing.Point(409, 102)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(93, 35)
        Me.GroupBox20.TabIndex = 410
        Me.GroupBox20.TabStop = False
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(26, 12)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(43, 16)
        Me.Label82.TabIndex = 418
        Me.Label82.Text = "Valor"
        '
        'Riesgo
        '
        Me.Riesgo.AutoSize = True
        Me.Riesgo.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Riesgo.ForeColor = System.Drawing.Color.Black
        Me.Riesgo.Location = New System.Drawing.Point(440, 380)
        Me.Riesgo.Name = "Riesgo"
        Me.Riesgo.Size = New System.Drawing.Size(113, 32)
        Me.Riesgo.TabIndex = 389
        Me.Riesgo.Text = "RIESGO"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(603, 38)
        Me.Label1.TabIndex = 362
        Me.Label1.Text = "Modelo de Enfoque Basado en Riesgo"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label2)
        Me.GroupBox17.ForeColor = System.Drawing.Color.Black
        Me.GroupBox17.Location = New System.Drawing.Point(5, 102)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(33, 35)
        Me.GroupBox17.TabIndex = 407
        Me.GroupBox17.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(2, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 16)
        Me.Label2.TabIndex = 413
        Me.Label2.Text = "No."
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label3)
        Me.GroupBox18.ForeColor = System.Drawing.Color.Black
        Me.GroupBox18.Location = New System.Drawing.Point(36, 102)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(252, 35)
        Me.GroupBox18.TabIndex = 408
        Me.GroupBox18.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(26, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 414
        Me.Label3.Text = "Criterio"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label4)
        Me.GroupBox19.ForeColor = System.Drawing.Color.Black
        Me.GroupBox19.Location = New System.Drawing.Point(287, 102)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(123, 35)
        Me.GroupBox19.TabIndex = 409
        Me.GroupBox19.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(22, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 16)
        Me.Label4.TabIndex = 415
        Me.Label4.Text = "Ponderación"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label5)
        Me.GroupBox21.ForeColor = System.Drawing.Color.Black
        Me.GroupBox21.Location = New System.Drawing.Point(501, 102)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox21.TabIndex = 411
        Me.GroupBox21.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(29, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 16)
        Me.Label5.TabIndex = 417
        Me.Label5.Text = "Total"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Label6)
        Me.GroupBox22.ForeColor = System.Drawing.Color.Black
        Me.GroupBox22.Location = New System.Drawing.Point(596, 102)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox22.TabIndex = 412
        Me.GroupBox22.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 16)
        Me.Label6.TabIndex = 418
        Me.Label6.Text = "Riesgo"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label12)
        Me.GroupBox16.ForeColor = System.Drawing.Color.Black
        Me.GroupBox16.Location = New System.Drawing.Point(36, 130)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(252, 35)
        Me.GroupBox16.TabIndex = 419
        Me.GroupBox16.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(26, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 17)
        Me.Label12.TabIndex = 373
        Me.Label12.Text = "Grado de Riesgo"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label13)
        Me.GroupBox23.ForeColor = System.Drawing.Color.Black
        Me.GroupBox23.Location = New System.Drawing.Point(36, 158)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(252, 35)
        Me.GroupBox23.TabIndex = 420
        Me.GroupBox23.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(26, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 17)
        Me.Label13.TabIndex = 374
        Me.Label13.Text = "Tipo de Cliente"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label14)
        Me.GroupBox24.ForeColor = System.Drawing.Color.Black
        Me.GroupBox24.Location = New System.Drawing.Point(36, 185)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(252, 35)
        Me.GroupBox24.TabIndex = 421
        Me.GroupBox24.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(26, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 17)
        Me.Label14.TabIndex = 375
        Me.Label14.Text = "PEP"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Label15)
        Me.GroupBox25.ForeColor = System.Drawing.Color.Black
        Me.GroupBox25.Location = New System.Drawing.Point(36, 212)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(252, 60)
        Me.GroupBox25.TabIndex = 422
        Me.GroupBox25.TabStop = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(26, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(207, 42)
        Me.Label15.TabIndex = 376
        Me.Label15.Text = "Servicio de inversión Asesorado y No Asesorado"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Label16)
        Me.GroupBox26.ForeColor = System.Drawing.Color.Black
        Me.GroupBox26.Location = New System.Drawing.Point(36, 265)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(252, 35)
        Me.GroupBox26.TabIndex = 423
        Me.GroupBox26.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(26, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 17)
        Me.Label16.TabIndex = 377
        Me.Label16.Text = "Domicilio Principal"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Label17)
        Me.GroupBox27.ForeColor = System.Drawing.Color.Black
        Me.GroupBox27.Location = New System.Drawing.Point(36, 292)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(252, 35)
        Me.GroupBox27.TabIndex = 424
        Me.GroupBox27.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(26, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(192, 17)
        Me.Label17.TabIndex = 379
        Me.Label17.Text = "Principal lugar de operación"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Label18)
        Me.GroupBox28.ForeColor = System.Drawing.Color.Black
        Me.GroupBox28.Location = New System.Drawing.Point(36, 320)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(252, 35)
        Me.GroupBox28.TabIndex = 425
        Me.GroupBox28.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(26, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(122, 17)
        Me.Label18.TabIndex = 380
        Me.Label18.Text = "Canales de envío"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Label7)
        Me.GroupBox29.ForeColor = System.Drawing.Color.Black
        Me.GroupBox29.Location = New System.Drawing.Point(5, 130)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(33, 35)
        Me.GroupBox29.TabIndex = 426
        Me.GroupBox29.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 17)
        Me.Label7.TabIndex = 370
        Me.Label7.Text = "I."
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Label11)
        Me.GroupBox30.ForeColor = System.Drawing.Color.Black
        Me.GroupBox30.Location = New System.Drawing.Point(5, 158)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(33, 35)
        Me.GroupBox30.TabIndex = 427
        Me.GroupBox30.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 17)
        Me.Label11.TabIndex = 373
        Me.Label11.Text = "II."
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label8)
        Me.GroupBox31.ForeColor = System.Drawing.Color.Black
        Me.GroupBox31.Location = New System.Drawing.Point(5, 185)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(33, 35)
        Me.GroupBox31.TabIndex = 428
        Me.GroupBox31.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 17)
        Me.Label8.TabIndex = 370
        Me.Label8.Text = "III."
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Label83)
        Me.GroupBox32.ForeColor = System.Drawing.Color.Black
        Me.GroupBox32.Location = New System.Drawing.Point(5, 211)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(33, 61)
        Me.GroupBox32.TabIndex = 429
        Me.GroupBox32.TabStop = False
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(4, 23)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(24, 17)
        Me.Label83.TabIndex = 371
        Me.Label83.Text = "IV."
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Label10)
        Me.GroupBox35.ForeColor = System.Drawing.Color.Black
        Me.GroupBox35.Location = New System.Drawing.Point(5, 264)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(33, 35)
        Me.GroupBox35.TabIndex = 430
        Me.GroupBox35.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 17)
        Me.Label10.TabIndex = 372
        Me.Label10.Text = "V."
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.Label19)
        Me.GroupBox34.ForeColor = System.Drawing.Color.Black
        Me.GroupBox34.Location = New System.Drawing.Point(5, 292)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(33, 35)
        Me.GroupBox34.TabIndex = 431
        Me.GroupBox34.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(4, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 17)
        Me.Label19.TabIndex = 381
        Me.Label19.Text = "VI."
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Label20)
        Me.GroupBox33.ForeColor = System.Drawing.Color.Black
        Me.GroupBox33.Location = New System.Drawing.Point(5, 320)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(33, 35)
        Me.GroupBox33.TabIndex = 432
        Me.GroupBox33.TabStop = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(3, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 17)
        Me.Label20.TabIndex = 382
        Me.Label20.Text = "VII."
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Label21)
        Me.GroupBox36.ForeColor = System.Drawing.Color.Black
        Me.GroupBox36.Location = New System.Drawing.Point(287, 130)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(123, 35)
        Me.GroupBox36.TabIndex = 433
        Me.GroupBox36.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(45, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 17)
        Me.Label21.TabIndex = 383
        Me.Label21.Text = "40%"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.Label22)
        Me.GroupBox37.ForeColor = System.Drawing.Color.Black
        Me.GroupBox37.Location = New System.Drawing.Point(287, 158)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(123, 35)
        Me.GroupBox37.TabIndex = 434
        Me.GroupBox37.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(45, 9)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 17)
        Me.Label22.TabIndex = 384
        Me.Label22.Text = "10%"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.Label23)
        Me.GroupBox38.ForeColor = System.Drawing.Color.Black
        Me.GroupBox38.Location = New System.Drawing.Point(287, 185)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(123, 35)
        Me.GroupBox38.TabIndex = 435
        Me.GroupBox38.TabStop = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(45, 9)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(25, 17)
        Me.Label23.TabIndex = 385
        Me.Label23.Text = "5%"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.Label24)
        Me.GroupBox39.ForeColor = System.Drawing.Color.Black
        Me.GroupBox39.Location = New System.Drawing.Point(287, 212)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(123, 60)
        Me.GroupBox39.TabIndex = 436
        Me.GroupBox39.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(45, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(32, 17)
        Me.Label24.TabIndex = 387
        Me.Label24.Text = "10%"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.Label25)
        Me.GroupBox41.ForeColor = System.Drawing.Color.Black
        Me.GroupBox41.Location = New System.Drawing.Point(287, 264)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(123, 35)
        Me.GroupBox41.TabIndex = 438
        Me.GroupBox41.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(45, 10)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 17)
        Me.Label25.TabIndex = 389
        Me.Label25.Text = "10%"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.Label26)
        Me.GroupBox42.ForeColor = System.Drawing.Color.Black
        Me.GroupBox42.Location = New System.Drawing.Point(287, 292)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(123, 35)
        Me.GroupBox42.TabIndex = 439
        Me.GroupBox42.TabStop = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(45, 9)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(32, 17)
        Me.Label26.TabIndex = 389
        Me.Label26.Text = "15%"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.Label27)
        Me.GroupBox43.ForeColor = System.Drawing.Color.Black
        Me.GroupBox43.Location = New System.Drawing.Point(287, 319)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(123, 36)
        Me.GroupBox43.TabIndex = 440
        Me.GroupBox43.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(45, 9)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 17)
        Me.Label27.TabIndex = 389
        Me.Label27.Text = "10%"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.v1)
        Me.GroupBox40.ForeColor = System.Drawing.Color.Black
        Me.GroupBox40.Location = New System.Drawing.Point(405, 130)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox40.TabIndex = 441
        Me.GroupBox40.TabStop = False
        '
        'v1
        '
        Me.v1.AutoSize = True
        Me.v1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v1.Location = New System.Drawing.Point(41, 9)
        Me.v1.Name = "v1"
        Me.v1.Size = New System.Drawing.Size(15, 17)
        Me.v1.TabIndex = 392
        Me.v1.Text = "_"
        Me.v1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.v2)
        Me.GroupBox44.ForeColor = System.Drawing.Color.Black
        Me.GroupBox44.Location = New System.Drawing.Point(405, 158)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox44.TabIndex = 442
        Me.GroupBox44.TabStop = False
        '
        'v2
        '
        Me.v2.AutoSize = True
        Me.v2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v2.Location = New System.Drawing.Point(41, 9)
        Me.v2.Name = "v2"
        Me.v2.Size = New System.Drawing.Size(15, 17)
        Me.v2.TabIndex = 392
        Me.v2.Text = "_"
        Me.v2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.v3)
        Me.GroupBox45.ForeColor = System.Drawing.Color.Black
        Me.GroupBox45.Location = New System.Drawing.Point(405, 185)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox45.TabIndex = 443
        Me.GroupBox45.TabStop = False
        '
        'v3
        '
        Me.v3.AutoSize = True
        Me.v3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v3.Location = New System.Drawing.Point(41, 9)
        Me.v3.Name = "v3"
        Me.v3.Size = New System.Drawing.Size(15, 17)
        Me.v3.TabIndex = 392
        Me.v3.Text = "_"
        Me.v3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.v4)
        Me.GroupBox46.ForeColor = System.Drawing.Color.Black
        Me.GroupBox46.Location = New System.Drawing.Point(405, 212)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(97, 60)
        Me.GroupBox46.TabIndex = 444
        Me.GroupBox46.TabStop = False
        '
        'v4
        '
        Me.v4.AutoSize = True
        Me.v4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v4.Location = New System.Drawing.Point(41, 22)
        Me.v4.Name = "v4"
        Me.v4.Size = New System.Drawing.Size(15, 17)
        Me.v4.TabIndex = 392
        Me.v4.Text = "_"
        Me.v4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.v5)
        Me.GroupBox47.ForeColor = System.Drawing.Color.Black
        Me.GroupBox47.Location = New System.Drawing.Point(405, 264)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox47.TabIndex = 445
        Me.GroupBox47.TabStop = False
        '
        'v5
        '
        Me.v5.AutoSize = True
        Me.v5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v5.Location = New System.Drawing.Point(41, 10)
        Me.v5.Name = "v5"
        Me.v5.Size = New System.Drawing.Size(15, 17)
        Me.v5.TabIndex = 392
        Me.v5.Text = "_"
        Me.v5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.v6)
        Me.GroupBox48.ForeColor = System.Drawing.Color.Black
        Me.GroupBox48.Location = New System.Drawing.Point(405, 292)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox48.TabIndex = 446
        Me.GroupBox48.TabStop = False
        '
        'v6
        '
        Me.v6.AutoSize = True
        Me.v6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v6.Location = New System.Drawing.Point(41, 9)
        Me.v6.Name = "v6"
        Me.v6.Size = New System.Drawing.Size(15, 17)
        Me.v6.TabIndex = 392
        Me.v6.Text = "_"
        Me.v6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.v7)
        Me.GroupBox49.ForeColor = System.Drawing.Color.Black
        Me.GroupBox49.Location = New System.Drawing.Point(405, 320)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox49.TabIndex = 447
        Me.GroupBox49.TabStop = False
        '
        'v7
        '
        Me.v7.AutoSize = True
        Me.v7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v7.Location = New System.Drawing.Point(41, 9)
        Me.v7.Name = "v7"
        Me.v7.Size = New System.Drawing.Size(15, 17)
        Me.v7.TabIndex = 392
        Me.v7.Text = "1"
        Me.v7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.p1)
        Me.GroupBox50.ForeColor = System.Drawing.Color.Black
        Me.GroupBox50.Location = New System.Drawing.Point(501, 130)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox50.TabIndex = 448
        Me.GroupBox50.TabStop = False
        '
        'p1
        '
        Me.p1.AutoSize = True
        Me.p1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p1.Location = New System.Drawing.Point(29, 9)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(15, 17)
        Me.p1.TabIndex = 391
        Me.p1.Text = "_"
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.p2)
        Me.GroupBox51.ForeColor = System.Drawing.Color.Black
        Me.GroupBox51.Location = New System.Drawing.Point(501, 158)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox51.TabIndex = 449
        Me.GroupBox51.TabStop = False
        '
        'p2
        '
        Me.p2.AutoSize = True
        Me.p2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p2.Location = New System.Drawing.Point(29, 9)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(15, 17)
        Me.p2.TabIndex = 392
        Me.p2.Text = "_"
        '
        'GroupBox52
        '
        Me.GroupBox52.Controls.Add(Me.p3)
        Me.GroupBox52.ForeColor = System.Drawing.Color.Black
        Me.GroupBox52.Location = New System.Drawing.Point(501, 185)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox52.TabIndex = 450
        Me.GroupBox52.TabStop = False
        '
        'p3
        '
        Me.p3.AutoSize = True
        Me.p3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p3.Location = New System.Drawing.Point(29, 9)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(15, 17)
        Me.p3.TabIndex = 393
        Me.p3.Text = "_"
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me.p4)
        Me.GroupBox53.ForeColor = System.Drawing.Color.Black
        Me.GroupBox53.Location = New System.Drawing.Point(501, 212)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Size = New System.Drawing.Size(97, 60)
        Me.GroupBox53.TabIndex = 451
        Me.GroupBox53.TabStop = False
        '
        'p4
        '
        Me.p4.AutoSize = True
        Me.p4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p4.Location = New System.Drawing.Point(29, 22)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(15, 17)
        Me.p4.TabIndex = 394
        Me.p4.Text = "_"
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.p5)
        Me.GroupBox54.ForeColor = System.Drawing.Color.Black
        Me.GroupBox54.Location = New System.Drawing.Point(501, 264)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox54.TabIndex = 452
        Me.GroupBox54.TabStop = False
        '
        'p5
        '
        Me.p5.AutoSize = True
        Me.p5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p5.Location = New System.Drawing.Point(29, 10)
        Me.p5.Name = "p5"
        Me.p5.Size = New System.Drawing.Size(15, 17)
        Me.p5.TabIndex = 395
        Me.p5.Text = "_"
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me.p6)
        Me.GroupBox55.ForeColor = System.Drawing.Color.Black
        Me.GroupBox55.Location = New System.Drawing.Point(501, 292)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox55.TabIndex = 453
        Me.GroupBox55.TabStop = False
        '
        'p6
        '
        Me.p6.AutoSize = True
        Me.p6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p6.Location = New System.Drawing.Point(29, 9)
        Me.p6.Name = "p6"
        Me.p6.Size = New System.Drawing.Size(15, 17)
        Me.p6.TabIndex = 396
        Me.p6.Text = "_"
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.p7)
        Me.GroupBox56.ForeColor = System.Drawing.Color.Black
        Me.GroupBox56.Location = New System.Drawing.Point(501, 320)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox56.TabIndex = 454
        Me.GroupBox56.TabStop = False
        '
        'p7
        '
        Me.p7.AutoSize = True
        Me.p7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p7.Location = New System.Drawing.Point(29, 9)
        Me.p7.Name = "p7"
        Me.p7.Size = New System.Drawing.Size(26, 17)
        Me.p7.TabIndex = 397
        Me.p7.Text = "0.1"
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.r1)
        Me.GroupBox57.ForeColor = System.Drawing.Color.Black
        Me.GroupBox57.Location = New System.Drawing.Point(596, 130)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox57.TabIndex = 455
        Me.GroupBox57.TabStop = False
        '
        'r1
        '
        Me.r1.AutoSize = True
        Me.r1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r1.Location = New System.Drawing.Point(20, 9)
        Me.r1.Name = "r1"
        Me.r1.Size = New System.Drawing.Size(15, 17)
        Me.r1.TabIndex = 398
        Me.r1.Text = "_"
        Me.r1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.r2)
        Me.GroupBox58.ForeColor = System.Drawing.Color.Black
        Me.GroupBox58.Location = New System.Drawing.Point(596, 158)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox58.TabIndex = 456
        Me.GroupBox58.TabStop = False
        '
        'r2
        '
        Me.r2.AutoSize = True
        Me.r2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r2.Location = New System.Drawing.Point(20, 9)
        Me.r2.Name = "r2"
        Me.r2.Size = New System.Drawing.Size(15, 17)
        Me.r2.TabIndex = 399
        Me.r2.Text = "_"
        Me.r2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.r3)
        Me.GroupBox59.ForeColor = System.Drawing.Color.Black
        Me.GroupBox59.Location = New System.Drawing.Point(596, 185)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox59.TabIndex = 457
        Me.GroupBox59.TabStop = False
        '
        'r3
        '
        Me.r3.AutoSize = True
        Me.r3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r3.Location = New System.Drawing.Point(20, 9)
        Me.r3.Name = "r3"
        Me.r3.Size = New System.Drawing.Size(15, 17)
        Me.r3.TabIndex = 400
        Me.r3.Text = "_"
        Me.r3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.r4)
        Me.GroupBox60.ForeColor = System.Drawing.Color.Black
        Me.GroupBox60.Location = New System.Drawing.Point(596, 212)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Size = New System.Drawing.Size(97, 60)
        Me.GroupBox60.TabIndex = 458
        Me.GroupBox60.TabStop = False
        '
        'r4
        '
        Me.r4.AutoSize = True
        Me.r4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r4.Location = New System.Drawing.Point(20, 22)
        Me.r4.Name = "r4"
        Me.r4.Size = New System.Drawing.Size(15, 17)
        Me.r4.TabIndex = 401
        Me.r4.Text = "_"
        Me.r4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.r5)
        Me.GroupBox61.ForeColor = System.Drawing.Color.Black
        Me.GroupBox61.Location = New System.Drawing.Point(596, 264)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox61.TabIndex = 459
        Me.GroupBox61.TabStop = False
        '
        'r5
        '
        Me.r5.AutoSize = True
        Me.r5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r5.Location = New System.Drawing.Point(20, 10)
        Me.r5.Name = "r5"
        Me.r5.Size = New System.Drawing.Size(15, 17)
        Me.r5.TabIndex = 402
        Me.r5.Text = "_"
        Me.r5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.r6)
        Me.GroupBox62.ForeColor = System.Drawing.Color.Black
        Me.GroupBox62.Location = New System.Drawing.Point(596, 292)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox62.TabIndex = 460
        Me.GroupBox62.TabStop = False
        '
        'r6
        '
        Me.r6.AutoSize = True
        Me.r6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r6.Location = New System.Drawing.Point(20, 9)
        Me.r6.Name = "r6"
        Me.r6.Size = New System.Drawing.Size(15, 17)
        Me.r6.TabIndex = 403
        Me.r6.Text = "_"
        Me.r6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox63
        '
        Me.GroupBox63.Controls.Add(Me.r7)
        Me.GroupBox63.ForeColor = System.Drawing.Color.Black
        Me.GroupBox63.Location = New System.Drawing.Point(596, 320)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Size = New System.Drawing.Size(97, 35)
        Me.GroupBox63.TabIndex = 461
        Me.GroupBox63.TabStop = False
        '
        'r7
        '
        Me.r7.AutoSize = True
        Me.r7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r7.Location = New System.Drawing.Point(20, 9)
        Me.r7.Name = "r7"
        Me.r7.Size = New System.Drawing.Size(36, 17)
        Me.r7.TabIndex = 404
        Me.r7.Text = "Bajo"
        Me.r7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.rg1)
        Me.GroupBox1.Controls.Add(Me.Label96)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Chart1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 714)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(650, 250)
        Me.GroupBox1.TabIndex = 390
        Me.GroupBox1.TabStop = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(11, 12)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(304, 38)
        Me.Label29.TabIndex = 363
        Me.Label29.Text = "I. Grado de Riesgo"
        '
        'rg1
        '
        Me.rg1.AutoSize = True
        Me.rg1.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rg1.Location = New System.Drawing.Point(758, 190)
        Me.rg1.Name = "rg1"
        Me.rg1.Size = New System.Drawing.Size(109, 32)
        Me.rg1.TabIndex = 390
        Me.rg1.Text = "Riesgo "
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(12, 126)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(127, 57)
        Me.Label96.TabIndex = 394
        Me.Label96.Text = "Riesgo "
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(12, 109)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(54, 17)
        Me.Label35.TabIndex = 393
        Me.Label35.Text = "Riesgo "
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(12, 92)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(54, 17)
        Me.Label34.TabIndex = 392
        Me.Label34.Text = "Riesgo "
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(12, 75)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(54, 17)
        Me.Label28.TabIndex = 391
        Me.Label28.Text = "Riesgo "
        '
        'Chart1
        '
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(200, 52)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Doughnut
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(531, 187)
        Me.Chart1.TabIndex = 364
        Me.Chart1.Text = "Chart1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.rg2)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label97)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Chart2)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 974)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(650, 250)
        Me.GroupBox2.TabIndex = 391
        Me.GroupBox2.TabStop = False
        '
        'rg2
        '
        Me.rg2.AutoSize = True
        Me.rg2.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rg2.ForeColor = System.Drawing.Color.Black
        Me.rg2.Location = New System.Drawing.Point(768, 185)
        Me.rg2.Name = "rg2"
        Me.rg2.Size = New System.Drawing.Size(109, 32)
        Me.rg2.TabIndex = 391
        Me.rg2.Text = "Riesgo "
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(14, 12)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(284, 38)
        Me.Label30.TabIndex = 363
        Me.Label30.Text = "II. Tipo de Cliente"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(18, 127)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(54, 17)
        Me.Label97.TabIndex = 395
        Me.Label97.Text = "Riesgo "
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(17, 110)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(54, 17)
        Me.Label38.TabIndex = 394
        Me.Label38.Text = "Riesgo "
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(17, 93)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(54, 17)
        Me.Label37.TabIndex = 393
        Me.Label37.Text = "Riesgo "
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(17, 76)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(54, 17)
        Me.Label31.TabIndex = 392
        Me.Label31.Text = "Riesgo "
        '
        'Chart2
        '
        ChartArea2.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.Chart2.Legends.Add(Legend2)
        Me.Chart2.Location = New System.Drawing.Point(200, 52)
        Me.Chart2.Name = "Chart2"
        Me.Chart2.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SemiTransparent
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Doughnut
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.Chart2.Series.Add(Series2)
        Me.Chart2.Size = New System.Drawing.Size(531, 187)
        Me.Chart2.TabIndex = 364
        Me.Chart2.Text = "Chart2"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.rg3)
        Me.GroupBox3.Controls.Add(Me.Label100)
        Me.GroupBox3.Controls.Add(Me.Label106)
        Me.GroupBox3.Controls.Add(Me.Label102)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Chart3)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 1230)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(650, 250)
        Me.GroupBox3.TabIndex = 392
        Me.GroupBox3.TabStop = False
        '
        'rg3
        '
        Me.rg3.AutoSize = True
        Me.rg3.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rg3.ForeColor = System.Drawing.Color.Black
        Me.rg3.Location = New System.Drawing.Point(758, 172)
        Me.rg3.Name = "rg3"
        Me.rg3.Size = New System.Drawing.Size(109, 32)
        Me.rg3.TabIndex = 391
        Me.rg3.Text = "Riesgo "
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(12, 135)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(111, 53)
        Me.Label100.TabIndex = 395
        Me.Label100.Text = "Riesgo "
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(12, 117)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(54, 17)
        Me.Label106.TabIndex = 394
        Me.Label106.Text = "Riesgo "
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(12, 99)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(54, 17)
        Me.Label102.TabIndex = 394
        Me.Label102.Text = "Riesgo "
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(12, 81)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(54, 17)
        Me.Label40.TabIndex = 394
        Me.Label40.Text = "Riesgo "
        '
        'Chart3
        '
        ChartArea3.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea3)
        Legend3.Name = "Legend1"
        Me.Chart3.Legends.Add(Legend3)
        Me.Chart3.Location = New System.Drawing.Point(200, 52)
        Me.Chart3.Name = "Chart3"
        Me.Chart3.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SeaGreen
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Doughnut
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        Me.Chart3.Series.Add(Series3)
        Me.Chart3.Size = New System.Drawing.Size(531, 187)
        Me.Chart3.TabIndex = 364
        Me.Chart3.Text = "Chart3"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(8, 16)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(115, 38)
        Me.Label39.TabIndex = 363
        Me.Label39.Text = "III. PEP"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.rg4)
        Me.GroupBox4.Controls.Add(Me.Label45)
        Me.GroupBox4.Controls.Add(Me.Label44)
        Me.GroupBox4.Controls.Add(Me.Label43)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.Chart4)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 1486)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(650, 250)
        Me.GroupBox4.TabIndex = 393
        Me.GroupBox4.TabStop = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(14, 16)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(697, 32)
        Me.Label42.TabIndex = 363
        Me.Label42.Text = "IV. Servicio de inversión Asesorado y No Asesorado "
        '
        'rg4
        '
        Me.rg4.AutoSize = True
        Me.rg4.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rg4.ForeColor = System.Drawing.Color.Black
        Me.rg4.Location = New System.Drawing.Point(758, 189)
        Me.rg4.Name = "rg4"
        Me.rg4.Size = New System.Drawing.Size(109, 32)
        Me.rg4.TabIndex = 391
        Me.rg4.Text = "Riesgo "
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(17, 149)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(54, 17)
        Me.Label45.TabIndex = 397
        Me.Label45.Text = "Riesgo "
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(17, 126)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(54, 17)
        Me.Label44.TabIndex = 396
        Me.Label44.Text = "Riesgo "
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(17, 103)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(54, 17)
        Me.Label43.TabIndex = 395
        Me.Label43.Text = "Riesgo "
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(17, 80)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(54, 17)
        Me.Label41.TabIndex = 394
        Me.Label41.Text = "Riesgo "
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(17, 57)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(54, 17)
        Me.Label32.TabIndex = 393
        Me.Label32.Text = "Riesgo "
        '
        'Chart4
        '
        ChartArea4.Name = "ChartArea1"
        Me.Chart4.ChartAreas.Add(ChartArea4)
        Legend4.Name = "Legend1"
        Me.Chart4.Legends.Add(Legend4)
        Me.Chart4.Location = New System.Drawing.Point(200, 52)
        Me.Chart4.Name = "Chart4"
        Me.Chart4.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Excel
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Doughnut
        Series4.Legend = "Legend1"
        Series4.Name = "Series1"
        Me.Chart4.Series.Add(Series4)
        Me.Chart4.Size = New System.Drawing.Size(531, 187)
        Me.Chart4.TabIndex = 364
        Me.Chart4.Text = "Chart4"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.rg5)
        Me.GroupBox5.Controls.Add(Me.Label46)
        Me.GroupBox5.Controls.Add(Me.Label101)
        Me.GroupBox5.Controls.Add(Me.Button6)
        Me.GroupBox5.Controls.Add(Me.Button5)
        Me.GroupBox5.Controls.Add(Me.Label48)
        Me.GroupBox5.Controls.Add(Me.Label47)
        Me.GroupBox5.Controls.Add(Me.Chart5)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 1742)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(650, 250)
        Me.GroupBox5.TabIndex = 394
        Me.GroupBox5.TabStop = False
        '
        'rg5
        '
        Me.rg5.AutoSize = True
        Me.rg5.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rg5.ForeColor = System.Drawing.Color.Black
        Me.rg5.Location = New System.Drawing.Point(758, 191)
        Me.rg5.Name = "rg5"
        Me.rg5.Size = New System.Drawing.Size(109, 32)
        Me.rg5.TabIndex = 392
        Me.rg5.Text = "Riesgo "
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(5, 16)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(296, 32)
        Me.Label46.TabIndex = 363
        Me.Label46.Text = "V. Domicilio Principal "
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(9, 191)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(112, 45)
        Me.Label101.TabIndex = 402
        Me.Label101.Text = "Riesgo "
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Black
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(21, 142)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(35, 30)
        Me.Button6.TabIndex = 401
        Me.Button6.Text = "..."
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Black
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(20, 83)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(35, 30)
        Me.Button5.TabIndex = 400
        Me.Button5.Text = "..."
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(7, 116)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(54, 17)
        Me.Label48.TabIndex = 399
        Me.Label48.Text = "Riesgo "
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(8, 57)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(54, 17)
        Me.Label47.TabIndex = 398
        Me.Label47.Text = "Riesgo "
        '
        'Chart5
        '
        ChartArea5.Name = "ChartArea1"
        Me.Chart5.ChartAreas.Add(ChartArea5)
        Legend5.Name = "Legend1"
        Me.Chart5.Legends.Add(Legend5)
        Me.Chart5.Location = New System.Drawing.Point(200, 52)
        Me.Chart5.Name = "Chart5"
        Me.Chart5.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.EarthTones
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Doughnut
        Series5.Legend = "Legend1"
        Series5.Name = "Series1"
        Me.Chart5.Series.Add(Series5)
        Me.Chart5.Size = New System.Drawing.Size(531, 187)
        Me.Chart5.TabIndex = 364
        Me.Chart5.Text = "Chart5"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.BackColor = System.Drawing.Color.White
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Controls.Add(Me.rg6)
        Me.GroupBox6.Controls.Add(Me.Button7)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Controls.Add(Me.Chart6)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 1998)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(650, 250)
        Me.GroupBox6.TabIndex = 395
        Me.GroupBox6.TabStop = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(14, 16)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(430, 32)
        Me.Label50.TabIndex = 363
        Me.Label50.Text = "VI. Principal lugar de operación"
        '
        'rg6
        '
        Me.rg6.AutoSize = True
        Me.rg6.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rg6.ForeColor = System.Drawing.Color.Black
        Me.rg6.Location = New System.Drawing.Point(758, 179)
        Me.rg6.Name = "rg6"
        Me.rg6.Size = New System.Drawing.Size(109, 32)
        Me.rg6.TabIndex = 392
        Me.rg6.Text = "Riesgo "
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Black
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(21, 83)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(35, 30)
        Me.Button7.TabIndex = 401
        Me.Button7.Text = "..."
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(17, 57)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(54, 17)
        Me.Label33.TabIndex = 394
        Me.Label33.Text = "Riesgo "
        '
        'Chart6
        '
        ChartArea6.Name = "ChartArea1"
        Me.Chart6.ChartAreas.Add(ChartArea6)
        Legend6.Name = "Legend1"
        Me.Chart6.Legends.Add(Legend6)
        Me.Chart6.Location = New System.Drawing.Point(200, 52)
        Me.Chart6.Name = "Chart6"
        Me.Chart6.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Doughnut
        Series6.Legend = "Legend1"
        Series6.Name = "Series1"
        Me.Chart6.Series.Add(Series6)
        Me.Chart6.Size = New System.Drawing.Size(531, 187)
        Me.Chart6.TabIndex = 364
        Me.Chart6.Text = "Chart6"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.Black
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(690, 442)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 33)
        Me.Button1.TabIndex = 396
        Me.Button1.Text = "Ce&rrar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(793, 428)
        Me.TabControl1.TabIndex = 398
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.GroupBox64)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.gbCalificaciones)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(785, 402)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Calificación de Riesgo Inherente"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox64
        '
        Me.GroupBox64.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox64.BackColor = System.Drawing.Color.White
        Me.GroupBox64.Controls.Add(Me.Label84)
        Me.GroupBox64.Controls.Add(Me.Label77)
        Me.GroupBox64.Controls.Add(Me.Label105)
        Me.GroupBox64.Controls.Add(Me.Label104)
        Me.GroupBox64.Controls.Add(Me.Label103)
        Me.GroupBox64.Controls.Add(Me.Label49)
        Me.GroupBox64.Controls.Add(Me.Chart8)
        Me.GroupBox64.Location = New System.Drawing.Point(6, 2265)
        Me.GroupBox64.Name = "GroupBox64"
        Me.GroupBox64.Size = New System.Drawing.Size(650, 250)
        Me.GroupBox64.TabIndex = 399
        Me.GroupBox64.TabStop = False
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(14, 16)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(296, 32)
        Me.Label84.TabIndex = 363
        Me.Label84.Text = "VII. Canales de envío"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(758, 180)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(167, 32)
        Me.Label77.TabIndex = 392
        Me.Label77.Text = "Riesgo Bajo"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(27, 122)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(50, 17)
        Me.Label105.TabIndex = 394
        Me.Label105.Text = "ALTO:0"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(27, 102)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(61, 17)
        Me.Label104.TabIndex = 394
        Me.Label104.Text = "MEDIO:0"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(27, 82)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(45, 17)
        Me.Label103.TabIndex = 394
        Me.Label103.Text = "BAJO:"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(26, 143)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(137, 17)
        Me.Label49.TabIndex = 394
        Me.Label49.Text = "Total canales envío:"
        '
        'Chart8
        '
        ChartArea7.Name = "ChartArea1"
        Me.Chart8.ChartAreas.Add(ChartArea7)
        Legend7.Name = "Legend1"
        Me.Chart8.Legends.Add(Legend7)
        Me.Chart8.Location = New System.Drawing.Point(200, 52)
        Me.Chart8.Name = "Chart8"
        Me.Chart8.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Grayscale
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Doughnut
        Series7.Legend = "Legend1"
        Series7.Name = "Series1"
        Me.Chart8.Series.Add(Series7)
        Me.Chart8.Size = New System.Drawing.Size(531, 187)
        Me.Chart8.TabIndex = 364
        Me.Chart8.Text = "Chart8"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(278, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(261, 256)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 398
        Me.PictureBox1.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Controls.Add(Me.GroupBox69)
        Me.TabPage3.Controls.Add(Me.GroupBox68)
        Me.TabPage3.Controls.Add(Me.GroupBox15)
        Me.TabPage3.Controls.Add(Me.Button3)
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.TabPage3.Controls.Add(Me.GroupBox12)
        Me.TabPage3.Controls.Add(Me.GroupBox11)
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.gbAML)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(785, 402)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Efectividad de los Controles"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox69
        '
        Me.GroupBox69.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox69.Controls.Add(Me.Label95)
        Me.GroupBox69.Controls.Add(Me.Label94)
        Me.GroupBox69.Controls.Add(Me.Label99)
        Me.GroupBox69.Location = New System.Drawing.Point(13, 856)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Size = New System.Drawing.Size(525, 52)
        Me.GroupBox69.TabIndex = 413
        Me.GroupBox69.TabStop = False
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(154, 12)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(113, 32)
        Me.Label95.TabIndex = 408
        Me.Label95.Text = "RIESGO"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(278, 12)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(113, 32)
        Me.Label94.TabIndex = 409
        Me.Label94.Text = "RIESGO"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(8, 12)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(92, 32)
        Me.Label99.TabIndex = 411
        Me.Label99.Text = "TOTAL"
        '
        'GroupBox68
        '
        Me.GroupBox68.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox68.Controls.Add(Me.Label58)
        Me.GroupBox68.Controls.Add(Me.Label57)
        Me.GroupBox68.Controls.Add(Me.Label98)
        Me.GroupBox68.Location = New System.Drawing.Point(13, 738)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Size = New System.Drawing.Size(525, 57)
        Me.GroupBox68.TabIndex = 412
        Me.GroupBox68.TabStop = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(152, 15)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(113, 32)
        Me.Label58.TabIndex = 405
        Me.Label58.Text = "RIESGO"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(271, 15)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(113, 32)
        Me.Label57.TabIndex = 406
        Me.Label57.Text = "RIESGO"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(6, 15)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(140, 32)
        Me.Label98.TabIndex = 410
        Me.Label98.Text = "SUBTOTAL"
        '
        'GroupBox15
        '
        Me.GroupBox15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox15.Controls.Add(Me.CheckBox1)
        Me.GroupBox15.Controls.Add(Me.TextBox7)
        Me.GroupBox15.Controls.Add(Me.Label62)
        Me.GroupBox15.Location = New System.Drawing.Point(13, 796)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(525, 58)
        Me.GroupBox15.TabIndex = 407
        Me.GroupBox15.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(225, 28)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 366
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox7.Enabled = False
        Me.TextBox7.Location = New System.Drawing.Point(12, 60)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(507, 67)
        Me.TextBox7.TabIndex = 365
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(6, 15)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(115, 32)
        Me.Label62.TabIndex = 364
        Me.Label62.Text = "Ajustes "
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.Color.Black
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(430, 917)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(108, 33)
        Me.Button3.TabIndex = 397
        Me.Button3.Text = "&Guardar"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox13.Controls.Add(Me.ComboBox6)
        Me.GroupBox13.Controls.Add(Me.TextBox6)
        Me.GroupBox13.Controls.Add(Me.Label56)
        Me.GroupBox13.Location = New System.Drawing.Point(13, 530)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(525, 103)
        Me.GroupBox13.TabIndex = 6
        Me.GroupBox13.TabStop = False
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(12, 70)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(238, 21)
        Me.ComboBox6.TabIndex = 366
        '
        'TextBox6
        '
        Me.TextBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox6.Location = New System.Drawing.Point(12, 111)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(507, 67)
        Me.TextBox6.TabIndex = 365
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(6, 15)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(314, 32)
        Me.Label56.TabIndex = 364
        Me.Label56.Text = "Sistema Automatizado "
        '
        'GroupBox12
        '
        Me.GroupBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox12.Controls.Add(Me.ComboBox5)
        Me.GroupBox12.Controls.Add(Me.TextBox5)
        Me.GroupBox12.Controls.Add(Me.Label55)
        Me.GroupBox12.Location = New System.Drawing.Point(13, 427)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(525, 103)
        Me.GroupBox12.TabIndex = 5
        Me.GroupBox12.TabStop = False
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(12, 70)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(238, 21)
        Me.ComboBox5.TabIndex = 366
        '
        'TextBox5
        '
        Me.TextBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox5.Location = New System.Drawing.Point(12, 111)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(507, 67)
        Me.TextBox5.TabIndex = 365
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(6, 15)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(285, 32)
        Me.Label55.TabIndex = 364
        Me.Label55.Text = "Conoce a tu Cliente "
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.Controls.Add(Me.ComboBox4)
        Me.GroupBox11.Controls.Add(Me.TextBox4)
        Me.GroupBox11.Controls.Add(Me.Label54)
        Me.GroupBox11.Location = New System.Drawing.Point(13, 633)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(525, 103)
        Me.GroupBox11.TabIndex = 4
        Me.GroupBox11.TabStop = False
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(12, 70)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(238, 21)
        Me.ComboBox4.TabIndex = 366
        '
        'TextBox4
        '
        Me.TextBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox4.Location = New System.Drawing.Point(12, 111)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(507, 67)
        Me.TextBox4.TabIndex = 365
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(6, 15)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(326, 32)
        Me.Label54.TabIndex = 364
        Me.Label54.Text = "Control de Expedientes "
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Controls.Add(Me.ComboBox3)
        Me.GroupBox10.Controls.Add(Me.TextBox3)
        Me.GroupBox10.Controls.Add(Me.Label52)
        Me.GroupBox10.Location = New System.Drawing.Point(13, 324)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(525, 103)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.TabStop = False
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(12, 70)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(238, 21)
        Me.ComboBox3.TabIndex = 366
        '
        'TextBox3
        '
        Me.TextBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox3.Location = New System.Drawing.Point(12, 111)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(507, 67)
        Me.TextBox3.TabIndex = 365
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(6, 15)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(360, 32)
        Me.Label52.TabIndex = 364
        Me.Label52.Text = "Políticas y Procedimientos "
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.ComboBox2)
        Me.GroupBox9.Controls.Add(Me.TextBox2)
        Me.GroupBox9.Controls.Add(Me.Label51)
        Me.GroupBox9.Location = New System.Drawing.Point(13, 221)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(525, 103)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(12, 70)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(238, 21)
        Me.ComboBox2.TabIndex = 366
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.Location = New System.Drawing.Point(12, 111)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(507, 67)
        Me.TextBox2.TabIndex = 365
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(6, 15)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(203, 32)
        Me.Label51.TabIndex = 364
        Me.Label51.Text = "Capacitación "
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.ComboBox1)
        Me.GroupBox8.Controls.Add(Me.TextBox1)
        Me.GroupBox8.Controls.Add(Me.Label36)
        Me.GroupBox8.Location = New System.Drawing.Point(13, 118)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(525, 103)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(12, 70)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(238, 21)
        Me.ComboBox1.TabIndex = 366
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(12, 111)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(507, 67)
        Me.TextBox1.TabIndex = 365
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(6, 15)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(354, 32)
        Me.Label36.TabIndex = 364
        Me.Label36.Text = "Administración de Riesgo "
        '
        'gbAML
        '
        Me.gbAML.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbAML.Controls.Add(Me.cmbAML)
        Me.gbAML.Controls.Add(Me.txtAML)
        Me.gbAML.Controls.Add(Me.lblAML)
        Me.gbAML.Location = New System.Drawing.Point(13, 15)
        Me.gbAML.Name = "gbAML"
        Me.gbAML.Size = New System.Drawing.Size(525, 103)
        Me.gbAML.TabIndex = 0
        Me.gbAML.TabStop = False
        '
        'cmbAML
        '
        Me.cmbAML.BackColor = System.Drawing.Color.White
        Me.cmbAML.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAML.FormattingEnabled = True
        Me.cmbAML.Location = New System.Drawing.Point(12, 70)
        Me.cmbAML.Name = "cmbAML"
        Me.cmbAML.Size = New System.Drawing.Size(238, 21)
        Me.cmbAML.TabIndex = 366
        '
        'txtAML
        '
        Me.txtAML.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAML.Location = New System.Drawing.Point(12, 111)
        Me.txtAML.Multiline = True
        Me.txtAML.Name = "txtAML"
        Me.txtAML.Size = New System.Drawing.Size(507, 67)
        Me.txtAML.TabIndex = 365
        '
        'lblAML
        '
        Me.lblAML.AutoSize = True
        Me.lblAML.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAML.ForeColor = System.Drawing.Color.Black
        Me.lblAML.Location = New System.Drawing.Point(6, 15)
        Me.lblAML.Name = "lblAML"
        Me.lblAML.Size = New System.Drawing.Size(274, 32)
        Me.lblAML.TabIndex = 364
        Me.lblAML.Text = "Estructuras Internas "
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Controls.Add(Me.GroupBox14)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(785, 402)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Riesgo Residual"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox14.Controls.Add(Me.Button4)
        Me.GroupBox14.Controls.Add(Me.GroupBox65)
        Me.GroupBox14.Controls.Add(Me.GroupBox67)
        Me.GroupBox14.Controls.Add(Me.GroupBox66)
        Me.GroupBox14.Controls.Add(Me.Panel22)
        Me.GroupBox14.Controls.Add(Me.Panel21)
        Me.GroupBox14.Controls.Add(Me.Panel20)
        Me.GroupBox14.Controls.Add(Me.Panel18)
        Me.GroupBox14.Controls.Add(Me.Panel1)
        Me.GroupBox14.Controls.Add(Me.Panel17)
        Me.GroupBox14.Controls.Add(Me.Panel16)
        Me.GroupBox14.Controls.Add(Me.Panel15)
        Me.GroupBox14.Controls.Add(Me.Panel14)
        Me.GroupBox14.Controls.Add(Me.Panel13)
        Me.GroupBox14.Controls.Add(Me.Panel12)
        Me.GroupBox14.Controls.Add(Me.Panel11)
        Me.GroupBox14.Controls.Add(Me.Panel10)
        Me.GroupBox14.Controls.Add(Me.Panel9)
        Me.GroupBox14.Controls.Add(Me.Panel8)
        Me.GroupBox14.Controls.Add(Me.Panel7)
        Me.GroupBox14.Controls.Add(Me.Panel6)
        Me.GroupBox14.Controls.Add(Me.Panel5)
        Me.GroupBox14.Controls.Add(Me.Panel3)
        Me.GroupBox14.Controls.Add(Me.Panel2)
        Me.GroupBox14.Controls.Add(Me.Label61)
        Me.GroupBox14.Controls.Add(Me.Label59)
        Me.GroupBox14.Controls.Add(Me.Label60)
        Me.GroupBox14.Controls.Add(Me.Panel4)
        Me.GroupBox14.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(554, 483)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.InitialImage = CType(resources.GetObject("Button4.InitialImage"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(659, 185)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(54, 54)
        Me.Button4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Button4.TabIndex = 437
        Me.Button4.TabStop = False
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me.Label91)
        Me.GroupBox65.Location = New System.Drawing.Point(164, 388)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Size = New System.Drawing.Size(157, 42)
        Me.GroupBox65.TabIndex = 435
        Me.GroupBox65.TabStop = False
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(54, 13)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(49, 16)
        Me.Label91.TabIndex = 427
        Me.Label91.Text = "Medio"
        '
        'GroupBox67
        '
        Me.GroupBox67.Controls.Add(Me.Label93)
        Me.GroupBox67.Location = New System.Drawing.Point(482, 388)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Size = New System.Drawing.Size(157, 42)
        Me.GroupBox67.TabIndex = 434
        Me.GroupBox67.TabStop = False
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(54, 13)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(49, 16)
        Me.Label93.TabIndex = 426
        Me.Label93.Text = "Medio"
        '
        'GroupBox66
        '
        Me.GroupBox66.Controls.Add(Me.Label92)
        Me.GroupBox66.Location = New System.Drawing.Point(323, 388)
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.Size = New System.Drawing.Size(157, 42)
        Me.GroupBox66.TabIndex = 433
        Me.GroupBox66.TabStop = False
        '
        'Label92
        '
        Me.Label92.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(6, 3)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(145, 43)
        Me.Label92.TabIndex = 426
        Me.Label92.Text = "Medio"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.Black
        Me.Panel22.Controls.Add(Me.Label90)
        Me.Panel22.Location = New System.Drawing.Point(482, 346)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(157, 42)
        Me.Panel22.TabIndex = 431
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.White
        Me.Label90.Location = New System.Drawing.Point(29, 13)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(111, 16)
        Me.Label90.TabIndex = 426
        Me.Label90.Text = "Riesgo Residual"
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel21.Controls.Add(Me.Label89)
        Me.Panel21.Location = New System.Drawing.Point(323, 346)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(157, 42)
        Me.Panel21.TabIndex = 430
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Black
        Me.Label89.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Location = New System.Drawing.Point(0, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(157, 42)
        Me.Label89.TabIndex = 426
        Me.Label89.Text = "Control de Mitigación de Riesgos"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.Black
        Me.Panel20.Controls.Add(Me.Label88)
        Me.Panel20.Location = New System.Drawing.Point(164, 346)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(157, 42)
        Me.Panel20.TabIndex = 429
        '
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.White
        Me.Label88.Location = New System.Drawing.Point(3, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(150, 39)
        Me.Label88.TabIndex = 426
        Me.Label88.Text = "Calificación de Riesgo Inherente"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.Gray
        Me.Panel18.Location = New System.Drawing.Point(89, 61)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(73, 42)
        Me.Panel18.TabIndex = 427
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.Label81)
        Me.Panel1.Controls.Add(Me.Label80)
        Me.Panel1.Controls.Add(Me.Label79)
        Me.Panel1.Location = New System.Drawing.Point(6, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(82, 316)
        Me.Panel1.TabIndex = 410
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Location = New System.Drawing.Point(-1, 166)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(69, 16)
        Me.Label81.TabIndex = 437
        Me.Label81.Text = "Inherente"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Location = New System.Drawing.Point(-1, 150)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(72, 16)
        Me.Label80.TabIndex = 436
        Me.Label80.Text = "de Riesgo"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Location = New System.Drawing.Point(-1, 134)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(88, 16)
        Me.Label79.TabIndex = 435
        Me.Label79.Text = "Calificación"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Gray
        Me.Panel17.Controls.Add(Me.Label71)
        Me.Panel17.Location = New System.Drawing.Point(90, 259)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(72, 75)
        Me.Panel17.TabIndex = 426
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Location = New System.Drawing.Point(19, 29)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(34, 16)
        Me.Label71.TabIndex = 425
        Me.Label71.Text = "Alto"
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Gray
        Me.Panel16.Controls.Add(Me.Label76)
        Me.Panel16.Location = New System.Drawing.Point(89, 182)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(73, 75)
        Me.Panel16.TabIndex = 425
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Location = New System.Drawing.Point(12, 29)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(49, 16)
        Me.Label76.TabIndex = 427
        Me.Label76.Text = "Medio"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Gray
        Me.Panel15.Controls.Add(Me.Label74)
        Me.Panel15.Location = New System.Drawing.Point(482, 61)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(157, 42)
        Me.Panel15.TabIndex = 424
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Gray
        Me.Label74.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(3, 2)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(150, 38)
        Me.Label74.TabIndex = 427
        Me.Label74.Text = "Mejora Significatica Requerida"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Gray
        Me.Panel14.Controls.Add(Me.Label73)
        Me.Panel14.Location = New System.Drawing.Point(323, 61)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(157, 42)
        Me.Panel14.TabIndex = 423
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Gray
        Me.Label73.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(4, 3)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(150, 38)
        Me.Label73.TabIndex = 426
        Me.Label73.Text = "Mejora Mínima Necesaria"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Red
        Me.Panel13.Controls.Add(Me.Label68)
        Me.Panel13.Location = New System.Drawing.Point(482, 259)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(157, 75)
        Me.Panel13.TabIndex = 422
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(61, 29)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(34, 16)
        Me.Label68.TabIndex = 425
        Me.Label68.Tag = "0"
        Me.Label68.Text = "Alto"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Red
        Me.Panel12.Controls.Add(Me.Label69)
        Me.Panel12.Location = New System.Drawing.Point(323, 259)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(157, 75)
        Me.Panel12.TabIndex = 421
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Location = New System.Drawing.Point(61, 29)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(34, 16)
        Me.Label69.TabIndex = 425
        Me.Label69.Tag = "0"
        Me.Label69.Text = "Alto"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Red
        Me.Panel11.Controls.Add(Me.Label70)
        Me.Panel11.Location = New System.Drawing.Point(482, 183)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(157, 75)
        Me.Panel11.TabIndex = 420
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Location = New System.Drawing.Point(62, 29)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(34, 16)
        Me.Label70.TabIndex = 424
        Me.Label70.Tag = "0"
        Me.Label70.Text = "Alto"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Yellow
        Me.Panel10.Controls.Add(Me.Label66)
        Me.Panel10.Location = New System.Drawing.Point(164, 259)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(157, 75)
        Me.Panel10.TabIndex = 419
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(54, 29)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(49, 16)
        Me.Label66.TabIndex = 425
        Me.Label66.Tag = "0"
        Me.Label66.Text = "Medio"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Yellow
        Me.Panel9.Controls.Add(Me.Label67)
        Me.Panel9.Location = New System.Drawing.Point(482, 105)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(157, 75)
        Me.Panel9.TabIndex = 418
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(50, 29)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(49, 16)
        Me.Label67.TabIndex = 424
        Me.Label67.Tag = "0"
        Me.Label67.Text = "Medio"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Yellow
        Me.Panel8.Controls.Add(Me.Label65)
        Me.Panel8.Location = New System.Drawing.Point(323, 182)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(157, 75)
        Me.Panel8.TabIndex = 417
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(54, 29)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(49, 16)
        Me.Label65.TabIndex = 425
        Me.Label65.Tag = "0"
        Me.Label65.Text = "Medio"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.SeaGreen
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Location = New System.Drawing.Point(164, 182)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(157, 75)
        Me.Panel7.TabIndex = 416
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(60, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 16)
        Me.Label9.TabIndex = 424
        Me.Label9.Tag = "0"
        Me.Label9.Text = "Bajo"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.SeaGreen
        Me.Panel6.Controls.Add(Me.Label64)
        Me.Panel6.Location = New System.Drawing.Point(323, 105)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(157, 75)
        Me.Panel6.TabIndex = 415
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(60, 29)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(37, 16)
        Me.Label64.TabIndex = 424
        Me.Label64.Tag = "0"
        Me.Label64.Text = "Bajo"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.SeaGreen
        Me.Panel5.Controls.Add(Me.Label63)
        Me.Panel5.Location = New System.Drawing.Point(164, 105)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(157, 75)
        Me.Panel5.TabIndex = 414
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(57, 33)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(37, 16)
        Me.Label63.TabIndex = 423
        Me.Label63.Tag = "0"
        Me.Label63.Text = "Bajo"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.Controls.Add(Me.Label72)
        Me.Panel3.Location = New System.Drawing.Point(164, 61)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(157, 42)
        Me.Panel3.TabIndex = 412
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(36, 13)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(88, 16)
        Me.Label72.TabIndex = 425
        Me.Label72.Text = "Satisfactorio"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.Label78)
        Me.Panel2.Location = New System.Drawing.Point(49, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(590, 42)
        Me.Panel2.TabIndex = 411
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Location = New System.Drawing.Point(181, 13)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(224, 16)
        Me.Label78.TabIndex = 426
        Me.Label78.Text = "Control de Mitigación de Riesgos"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(393, 448)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(26, 32)
        Me.Label61.TabIndex = 409
        Me.Label61.Text = "-"
        Me.Label61.Visible = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(421, 448)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(53, 32)
        Me.Label59.TabIndex = 408
        Me.Label59.Text = "2.0"
        Me.Label59.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(337, 448)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(53, 32)
        Me.Label60.TabIndex = 407
        Me.Label60.Text = "1.0"
        Me.Label60.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gray
        Me.Panel4.Controls.Add(Me.Label75)
        Me.Panel4.Location = New System.Drawing.Point(89, 105)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(73, 75)
        Me.Panel4.TabIndex = 413
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(18, 29)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(37, 16)
        Me.Label75.TabIndex = 425
        Me.Label75.Text = "Bajo"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel19)
        Me.TabPage2.Controls.Add(Me.C1TrueDBGrid1)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(785, 402)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Historico"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Label87)
        Me.Panel19.Controls.Add(Me.Label86)
        Me.Panel19.Controls.Add(Me.Label85)
        Me.Panel19.Location = New System.Drawing.Point(12, 63)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(72, 235)
        Me.Panel19.TabIndex = 365
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(7, 71)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(48, 17)
        Me.Label87.TabIndex = 377
        Me.Label87.Text = "Medio"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(7, 10)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(34, 17)
        Me.Label86.TabIndex = 376
        Me.Label86.Text = "Alto"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(7, 132)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(36, 17)
        Me.Label85.TabIndex = 375
        Me.Label85.Text = "Bajo"
        '
        'C1TrueDBGrid1
        '
        Me.C1TrueDBGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C1TrueDBGrid1.FilterBar = True
        Me.C1TrueDBGrid1.GroupByCaption = "AGRUPAR"
        Me.C1TrueDBGrid1.Images.Add(CType(resources.GetObject("C1TrueDBGrid1.Images"), System.Drawing.Image))
        Me.C1TrueDBGrid1.Location = New System.Drawing.Point(6, 332)
        Me.C1TrueDBGrid1.Name = "C1TrueDBGrid1"
        Me.C1TrueDBGrid1.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.C1TrueDBGrid1.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.C1TrueDBGrid1.PreviewInfo.ZoomFactor = 75.0R
        Me.C1TrueDBGrid1.PrintInfo.PageSettings = CType(resources.GetObject("C1TrueDBGrid1.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.C1TrueDBGrid1.Size = New System.Drawing.Size(773, 64)
        Me.C1TrueDBGrid1.TabIndex = 392
        Me.C1TrueDBGrid1.Text = "C1TrueDBGrid1"
        Me.C1TrueDBGrid1.PropBag = resources.GetString("C1TrueDBGrid1.PropBag")
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.BackColor = System.Drawing.Color.White
        Me.GroupBox7.Controls.Add(Me.Chart7)
        Me.GroupBox7.Controls.Add(Me.Label53)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(773, 320)
        Me.GroupBox7.TabIndex = 391
        Me.GroupBox7.TabStop = False
        '
        'Chart7
        '
        ChartArea8.Name = "ChartArea1"
        Me.Chart7.ChartAreas.Add(ChartArea8)
        Legend8.Name = "Legend1"
        Me.Chart7.Legends.Add(Legend8)
        Me.Chart7.Location = New System.Drawing.Point(21, 57)
        Me.Chart7.Name = "Chart7"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series8.Legend = "Legend1"
        Series8.Name = "Series1"
        Me.Chart7.Series.Add(Series8)
        Me.Chart7.Size = New System.Drawing.Size(727, 257)
        Me.Chart7.TabIndex = 364
        Me.Chart7.Text = "Chart7"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(14, 16)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(149, 38)
        Me.Label53.TabIndex = 363
        Me.Label53.Text = "Historico"
        '
        'frmEBR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(810, 487)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEBR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EBR"
        Me.gbCalificaciones.ResumeLayout(False)
        Me.gbCalificaciones.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox53.PerformLayout()
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me.GroupBox55.ResumeLayout(False)
        Me.GroupBox55.PerformLayout()
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox56.PerformLayout()
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox57.PerformLayout()
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox58.PerformLayout()
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox59.PerformLayout()
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox60.PerformLayout()
        Me.GroupBox61.ResumeLayout(False)
        Me.GroupBox61.PerformLayout()
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox62.PerformLayout()
        Me.GroupBox63.ResumeLayout(False)
        Me.GroupBox63.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.Chart6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox64.ResumeLayout(False)
        Me.GroupBox64.PerformLayout()
        CType(Me.Chart8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox69.ResumeLayout(False)
        Me.GroupBox69.PerformLayout()
        Me.GroupBox68.ResumeLayout(False)
        Me.GroupBox68.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.gbAML.ResumeLayout(False)
        Me.gbAML.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.Button4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox65.ResumeLayout(False)
        Me.GroupBox65.PerformLayout()
        Me.GroupBox67.ResumeLayout(False)
        Me.GroupBox67.PerformLayout()
        Me.GroupBox66.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        CType(Me.C1TrueDBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.Chart7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
