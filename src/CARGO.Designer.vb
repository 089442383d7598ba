Partial Class CARGO
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Title4 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Title5 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CARGO))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Lcgtxt = New System.Windows.Forms.TextBox()
        Me.LcGlbl = New System.Windows.Forms.Label()
        Me.ShearAt = New System.Windows.Forms.TextBox()
        Me.Bendat = New System.Windows.Forms.TextBox()
        Me.Sheartxt = New System.Windows.Forms.TextBox()
        Me.Bendtxt = New System.Windows.Forms.TextBox()
        Me.Heeltxt = New System.Windows.Forms.TextBox()
        Me.Cmtxt = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TrimPPtxt = New System.Windows.Forms.TextBox()
        Me.Cprtxt = New System.Windows.Forms.TextBox()
        Me.Cpptxt = New System.Windows.Forms.TextBox()
        Me.GMtxt = New System.Windows.Forms.TextBox()
        Me.KMtxt = New System.Windows.Forms.TextBox()
        Me.KGtxt = New System.Windows.Forms.TextBox()
        Me.Maxdisptxt = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Avltxt = New System.Windows.Forms.TextBox()
        Me.disptxt = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.denstxt = New System.Windows.Forms.TextBox()
        Me.Calstxt = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtgv1 = New System.Windows.Forms.DataGridView()
        Me.Column0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ppg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ppg2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bonytxt = New System.Windows.Forms.TextBox()
        Me.dtgv2 = New System.Windows.Forms.DataGridView()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Volum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Addloadbtn = New System.Windows.Forms.Button()
        Me.DelLoadbtn = New System.Windows.Forms.Button()
        Me.Computebtn = New System.Windows.Forms.Button()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Vbtxt = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Wfaselbl = New System.Windows.Forms.Label()
        Me.Fasetxt = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Stressbtn = New System.Windows.Forms.Button()
        Me.Beartxt = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Whlbl = New System.Windows.Forms.Label()
        Me.WLlbl = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Wheighttxt = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Wlengthtxt = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Bonjeantxt = New System.Windows.Forms.TextBox()
        Me.Seccionestxt = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PATHxtxt = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CsvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TxtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CargoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabulatedStabilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MeshPropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShipsParticularsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Septxt = New System.Windows.Forms.TextBox()
        Me.PesoProptxt = New System.Windows.Forms.TextBox()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.BlockCGtxt = New System.Windows.Forms.TextBox()
        Me.DespWtxt = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Mdisplazmaxtxt = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Mdisplazmintxt = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Crossmaxtxt = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Crossmintxt = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Bonjmaxtxt = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Bonjmintxt = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.maxdrafttxt = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.mindrafttxt = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.MWeighttxt = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Mheighttxt = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Mbeamtxt = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Mlengthtxt = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Hidebtn = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.NumLayertxt = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Numceldatxt = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Zmaxtxt = New System.Windows.Forms.TextBox()
        Me.Zmintxt = New System.Windows.Forms.TextBox()
        Me.Xmintxt = New System.Windows.Forms.TextBox()
        Me.Ymaxtxt = New System.Windows.Forms.TextBox()
        Me.Xmaxtxt = New System.Windows.Forms.TextBox()
        Me.Ymintxt = New System.Windows.Forms.TextBox()
        Me.Chart5 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.alfa2txt = New System.Windows.Forms.TextBox()
        Me.tablaslbl = New System.Windows.Forms.Label()
        Me.Calculolbl = New System.Windows.Forms.Label()
        Me.extensionlbl = New System.Windows.Forms.Label()
        Me.Errortxt = New System.Windows.Forms.TextBox()
        Me.Meshbtn = New System.Windows.Forms.Button()
        Me.Particularsbtn = New System.Windows.Forms.Button()
        Me.Itertxt = New System.Windows.Forms.TextBox()
        Me.GZMtxt = New System.Windows.Forms.TextBox()
        Me.DYNtxt = New System.Windows.Forms.TextBox()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        CType(Me.dtgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgv2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlText
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Lcgtxt)
        Me.Panel1.Controls.Add(Me.LcGlbl)
        Me.Panel1.Controls.Add(Me.ShearAt)
        Me.Panel1.Controls.Add(Me.Bendat)
        Me.Panel1.Controls.Add(Me.Sheartxt)
        Me.Panel1.Controls.Add(Me.Bendtxt)
        Me.Panel1.Controls.Add(Me.Heeltxt)
        Me.Panel1.Controls.Add(Me.Cmtxt)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.TrimPPtxt)
        Me.Panel1.Controls.Add(Me.Cprtxt)
        Me.Panel1.Controls.Add(Me.Cpptxt)
        Me.Panel1.Controls.Add(Me.GMtxt)
        Me.Panel1.Controls.Add(Me.KMtxt)
        Me.Panel1.Controls.Add(Me.KGtxt)
        Me.Panel1.Controls.Add(Me.Maxdisptxt)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Avltxt)
        Me.Panel1.Controls.Add(Me.disptxt)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.denstxt)
        Me.Panel1.Controls.Add(Me.Calstxt)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(1057, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(133, 789)
        Me.Panel1.TabIndex = 0
        '
        'Lcgtxt
        '
        Me.Lcgtxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Lcgtxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lcgtxt.ForeColor = System.Drawing.Color.Cyan
        Me.Lcgtxt.Location = New System.Drawing.Point(45, 281)
        Me.Lcgtxt.Name = "Lcgtxt"
        Me.Lcgtxt.Size = New System.Drawing.Size(48, 20)
        Me.Lcgtxt.TabIndex = 34
        Me.Lcgtxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LcGlbl
        '
        Me.LcGlbl.AutoSize = True
        Me.LcGlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LcGlbl.ForeColor = System.Drawing.SystemColors.Window
        Me.LcGlbl.Location = New System.Drawing.Point(55, 265)
        Me.LcGlbl.Name = "LcGlbl"
        Me.LcGlbl.Size = New System.Drawing.Size(30, 13)
        Me.LcGlbl.TabIndex = 33
        Me.LcGlbl.Text = "LcG"
        '
        'ShearAt
        '
        Me.ShearAt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.ShearAt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShearAt.ForeColor = System.Drawing.Color.Green
        Me.ShearAt.Location = New System.Drawing.Point(87, 702)
        Me.ShearAt.Name = "ShearAt"
        Me.ShearAt.Size = New System.Drawing.Size(36, 20)
        Me.ShearAt.TabIndex = 32
        Me.ShearAt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Bendat
        '
        Me.Bendat.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Bendat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bendat.ForeColor = System.Drawing.Color.Green
        Me.Bendat.Location = New System.Drawing.Point(87, 748)
        Me.Bendat.Name = "Bendat"
        Me.Bendat.Size = New System.Drawing.Size(36, 20)
        Me.Bendat.TabIndex = 31
        Me.Bendat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Sheartxt
        '
        Me.Sheartxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Sheartxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sheartxt.ForeColor = System.Drawing.Color.Green
        Me.Sheartxt.Location = New System.Drawing.Point(9, 702)
        Me.Sheartxt.Name = "Sheartxt"
        Me.Sheartxt.Size = New System.Drawing.Size(72, 20)
        Me.Sheartxt.TabIndex = 29
        Me.Sheartxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Bendtxt
        '
        Me.Bendtxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Bendtxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bendtxt.ForeColor = System.Drawing.Color.Green
        Me.Bendtxt.Location = New System.Drawing.Point(9, 748)
        Me.Bendtxt.Name = "Bendtxt"
        Me.Bendtxt.Size = New System.Drawing.Size(72, 20)
        Me.Bendtxt.TabIndex = 30
        Me.Bendtxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Heeltxt
        '
        Me.Heeltxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Heeltxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Heeltxt.ForeColor = System.Drawing.Color.Cyan
        Me.Heeltxt.Location = New System.Drawing.Point(45, 532)
        Me.Heeltxt.Name = "Heeltxt"
        Me.Heeltxt.Size = New System.Drawing.Size(48, 20)
        Me.Heeltxt.TabIndex = 28
        Me.Heeltxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cmtxt
        '
        Me.Cmtxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Cmtxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmtxt.ForeColor = System.Drawing.Color.Cyan
        Me.Cmtxt.Location = New System.Drawing.Point(45, 329)
        Me.Cmtxt.Name = "Cmtxt"
        Me.Cmtxt.Size = New System.Drawing.Size(48, 20)
        Me.Cmtxt.TabIndex = 27
        Me.Cmtxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.Window
        Me.Label16.Location = New System.Drawing.Point(30, 313)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 13)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "Mean Draft"
        '
        'TrimPPtxt
        '
        Me.TrimPPtxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TrimPPtxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrimPPtxt.ForeColor = System.Drawing.Color.Cyan
        Me.TrimPPtxt.Location = New System.Drawing.Point(45, 482)
        Me.TrimPPtxt.Name = "TrimPPtxt"
        Me.TrimPPtxt.Size = New System.Drawing.Size(48, 20)
        Me.TrimPPtxt.TabIndex = 25
        Me.TrimPPtxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cprtxt
        '
        Me.Cprtxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Cprtxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cprtxt.ForeColor = System.Drawing.Color.Cyan
        Me.Cprtxt.Location = New System.Drawing.Point(45, 426)
        Me.Cprtxt.Name = "Cprtxt"
        Me.Cprtxt.Size = New System.Drawing.Size(48, 20)
        Me.Cprtxt.TabIndex = 24
        Me.Cprtxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cpptxt
        '
        Me.Cpptxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Cpptxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cpptxt.ForeColor = System.Drawing.Color.Cyan
        Me.Cpptxt.Location = New System.Drawing.Point(45, 377)
        Me.Cpptxt.Name = "Cpptxt"
        Me.Cpptxt.Size = New System.Drawing.Size(48, 20)
        Me.Cpptxt.TabIndex = 23
        Me.Cpptxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GMtxt
        '
        Me.GMtxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.GMtxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GMtxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GMtxt.Location = New System.Drawing.Point(47, 635)
        Me.GMtxt.Name = "GMtxt"
        Me.GMtxt.Size = New System.Drawing.Size(48, 20)
        Me.GMtxt.TabIndex = 22
        Me.GMtxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KMtxt
        '
        Me.KMtxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.KMtxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KMtxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KMtxt.Location = New System.Drawing.Point(65, 591)
        Me.KMtxt.Name = "KMtxt"
        Me.KMtxt.Size = New System.Drawing.Size(48, 20)
        Me.KMtxt.TabIndex = 21
        Me.KMtxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KGtxt
        '
        Me.KGtxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.KGtxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KGtxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KGtxt.Location = New System.Drawing.Point(10, 591)
        Me.KGtxt.Name = "KGtxt"
        Me.KGtxt.Size = New System.Drawing.Size(48, 20)
        Me.KGtxt.TabIndex = 20
        Me.KGtxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Maxdisptxt
        '
        Me.Maxdisptxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Maxdisptxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Maxdisptxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Maxdisptxt.Location = New System.Drawing.Point(23, 170)
        Me.Maxdisptxt.Name = "Maxdisptxt"
        Me.Maxdisptxt.Size = New System.Drawing.Size(78, 20)
        Me.Maxdisptxt.TabIndex = 19
        Me.Maxdisptxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.Window
        Me.Label15.Location = New System.Drawing.Point(7, 154)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(113, 13)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "MAX Displacement"
        '
        'Avltxt
        '
        Me.Avltxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Avltxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Avltxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Avltxt.Location = New System.Drawing.Point(22, 214)
        Me.Avltxt.Name = "Avltxt"
        Me.Avltxt.Size = New System.Drawing.Size(78, 20)
        Me.Avltxt.TabIndex = 17
        Me.Avltxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'disptxt
        '
        Me.disptxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.disptxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.disptxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.disptxt.Location = New System.Drawing.Point(22, 120)
        Me.disptxt.Name = "disptxt"
        Me.disptxt.Size = New System.Drawing.Size(78, 20)
        Me.disptxt.TabIndex = 16
        Me.disptxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.Window
        Me.Label7.Location = New System.Drawing.Point(31, 516)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Heel Angle"
        '
        'denstxt
        '
        Me.denstxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.denstxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.denstxt.ForeColor = System.Drawing.Color.LimeGreen
        Me.denstxt.Location = New System.Drawing.Point(24, 70)
        Me.denstxt.Name = "denstxt"
        Me.denstxt.Size = New System.Drawing.Size(78, 20)
        Me.denstxt.TabIndex = 15
        Me.denstxt.Text = "1.025"
        Me.denstxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Calstxt
        '
        Me.Calstxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Calstxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calstxt.ForeColor = System.Drawing.Color.Red
        Me.Calstxt.Location = New System.Drawing.Point(10, 25)
        Me.Calstxt.Name = "Calstxt"
        Me.Calstxt.ReadOnly = True
        Me.Calstxt.Size = New System.Drawing.Size(103, 20)
        Me.Calstxt.TabIndex = 14
        Me.Calstxt.Text = "LOAD FILES"
        Me.Calstxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.Window
        Me.Label14.Location = New System.Drawing.Point(18, 686)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(87, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Max Shear Str"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.Window
        Me.Label12.Location = New System.Drawing.Point(55, 619)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "GMt"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.Window
        Me.Label11.Location = New System.Drawing.Point(80, 575)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "KM"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.Window
        Me.Label10.Location = New System.Drawing.Point(25, 575)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "KG"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.Window
        Me.Label13.Location = New System.Drawing.Point(24, 732)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Max Bend Mt"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.Window
        Me.Label9.Location = New System.Drawing.Point(31, 462)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Trim at Perp"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.Window
        Me.Label6.Location = New System.Drawing.Point(24, 410)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Draft Fore Perp"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.Window
        Me.Label5.Location = New System.Drawing.Point(15, 361)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Draft AFT Perp"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.Window
        Me.Label4.Location = New System.Drawing.Point(10, 197)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Aval Deadweight"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Window
        Me.Label3.Location = New System.Drawing.Point(21, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Displacement"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.Window
        Me.Label2.Location = New System.Drawing.Point(3, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Sea Specific Gravity"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Window
        Me.Label1.Location = New System.Drawing.Point(3, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Calculation Status"
        '
        'dtgv1
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dtgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column0, Me.Column1, Me.Column2, Me.Ppg1, Me.Ppg2, Me.Column3, Me.Column4})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv1.DefaultCellStyle = DataGridViewCellStyle3
        Me.dtgv1.Location = New System.Drawing.Point(2, 237)
        Me.dtgv1.Name = "dtgv1"
        Me.dtgv1.RowHeadersWidth = 25
        Me.dtgv1.Size = New System.Drawing.Size(418, 547)
        Me.dtgv1.TabIndex = 1
        '
        'Column0
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Column0.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column0.HeaderText = "ITEM"
        Me.Column0.Name = "Column0"
        '
        'Column1
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1.HeaderText = "Weight"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 65
        '
        'Column2
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column2.HeaderText = "Lcg"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 45
        '
        'Ppg1
        '
        Me.Ppg1.HeaderText = "Lcg1"
        Me.Ppg1.Name = "Ppg1"
        Me.Ppg1.Width = 45
        '
        'Ppg2
        '
        Me.Ppg2.HeaderText = "Lcg2"
        Me.Ppg2.Name = "Ppg2"
        Me.Ppg2.Width = 45
        '
        'Column3
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column3.HeaderText = "TtG"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 45
        '
        'Column4
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column4.HeaderText = "KG"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 45
        '
        'Bonytxt
        '
        Me.Bonytxt.Location = New System.Drawing.Point(380, 859)
        Me.Bonytxt.Name = "Bonytxt"
        Me.Bonytxt.Size = New System.Drawing.Size(115, 20)
        Me.Bonytxt.TabIndex = 2
        '
        'dtgv2
        '
        Me.dtgv2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgv2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Volum, Me.Column12, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.Column18, Me.Column19, Me.Column20, Me.Column21, Me.Column22, Me.Column23, Me.Column24})
        Me.dtgv2.Location = New System.Drawing.Point(0, 787)
        Me.dtgv2.Name = "dtgv2"
        Me.dtgv2.RowHeadersWidth = 35
        Me.dtgv2.Size = New System.Drawing.Size(1189, 67)
        Me.dtgv2.TabIndex = 3
        '
        'Column8
        '
        Me.Column8.HeaderText = "Draft"
        Me.Column8.Name = "Column8"
        '
        'Column9
        '
        Me.Column9.HeaderText = "Trim"
        Me.Column9.Name = "Column9"
        '
        'Column10
        '
        Me.Column10.HeaderText = "LWL"
        Me.Column10.Name = "Column10"
        '
        'Column11
        '
        Me.Column11.HeaderText = "BWL"
        Me.Column11.Name = "Column11"
        '
        'Volum
        '
        Me.Volum.HeaderText = "Volum"
        Me.Volum.Name = "Volum"
        '
        'Column12
        '
        Me.Column12.HeaderText = "Desplz"
        Me.Column12.Name = "Column12"
        '
        'Column13
        '
        Me.Column13.HeaderText = "LCB"
        Me.Column13.Name = "Column13"
        '
        'Column14
        '
        Me.Column14.HeaderText = "VCB"
        Me.Column14.Name = "Column14"
        '
        'Column15
        '
        Me.Column15.HeaderText = "Cb"
        Me.Column15.Name = "Column15"
        '
        'Column16
        '
        Me.Column16.HeaderText = "Am"
        Me.Column16.Name = "Column16"
        '
        'Column17
        '
        Me.Column17.HeaderText = "Cm"
        Me.Column17.Name = "Column17"
        '
        'Column18
        '
        Me.Column18.HeaderText = "Aw"
        Me.Column18.Name = "Column18"
        '
        'Column19
        '
        Me.Column19.HeaderText = "Cw"
        Me.Column19.Name = "Column19"
        '
        'Column20
        '
        Me.Column20.HeaderText = "LCF"
        Me.Column20.Name = "Column20"
        '
        'Column21
        '
        Me.Column21.HeaderText = "Cp"
        Me.Column21.Name = "Column21"
        '
        'Column22
        '
        Me.Column22.HeaderText = "S"
        Me.Column22.Name = "Column22"
        '
        'Column23
        '
        Me.Column23.HeaderText = "KMt"
        Me.Column23.Name = "Column23"
        '
        'Column24
        '
        Me.Column24.HeaderText = "KML"
        Me.Column24.Name = "Column24"
        '
        'Addloadbtn
        '
        Me.Addloadbtn.BackColor = System.Drawing.Color.Khaki
        Me.Addloadbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Addloadbtn.Location = New System.Drawing.Point(2, 237)
        Me.Addloadbtn.Name = "Addloadbtn"
        Me.Addloadbtn.Size = New System.Drawing.Size(30, 547)
        Me.Addloadbtn.TabIndex = 4
        Me.Addloadbtn.Text = "A"
        Me.Addloadbtn.UseVisualStyleBackColor = False
        '
        'DelLoadbtn
        '
        Me.DelLoadbtn.BackColor = System.Drawing.Color.Coral
        Me.DelLoadbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelLoadbtn.Location = New System.Drawing.Point(420, 237)
        Me.DelLoadbtn.Name = "DelLoadbtn"
        Me.DelLoadbtn.Size = New System.Drawing.Size(30, 547)
        Me.DelLoadbtn.TabIndex = 5
        Me.DelLoadbtn.Text = "D"
        Me.DelLoadbtn.UseVisualStyleBackColor = False
        '
        'Computebtn
        '
        Me.Computebtn.BackColor = System.Drawing.Color.YellowGreen
        Me.Computebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Computebtn.Location = New System.Drawing.Point(2, 216)
        Me.Computebtn.Name = "Computebtn"
        Me.Computebtn.Size = New System.Drawing.Size(448, 23)
        Me.Computebtn.TabIndex = 6
        Me.Computebtn.Text = "COMPUTE CARGO AND STABILITY"
        Me.Computebtn.UseVisualStyleBackColor = False
        '
        'Chart1
        '
        Me.Chart1.BackSecondaryColor = System.Drawing.Color.Silver
        Me.Chart1.BorderlineColor = System.Drawing.Color.CadetBlue
        Me.Chart1.BorderSkin.BackImageAlignment = System.Windows.Forms.DataVisualization.Charting.ChartImageAlignmentStyle.Center
        Me.Chart1.BorderSkin.BackSecondaryColor = System.Drawing.Color.White
        Me.Chart1.BorderSkin.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Location = New System.Drawing.Point(3, 3)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Size = New System.Drawing.Size(366, 206)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        Title1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.Name = "Title1"
        Title1.Text = "Stability GZ/DN"
        Me.Chart1.Titles.Add(Title1)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Controls.Add(Me.Chart1)
        Me.Panel2.Location = New System.Drawing.Point(684, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(372, 212)
        Me.Panel2.TabIndex = 7
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlText
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Vbtxt)
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Controls.Add(Me.Wfaselbl)
        Me.Panel3.Controls.Add(Me.Fasetxt)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Stressbtn)
        Me.Panel3.Controls.Add(Me.Beartxt)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Whlbl)
        Me.Panel3.Controls.Add(Me.WLlbl)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Wheighttxt)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Wlengthtxt)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Location = New System.Drawing.Point(2, 29)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 186)
        Me.Panel3.TabIndex = 8
        '
        'Vbtxt
        '
        Me.Vbtxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Vbtxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vbtxt.ForeColor = System.Drawing.Color.Khaki
        Me.Vbtxt.Location = New System.Drawing.Point(115, 130)
        Me.Vbtxt.Name = "Vbtxt"
        Me.Vbtxt.ReadOnly = True
        Me.Vbtxt.Size = New System.Drawing.Size(47, 20)
        Me.Vbtxt.TabIndex = 29
        Me.Vbtxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Khaki
        Me.Label40.Location = New System.Drawing.Point(8, 133)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(76, 13)
        Me.Label40.TabIndex = 28
        Me.Label40.Text = "Ship Speed:"
        '
        'Wfaselbl
        '
        Me.Wfaselbl.AutoSize = True
        Me.Wfaselbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wfaselbl.ForeColor = System.Drawing.SystemColors.Window
        Me.Wfaselbl.Location = New System.Drawing.Point(59, 78)
        Me.Wfaselbl.Name = "Wfaselbl"
        Me.Wfaselbl.Size = New System.Drawing.Size(33, 13)
        Me.Wfaselbl.TabIndex = 27
        Me.Wfaselbl.Text = "Wait"
        '
        'Fasetxt
        '
        Me.Fasetxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Fasetxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fasetxt.ForeColor = System.Drawing.Color.LimeGreen
        Me.Fasetxt.Location = New System.Drawing.Point(115, 75)
        Me.Fasetxt.Name = "Fasetxt"
        Me.Fasetxt.Size = New System.Drawing.Size(47, 20)
        Me.Fasetxt.TabIndex = 26
        Me.Fasetxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.Window
        Me.Label22.Location = New System.Drawing.Point(3, 77)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(46, 13)
        Me.Label22.TabIndex = 25
        Me.Label22.Text = "Phase:"
        '
        'Stressbtn
        '
        Me.Stressbtn.BackColor = System.Drawing.Color.YellowGreen
        Me.Stressbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stressbtn.Location = New System.Drawing.Point(3, 156)
        Me.Stressbtn.Name = "Stressbtn"
        Me.Stressbtn.Size = New System.Drawing.Size(190, 23)
        Me.Stressbtn.TabIndex = 24
        Me.Stressbtn.Text = "COMPUTE STRESS"
        Me.Stressbtn.UseVisualStyleBackColor = False
        '
        'Beartxt
        '
        Me.Beartxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Beartxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Beartxt.ForeColor = System.Drawing.Color.LimeGreen
        Me.Beartxt.Location = New System.Drawing.Point(115, 104)
        Me.Beartxt.Name = "Beartxt"
        Me.Beartxt.ReadOnly = True
        Me.Beartxt.Size = New System.Drawing.Size(47, 20)
        Me.Beartxt.TabIndex = 23
        Me.Beartxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FloralWhite
        Me.Label20.Location = New System.Drawing.Point(8, 107)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(91, 13)
        Me.Label20.TabIndex = 22
        Me.Label20.Text = "Wave Bearing:"
        '
        'Whlbl
        '
        Me.Whlbl.AutoSize = True
        Me.Whlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Whlbl.ForeColor = System.Drawing.SystemColors.Window
        Me.Whlbl.Location = New System.Drawing.Point(59, 54)
        Me.Whlbl.Name = "Whlbl"
        Me.Whlbl.Size = New System.Drawing.Size(33, 13)
        Me.Whlbl.TabIndex = 21
        Me.Whlbl.Text = "Wait"
        '
        'WLlbl
        '
        Me.WLlbl.AutoSize = True
        Me.WLlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WLlbl.ForeColor = System.Drawing.SystemColors.Window
        Me.WLlbl.Location = New System.Drawing.Point(59, 28)
        Me.WLlbl.Name = "WLlbl"
        Me.WLlbl.Size = New System.Drawing.Size(33, 13)
        Me.WLlbl.TabIndex = 20
        Me.WLlbl.Text = "Wait"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.Window
        Me.Label19.Location = New System.Drawing.Point(3, 28)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 13)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Length:"
        '
        'Wheighttxt
        '
        Me.Wheighttxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Wheighttxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wheighttxt.ForeColor = System.Drawing.Color.LimeGreen
        Me.Wheighttxt.Location = New System.Drawing.Point(115, 51)
        Me.Wheighttxt.Name = "Wheighttxt"
        Me.Wheighttxt.Size = New System.Drawing.Size(47, 20)
        Me.Wheighttxt.TabIndex = 18
        Me.Wheighttxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.Window
        Me.Label18.Location = New System.Drawing.Point(3, 53)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 13)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "Height:"
        '
        'Wlengthtxt
        '
        Me.Wlengthtxt.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Wlengthtxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wlengthtxt.ForeColor = System.Drawing.Color.LimeGreen
        Me.Wlengthtxt.Location = New System.Drawing.Point(115, 25)
        Me.Wlengthtxt.Name = "Wlengthtxt"
        Me.Wlengthtxt.Size = New System.Drawing.Size(47, 20)
        Me.Wlengthtxt.TabIndex = 16
        Me.Wlengthtxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.Window
        Me.Label17.Location = New System.Drawing.Point(3, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 13)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "WAVE DATA:"
        '
        'Bonjeantxt
        '
        Me.Bonjeantxt.Location = New System.Drawing.Point(2, 830)
        Me.Bonjeantxt.Name = "Bonjeantxt"
        Me.Bonjeantxt.Size = New System.Drawing.Size(141, 20)
        Me.Bonjeantxt.TabIndex = 9
        '
        'Seccionestxt
        '
        Me.Seccionestxt.Location = New System.Drawing.Point(149, 830)
        Me.Seccionestxt.Name = "Seccionestxt"
        Me.Seccionestxt.Size = New System.Drawing.Size(141, 20)
        Me.Seccionestxt.TabIndex = 10
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlText
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Chart2)
        Me.Panel4.Location = New System.Drawing.Point(208, 27)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(473, 188)
        Me.Panel4.TabIndex = 11
        '
        'Chart2
        '
        ChartArea2.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Me.Chart2.Location = New System.Drawing.Point(3, 0)
        Me.Chart2.Name = "Chart2"
        Me.Chart2.Size = New System.Drawing.Size(463, 181)
        Me.Chart2.TabIndex = 0
        Me.Chart2.Text = "Chart2"
        Title2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title2.Name = "Title1"
        Title2.Text = "Reference Trochoid"
        Me.Chart2.Titles.Add(Title2)
        '
        'PATHxtxt
        '
        Me.PATHxtxt.Location = New System.Drawing.Point(816, 860)
        Me.PATHxtxt.Name = "PATHxtxt"
        Me.PATHxtxt.Size = New System.Drawing.Size(100, 20)
        Me.PATHxtxt.TabIndex = 12
        Me.PATHxtxt.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilesToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.WaveToolStripMenuItem, Me.CargoToolStripMenuItem, Me.HelpToolStripMenuItem, Me.DataToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1192, 24)
        Me.MenuStrip1.TabIndex = 12
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FilesToolStripMenuItem
        '
        Me.FilesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.SaveToolStripMenuItem, Me.QuitToolStripMenuItem})
        Me.FilesToolStripMenuItem.Name = "FilesToolStripMenuItem"
        Me.FilesToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FilesToolStripMenuItem.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CsvToolStripMenuItem, Me.TxtToolStripMenuItem})
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'CsvToolStripMenuItem
        '
        Me.CsvToolStripMenuItem.Name = "CsvToolStripMenuItem"
        Me.CsvToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.CsvToolStripMenuItem.Text = ".csv"
        '
        'TxtToolStripMenuItem
        '
        Me.TxtToolStripMenuItem.Name = "TxtToolStripMenuItem"
        Me.TxtToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.TxtToolStripMenuItem.Text = ".txt"
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.QuitToolStripMenuItem.Text = "Quit"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'WaveToolStripMenuItem
        '
        Me.WaveToolStripMenuItem.Name = "WaveToolStripMenuItem"
        Me.WaveToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.WaveToolStripMenuItem.Text = "Wave"
        '
        'CargoToolStripMenuItem
        '
        Me.CargoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem, Me.SaveToolStripMenuItem1})
        Me.CargoToolStripMenuItem.Name = "CargoToolStripMenuItem"
        Me.CargoToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.CargoToolStripMenuItem.Text = "Cargo"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.LoadToolStripMenuItem.Text = "Load"
        '
        'SaveToolStripMenuItem1
        '
        Me.SaveToolStripMenuItem1.Name = "SaveToolStripMenuItem1"
        Me.SaveToolStripMenuItem1.Size = New System.Drawing.Size(98, 22)
        Me.SaveToolStripMenuItem1.Text = "Save"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabulatedStabilityToolStripMenuItem, Me.MeshPropertiesToolStripMenuItem, Me.ShipsParticularsToolStripMenuItem})
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.DataToolStripMenuItem.Text = "Data"
        '
        'TabulatedStabilityToolStripMenuItem
        '
        Me.TabulatedStabilityToolStripMenuItem.Name = "TabulatedStabilityToolStripMenuItem"
        Me.TabulatedStabilityToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.TabulatedStabilityToolStripMenuItem.Text = "Tabulated Output Data"
        '
        'MeshPropertiesToolStripMenuItem
        '
        Me.MeshPropertiesToolStripMenuItem.Name = "MeshPropertiesToolStripMenuItem"
        Me.MeshPropertiesToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.MeshPropertiesToolStripMenuItem.Text = "Mesh Properties"
        '
        'ShipsParticularsToolStripMenuItem
        '
        Me.ShipsParticularsToolStripMenuItem.Name = "ShipsParticularsToolStripMenuItem"
        Me.ShipsParticularsToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.ShipsParticularsToolStripMenuItem.Text = "Ships Particulars"
        '
        'Septxt
        '
        Me.Septxt.Location = New System.Drawing.Point(438, 830)
        Me.Septxt.Name = "Septxt"
        Me.Septxt.Size = New System.Drawing.Size(100, 20)
        Me.Septxt.TabIndex = 13
        Me.Septxt.Text = ";"
        '
        'PesoProptxt
        '
        Me.PesoProptxt.Location = New System.Drawing.Point(291, 830)
        Me.PesoProptxt.Name = "PesoProptxt"
        Me.PesoProptxt.Size = New System.Drawing.Size(141, 20)
        Me.PesoProptxt.TabIndex = 14
        '
        'Chart3
        '
        ChartArea3.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea3)
        Me.Chart3.Location = New System.Drawing.Point(3, 3)
        Me.Chart3.Name = "Chart3"
        Me.Chart3.Size = New System.Drawing.Size(597, 184)
        Me.Chart3.TabIndex = 15
        Me.Chart3.Text = "Chart3"
        Title3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title3.Name = "Title1"
        Title3.Text = "Forces"
        Me.Chart3.Titles.Add(Title3)
        '
        'BlockCGtxt
        '
        Me.BlockCGtxt.Location = New System.Drawing.Point(544, 830)
        Me.BlockCGtxt.Name = "BlockCGtxt"
        Me.BlockCGtxt.Size = New System.Drawing.Size(100, 20)
        Me.BlockCGtxt.TabIndex = 16
        Me.BlockCGtxt.Text = ";"
        '
        'DespWtxt
        '
        Me.DespWtxt.Location = New System.Drawing.Point(14, 859)
        Me.DespWtxt.Name = "DespWtxt"
        Me.DespWtxt.Size = New System.Drawing.Size(152, 20)
        Me.DespWtxt.TabIndex = 17
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlText
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.Chart5)
        Me.Panel5.Controls.Add(Me.Chart4)
        Me.Panel5.Controls.Add(Me.Chart3)
        Me.Panel5.Location = New System.Drawing.Point(454, 219)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(602, 565)
        Me.Panel5.TabIndex = 18
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.Mdisplazmaxtxt)
        Me.Panel6.Controls.Add(Me.Label38)
        Me.Panel6.Controls.Add(Me.Mdisplazmintxt)
        Me.Panel6.Controls.Add(Me.Label39)
        Me.Panel6.Controls.Add(Me.Crossmaxtxt)
        Me.Panel6.Controls.Add(Me.Label36)
        Me.Panel6.Controls.Add(Me.Crossmintxt)
        Me.Panel6.Controls.Add(Me.Label37)
        Me.Panel6.Controls.Add(Me.Bonjmaxtxt)
        Me.Panel6.Controls.Add(Me.Label34)
        Me.Panel6.Controls.Add(Me.Bonjmintxt)
        Me.Panel6.Controls.Add(Me.Label35)
        Me.Panel6.Controls.Add(Me.maxdrafttxt)
        Me.Panel6.Controls.Add(Me.Label33)
        Me.Panel6.Controls.Add(Me.Label32)
        Me.Panel6.Controls.Add(Me.mindrafttxt)
        Me.Panel6.Controls.Add(Me.Label31)
        Me.Panel6.Controls.Add(Me.MWeighttxt)
        Me.Panel6.Controls.Add(Me.Label30)
        Me.Panel6.Controls.Add(Me.Mheighttxt)
        Me.Panel6.Controls.Add(Me.Label29)
        Me.Panel6.Controls.Add(Me.Mbeamtxt)
        Me.Panel6.Controls.Add(Me.Label28)
        Me.Panel6.Controls.Add(Me.Mlengthtxt)
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Controls.Add(Me.Hidebtn)
        Me.Panel6.Controls.Add(Me.Label26)
        Me.Panel6.Controls.Add(Me.Label25)
        Me.Panel6.Controls.Add(Me.Label24)
        Me.Panel6.Controls.Add(Me.Label23)
        Me.Panel6.Controls.Add(Me.NumLayertxt)
        Me.Panel6.Controls.Add(Me.Label21)
        Me.Panel6.Controls.Add(Me.Numceldatxt)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.Zmaxtxt)
        Me.Panel6.Controls.Add(Me.Zmintxt)
        Me.Panel6.Controls.Add(Me.Xmintxt)
        Me.Panel6.Controls.Add(Me.Ymaxtxt)
        Me.Panel6.Controls.Add(Me.Xmaxtxt)
        Me.Panel6.Controls.Add(Me.Ymintxt)
        Me.Panel6.Location = New System.Drawing.Point(163, 28)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(437, 494)
        Me.Panel6.TabIndex = 18
        '
        'Mdisplazmaxtxt
        '
        Me.Mdisplazmaxtxt.Location = New System.Drawing.Point(360, 174)
        Me.Mdisplazmaxtxt.Name = "Mdisplazmaxtxt"
        Me.Mdisplazmaxtxt.Size = New System.Drawing.Size(70, 20)
        Me.Mdisplazmaxtxt.TabIndex = 64
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(236, 177)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(126, 13)
        Me.Label38.TabIndex = 65
        Me.Label38.Text = "Hydrost Max Displaz:"
        '
        'Mdisplazmintxt
        '
        Me.Mdisplazmintxt.Location = New System.Drawing.Point(360, 137)
        Me.Mdisplazmintxt.Name = "Mdisplazmintxt"
        Me.Mdisplazmintxt.Size = New System.Drawing.Size(70, 20)
        Me.Mdisplazmintxt.TabIndex = 62
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(236, 140)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(122, 13)
        Me.Label39.TabIndex = 63
        Me.Label39.Text = "Hydrost min Displaz:"
        '
        'Crossmaxtxt
        '
        Me.Crossmaxtxt.Location = New System.Drawing.Point(360, 391)
        Me.Crossmaxtxt.Name = "Crossmaxtxt"
        Me.Crossmaxtxt.Size = New System.Drawing.Size(70, 20)
        Me.Crossmaxtxt.TabIndex = 60
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(236, 394)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(114, 13)
        Me.Label36.TabIndex = 61
        Me.Label36.Text = "Cross Max Displaz:"
        '
        'Crossmintxt
        '
        Me.Crossmintxt.Location = New System.Drawing.Point(360, 354)
        Me.Crossmintxt.Name = "Crossmintxt"
        Me.Crossmintxt.Size = New System.Drawing.Size(70, 20)
        Me.Crossmintxt.TabIndex = 58
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(236, 357)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(110, 13)
        Me.Label37.TabIndex = 59
        Me.Label37.Text = "Cross min Displaz:"
        '
        'Bonjmaxtxt
        '
        Me.Bonjmaxtxt.Location = New System.Drawing.Point(360, 272)
        Me.Bonjmaxtxt.Name = "Bonjmaxtxt"
        Me.Bonjmaxtxt.Size = New System.Drawing.Size(36, 20)
        Me.Bonjmaxtxt.TabIndex = 56
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(236, 275)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(114, 13)
        Me.Label34.TabIndex = 57
        Me.Label34.Text = "Bonjean Max draft:"
        '
        'Bonjmintxt
        '
        Me.Bonjmintxt.Location = New System.Drawing.Point(360, 235)
        Me.Bonjmintxt.Name = "Bonjmintxt"
        Me.Bonjmintxt.Size = New System.Drawing.Size(36, 20)
        Me.Bonjmintxt.TabIndex = 54
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(236, 238)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(110, 13)
        Me.Label35.TabIndex = 55
        Me.Label35.Text = "Bonjean min draft:"
        '
        'maxdrafttxt
        '
        Me.maxdrafttxt.Location = New System.Drawing.Point(360, 103)
        Me.maxdrafttxt.Name = "maxdrafttxt"
        Me.maxdrafttxt.Size = New System.Drawing.Size(36, 20)
        Me.maxdrafttxt.TabIndex = 52
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(236, 106)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(111, 13)
        Me.Label33.TabIndex = 53
        Me.Label33.Text = "Hydrost Max draft:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(236, 14)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(91, 13)
        Me.Label32.TabIndex = 51
        Me.Label32.Text = "DATA TABLES"
        '
        'mindrafttxt
        '
        Me.mindrafttxt.Location = New System.Drawing.Point(360, 66)
        Me.mindrafttxt.Name = "mindrafttxt"
        Me.mindrafttxt.Size = New System.Drawing.Size(36, 20)
        Me.mindrafttxt.TabIndex = 49
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(236, 69)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(107, 13)
        Me.Label31.TabIndex = 50
        Me.Label31.Text = "Hydrost min draft:"
        '
        'MWeighttxt
        '
        Me.MWeighttxt.Location = New System.Drawing.Point(103, 415)
        Me.MWeighttxt.Name = "MWeighttxt"
        Me.MWeighttxt.Size = New System.Drawing.Size(76, 20)
        Me.MWeighttxt.TabIndex = 47
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(9, 418)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(85, 13)
        Me.Label30.TabIndex = 48
        Me.Label30.Text = "Mesh Weight:"
        '
        'Mheighttxt
        '
        Me.Mheighttxt.Location = New System.Drawing.Point(103, 385)
        Me.Mheighttxt.Name = "Mheighttxt"
        Me.Mheighttxt.Size = New System.Drawing.Size(76, 20)
        Me.Mheighttxt.TabIndex = 45
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(9, 388)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(82, 13)
        Me.Label29.TabIndex = 46
        Me.Label29.Text = "Mesh Height:"
        '
        'Mbeamtxt
        '
        Me.Mbeamtxt.Location = New System.Drawing.Point(103, 357)
        Me.Mbeamtxt.Name = "Mbeamtxt"
        Me.Mbeamtxt.Size = New System.Drawing.Size(76, 20)
        Me.Mbeamtxt.TabIndex = 43
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(9, 360)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(76, 13)
        Me.Label28.TabIndex = 44
        Me.Label28.Text = "Mesh Beam:"
        '
        'Mlengthtxt
        '
        Me.Mlengthtxt.Location = New System.Drawing.Point(103, 331)
        Me.Mlengthtxt.Name = "Mlengthtxt"
        Me.Mlengthtxt.Size = New System.Drawing.Size(76, 20)
        Me.Mlengthtxt.TabIndex = 41
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(9, 334)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(84, 13)
        Me.Label27.TabIndex = 42
        Me.Label27.Text = "Mesh Length:"
        '
        'Hidebtn
        '
        Me.Hidebtn.Location = New System.Drawing.Point(69, 459)
        Me.Hidebtn.Name = "Hidebtn"
        Me.Hidebtn.Size = New System.Drawing.Size(49, 23)
        Me.Hidebtn.TabIndex = 40
        Me.Hidebtn.Text = "Hide"
        Me.Hidebtn.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(29, 14)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(125, 13)
        Me.Label26.TabIndex = 39
        Me.Label26.Text = "MESH PROPERTIES"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(55, 271)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(91, 13)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "Limit Z coords:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(48, 210)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(91, 13)
        Me.Label24.TabIndex = 37
        Me.Label24.Text = "Limit Y coords:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(48, 154)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(91, 13)
        Me.Label23.TabIndex = 36
        Me.Label23.Text = "Limit X coords:"
        '
        'NumLayertxt
        '
        Me.NumLayertxt.Location = New System.Drawing.Point(103, 103)
        Me.NumLayertxt.Name = "NumLayertxt"
        Me.NumLayertxt.Size = New System.Drawing.Size(48, 20)
        Me.NumLayertxt.TabIndex = 25
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(9, 106)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 13)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "Layers number:"
        '
        'Numceldatxt
        '
        Me.Numceldatxt.Location = New System.Drawing.Point(103, 62)
        Me.Numceldatxt.Name = "Numceldatxt"
        Me.Numceldatxt.Size = New System.Drawing.Size(48, 20)
        Me.Numceldatxt.TabIndex = 26
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(9, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 13)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Facets number:"
        '
        'Zmaxtxt
        '
        Me.Zmaxtxt.Location = New System.Drawing.Point(103, 293)
        Me.Zmaxtxt.Name = "Zmaxtxt"
        Me.Zmaxtxt.Size = New System.Drawing.Size(48, 20)
        Me.Zmaxtxt.TabIndex = 32
        '
        'Zmintxt
        '
        Me.Zmintxt.Location = New System.Drawing.Point(32, 293)
        Me.Zmintxt.Name = "Zmintxt"
        Me.Zmintxt.Size = New System.Drawing.Size(47, 20)
        Me.Zmintxt.TabIndex = 31
        '
        'Xmintxt
        '
        Me.Xmintxt.Location = New System.Drawing.Point(32, 170)
        Me.Xmintxt.Name = "Xmintxt"
        Me.Xmintxt.Size = New System.Drawing.Size(47, 20)
        Me.Xmintxt.TabIndex = 27
        '
        'Ymaxtxt
        '
        Me.Ymaxtxt.Location = New System.Drawing.Point(103, 232)
        Me.Ymaxtxt.Name = "Ymaxtxt"
        Me.Ymaxtxt.Size = New System.Drawing.Size(48, 20)
        Me.Ymaxtxt.TabIndex = 30
        '
        'Xmaxtxt
        '
        Me.Xmaxtxt.Location = New System.Drawing.Point(103, 170)
        Me.Xmaxtxt.Name = "Xmaxtxt"
        Me.Xmaxtxt.Size = New System.Drawing.Size(48, 20)
        Me.Xmaxtxt.TabIndex = 28
        '
        'Ymintxt
        '
        Me.Ymintxt.Location = New System.Drawing.Point(32, 232)
        Me.Ymintxt.Name = "Ymintxt"
        Me.Ymintxt.Size = New System.Drawing.Size(47, 20)
        Me.Ymintxt.TabIndex = 29
        '
        'Chart5
        '
        ChartArea4.Name = "ChartArea1"
        Me.Chart5.ChartAreas.Add(ChartArea4)
        Me.Chart5.Location = New System.Drawing.Point(3, 377)
        Me.Chart5.Name = "Chart5"
        Me.Chart5.Size = New System.Drawing.Size(597, 184)
        Me.Chart5.TabIndex = 17
        Me.Chart5.Text = "Chart5"
        Title4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title4.Name = "Title1"
        Title4.Text = "Bending"
        Me.Chart5.Titles.Add(Title4)
        '
        'Chart4
        '
        ChartArea5.Name = "ChartArea1"
        Me.Chart4.ChartAreas.Add(ChartArea5)
        Me.Chart4.Location = New System.Drawing.Point(3, 190)
        Me.Chart4.Name = "Chart4"
        Me.Chart4.Size = New System.Drawing.Size(597, 184)
        Me.Chart4.TabIndex = 16
        Me.Chart4.Text = "Chart4"
        Title5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title5.Name = "Title1"
        Title5.Text = "Shear"
        Me.Chart4.Titles.Add(Title5)
        '
        'alfa2txt
        '
        Me.alfa2txt.Location = New System.Drawing.Point(762, 860)
        Me.alfa2txt.Name = "alfa2txt"
        Me.alfa2txt.Size = New System.Drawing.Size(48, 20)
        Me.alfa2txt.TabIndex = 19
        Me.alfa2txt.Visible = False
        '
        'tablaslbl
        '
        Me.tablaslbl.AutoSize = True
        Me.tablaslbl.Location = New System.Drawing.Point(50, 865)
        Me.tablaslbl.Name = "tablaslbl"
        Me.tablaslbl.Size = New System.Drawing.Size(13, 13)
        Me.tablaslbl.TabIndex = 20
        Me.tablaslbl.Text = "0"
        '
        'Calculolbl
        '
        Me.Calculolbl.AutoSize = True
        Me.Calculolbl.Location = New System.Drawing.Point(78, 865)
        Me.Calculolbl.Name = "Calculolbl"
        Me.Calculolbl.Size = New System.Drawing.Size(13, 13)
        Me.Calculolbl.TabIndex = 21
        Me.Calculolbl.Text = "0"
        '
        'extensionlbl
        '
        Me.extensionlbl.AutoSize = True
        Me.extensionlbl.Location = New System.Drawing.Point(501, 863)
        Me.extensionlbl.Name = "extensionlbl"
        Me.extensionlbl.Size = New System.Drawing.Size(13, 13)
        Me.extensionlbl.TabIndex = 22
        Me.extensionlbl.Text = "0"
        Me.extensionlbl.Visible = False
        '
        'Errortxt
        '
        Me.Errortxt.Location = New System.Drawing.Point(175, 859)
        Me.Errortxt.Name = "Errortxt"
        Me.Errortxt.Size = New System.Drawing.Size(199, 20)
        Me.Errortxt.TabIndex = 23
        '
        'Meshbtn
        '
        Me.Meshbtn.BackColor = System.Drawing.Color.YellowGreen
        Me.Meshbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Meshbtn.Location = New System.Drawing.Point(1069, 858)
        Me.Meshbtn.Name = "Meshbtn"
        Me.Meshbtn.Size = New System.Drawing.Size(112, 23)
        Me.Meshbtn.TabIndex = 24
        Me.Meshbtn.Text = "Mesh properties"
        Me.Meshbtn.UseVisualStyleBackColor = False
        '
        'Particularsbtn
        '
        Me.Particularsbtn.BackColor = System.Drawing.Color.YellowGreen
        Me.Particularsbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Particularsbtn.Location = New System.Drawing.Point(941, 858)
        Me.Particularsbtn.Name = "Particularsbtn"
        Me.Particularsbtn.Size = New System.Drawing.Size(112, 23)
        Me.Particularsbtn.TabIndex = 25
        Me.Particularsbtn.Text = "Ships Particulars"
        Me.Particularsbtn.UseVisualStyleBackColor = False
        '
        'Itertxt
        '
        Me.Itertxt.Location = New System.Drawing.Point(544, 860)
        Me.Itertxt.Name = "Itertxt"
        Me.Itertxt.Size = New System.Drawing.Size(132, 20)
        Me.Itertxt.TabIndex = 26
        '
        'GZMtxt
        '
        Me.GZMtxt.Location = New System.Drawing.Point(651, 830)
        Me.GZMtxt.Name = "GZMtxt"
        Me.GZMtxt.Size = New System.Drawing.Size(100, 20)
        Me.GZMtxt.TabIndex = 27
        '
        'DYNtxt
        '
        Me.DYNtxt.Location = New System.Drawing.Point(757, 830)
        Me.DYNtxt.Name = "DYNtxt"
        Me.DYNtxt.Size = New System.Drawing.Size(100, 20)
        Me.DYNtxt.TabIndex = 28
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'CARGO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1192, 884)
        Me.Controls.Add(Me.Itertxt)
        Me.Controls.Add(Me.Particularsbtn)
        Me.Controls.Add(Me.Meshbtn)
        Me.Controls.Add(Me.Errortxt)
        Me.Controls.Add(Me.PATHxtxt)
        Me.Controls.Add(Me.DespWtxt)
        Me.Controls.Add(Me.extensionlbl)
        Me.Controls.Add(Me.Calculolbl)
        Me.Controls.Add(Me.tablaslbl)
        Me.Controls.Add(Me.alfa2txt)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Bonytxt)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Computebtn)
        Me.Controls.Add(Me.dtgv2)
        Me.Controls.Add(Me.DelLoadbtn)
        Me.Controls.Add(Me.Addloadbtn)
        Me.Controls.Add(Me.dtgv1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Seccionestxt)
        Me.Controls.Add(Me.Bonjeantxt)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Septxt)
        Me.Controls.Add(Me.PesoProptxt)
        Me.Controls.Add(Me.BlockCGtxt)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.DYNtxt)
        Me.Controls.Add(Me.GZMtxt)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "CARGO"
        Me.Text = "FreeShip Loading and Stress module."
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dtgv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgv2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
