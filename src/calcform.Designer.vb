Partial Class calcform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(calcform))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me._components)
        Me.CGLogoPicture = New System.Windows.Forms.PictureBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.hitranpartnumTxt = New System.Windows.Forms.TextBox
        Me.hitranpartlbl = New System.Windows.Forms.Label
        Me.RatingModeChk = New System.Windows.Forms.CheckBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me._components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.ShrinkMenuCmd = New System.Windows.Forms.Button
        Me.hspLogoPicture = New System.Windows.Forms.PictureBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.HitranTab = New System.Windows.Forms.TabPage
        Me.NextHitranBtn = New System.Windows.Forms.Button
        Me.HitranRichtextBox = New System.Windows.Forms.RichTextBox
        Me.RevampTab = New System.Windows.Forms.TabPage
        Me.Label11 = New System.Windows.Forms.Label
        Me.IconRevamp = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CalcTab = New System.Windows.Forms.TabPage
        Me.PrevCalcBtn = New System.Windows.Forms.Button
        Me.NextCalcBtn = New System.Windows.Forms.Button
        Me.Pego1 = New Gigasoft.ProEssentials.Pesgo
        Me.PassesPerBundleCalcTxt = New System.Windows.Forms.TextBox
        Me.AllowPresDropCalcTxt = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.TotalPDCalcUnitsLbl = New System.Windows.Forms.Label
        Me.NozzlePDCalcUnitsLbl = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.NozzlePDCalcTxt = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TotalPDCalcTxt = New System.Windows.Forms.TextBox
        Me.TubesideHTCCalcUnitsLbl = New System.Windows.Forms.Label
        Me.RecommendationsTxt = New System.Windows.Forms.TextBox
        Me.RecommendLbl = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PressureDropCalcTxt = New System.Windows.Forms.TextBox
        Me.TubesideHTCCalcTxt = New System.Windows.Forms.TextBox
        Me.PressureDropCalcUnitsLbl = New System.Windows.Forms.Label
        Me.AllowPresDropCalcUnitsLbl = New System.Windows.Forms.Label
        Me.MaxDisplayedPresLbl = New System.Windows.Forms.Label
        Me.TubesidePresDropBundleLbl = New System.Windows.Forms.Label
        Me.PassesPerBundleLbll = New System.Windows.Forms.Label
        Me.MaxDisplayedPresCombo = New System.Windows.Forms.ComboBox
        Me.IconCalc = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GraphInvisibleLbl = New System.Windows.Forms.Label
        Me.GeometryTab = New System.Windows.Forms.TabPage
        Me.PrevGeometryBtn = New System.Windows.Forms.Button
        Me.NextGeometryBtn = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.BundleTypeCombo = New System.Windows.Forms.ComboBox
        Me.BundleTypeLbl = New System.Windows.Forms.Label
        Me.TotalTubesPerBundleTxt = New System.Windows.Forms.TextBox
        Me.NoTubePassesBundleLbl = New System.Windows.Forms.Label
        Me.WallThickLbl = New System.Windows.Forms.Label
        Me.TubeLengthUnitsLbl = New System.Windows.Forms.Label
        Me.WallThicknessTxt = New System.Windows.Forms.TextBox
        Me.TubeLengthTxt = New System.Windows.Forms.TextBox
        Me.TubeODUnitsLbl = New System.Windows.Forms.Label
        Me.TubeODLbl = New System.Windows.Forms.Label
        Me.TubesPerBundleLbl = New System.Windows.Forms.Label
        Me.NoTubePassPerBundleTxt = New System.Windows.Forms.TextBox
        Me.TubeODTxt = New System.Windows.Forms.TextBox
        Me.wallThicknessUnitsLbl = New System.Windows.Forms.Label
        Me.tubeLengthLbl = New System.Windows.Forms.Label
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.caseDescLbl = New System.Windows.Forms.Label
        Me.caseDescTxt = New System.Windows.Forms.TextBox
        Me.jobNoTxt = New System.Windows.Forms.TextBox
        Me.jobNoLbl = New System.Windows.Forms.Label
        Me.itemNoTxt = New System.Windows.Forms.TextBox
        Me.itemNoLbl = New System.Windows.Forms.Label
        Me.RemarksTxt = New System.Windows.Forms.TextBox
        Me.RemarksLbl = New System.Windows.Forms.Label
        Me.materialLbl = New System.Windows.Forms.Label
        Me.materialCombobox = New System.Windows.Forms.ComboBox
        Me.iconGeom = New System.Windows.Forms.PictureBox
        Me.geometryLbl = New System.Windows.Forms.Label
        Me.processTab = New System.Windows.Forms.TabPage
        Me.PrevProcessBtn = New System.Windows.Forms.Button
        Me.NextProcessBtn = New System.Windows.Forms.Button
        Me.label14 = New System.Windows.Forms.Label
        Me.tubesideFoulingPanel = New System.Windows.Forms.GroupBox
        Me.foulingResistanceUnitsLbl = New System.Windows.Forms.Label
        Me.label12 = New System.Windows.Forms.Label
        Me.label9 = New System.Windows.Forms.Label
        Me.label4 = New System.Windows.Forms.Label
        Me.foulingTypeTxt = New System.Windows.Forms.TextBox
        Me.foulingResistanceTxt = New System.Windows.Forms.TextBox
        Me.foulingTendencyCombobox = New System.Windows.Forms.ComboBox
        Me.wallTempPanel1 = New System.Windows.Forms.GroupBox
        Me.tubesideHTCUnitsLbl = New System.Windows.Forms.Label
        Me.tubesideHTCTxt = New System.Windows.Forms.TextBox
        Me.tubesideHTCLbl = New System.Windows.Forms.Label
        Me.wallTempPanel2 = New System.Windows.Forms.GroupBox
        Me.label16 = New System.Windows.Forms.Label
        Me.label19 = New System.Windows.Forms.Label
        Me.label15 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.shellsideFlowCombobox = New System.Windows.Forms.ComboBox
        Me.outletTempShellUnitsLbl = New System.Windows.Forms.Label
        Me.shellsideHTCUnitsLbl = New System.Windows.Forms.Label
        Me.inletTempShellUnitsLbl = New System.Windows.Forms.Label
        Me.shellsideHTCLbl = New System.Windows.Forms.Label
        Me.outletTempShellTxt = New System.Windows.Forms.TextBox
        Me.shellsideHTCTxt = New System.Windows.Forms.TextBox
        Me.inletTempShellTxt = New System.Windows.Forms.TextBox
        Me.nozzlePresDropTubesideUnitsLbl = New System.Windows.Forms.Label
        Me.allowedPresDropTubesideUnitsLbl = New System.Windows.Forms.Label
        Me.outletTempUnitsLbl = New System.Windows.Forms.Label
        Me.inletTempUnitsLbl = New System.Windows.Forms.Label
        Me.nozzlePresDropLbl = New System.Windows.Forms.Label
        Me.nozzlePresDropTubesideTxt = New System.Windows.Forms.TextBox
        Me.allowedPresDropTubesideTxt = New System.Windows.Forms.TextBox
        Me.outletTempTxt = New System.Windows.Forms.TextBox
        Me.inletTempTxt = New System.Windows.Forms.TextBox
        Me.wallTempGrp = New System.Windows.Forms.GroupBox
        Me.outletWallTempUnitsLbl = New System.Windows.Forms.Label
        Me.inletWallTempUnitsLbl = New System.Windows.Forms.Label
        Me.outletWallTempTxt = New System.Windows.Forms.TextBox
        Me.inletWallTempTxt = New System.Windows.Forms.TextBox
        Me.wallTempUserSetOpt = New System.Windows.Forms.RadioButton
        Me.wallTempProgSetOpt = New System.Windows.Forms.RadioButton
        Me.iconProcess = New System.Windows.Forms.PictureBox
        Me.processLbl = New System.Windows.Forms.Label
        Me.tubesideFluidPanel = New System.Windows.Forms.GroupBox
        Me.totalFlowRateUnitsLbl = New System.Windows.Forms.Label
        Me.totalFlowRateTxt = New System.Windows.Forms.TextBox
        Me.totalFlowRateLbl = New System.Windows.Forms.Label
        Me.fluidNameTxt = New System.Windows.Forms.TextBox
        Me.fluidNameLbl = New System.Windows.Forms.Label
        Me.allowedTubesidePresLbl = New System.Windows.Forms.Label
        Me.inletTempLbl = New System.Windows.Forms.Label
        Me.outletTempLbl = New System.Windows.Forms.Label
        Me.propertiesTab = New System.Windows.Forms.TabPage
        Me.PrevPropertiesBtn = New System.Windows.Forms.Button
        Me.NextPropertiesBtn = New System.Windows.Forms.Button
        Me.groupBox4 = New System.Windows.Forms.GroupBox
        Me.tubesideOutletFluidViscUnitsLbl = New System.Windows.Forms.Label
        Me.tubesideOutletDensityTxt = New System.Windows.Forms.TextBox
        Me.tubesideOutletSpecHeatUnitsLbl = New System.Windows.Forms.Label
        Me.tubesideOutletConductTxt = New System.Windows.Forms.TextBox
        Me.tubesideOutletConductUnitsLbl = New System.Windows.Forms.Label
        Me.tubesideOutletSpecHeatTxt = New System.Windows.Forms.TextBox
        Me.tubesideOutletDensityUnitsLbl = New System.Windows.Forms.Label
        Me.tubesideOutletFluidViscTxt = New System.Windows.Forms.TextBox
        Me.groupBox3 = New System.Windows.Forms.GroupBox
        Me.tubesideInletFluidViscUnitsLbl = New System.Windows.Forms.Label
        Me.tubesideInletDensityTxt = New System.Windows.Forms.TextBox
        Me.tubesideInletSpecHeatUnitsLbl = New System.Windows.Forms.Label
        Me.tubesideInletConductTxt = New System.Windows.Forms.TextBox
        Me.tubesideInletConductUnitsLbl = New System.Windows.Forms.Label
        Me.tubesideInletSpecHeatTxt = New System.Windows.Forms.TextBox
        Me.tubesideInletDensityUnitsLbl = New System.Windows.Forms.Label
        Me.tubesideInletFluidViscTxt = New System.Windows.Forms.TextBox
        Me.wallViscosityGrp = New System.Windows.Forms.GroupBox
        Me.fluidViscWallOutletUnitsLbl = New System.Windows.Forms.Label
        Me.fluidViscWallInletUnitsLbl = New System.Windows.Forms.Label
        Me.fluidViscWallOutletTxt = New System.Windows.Forms.TextBox
        Me.fluidViscWallInletTxt = New System.Windows.Forms.TextBox
        Me.fluidViscosityWallLbl = New System.Windows.Forms.Label
        Me.wallViscoUserSetOpt = New System.Windows.Forms.RadioButton
        Me.wallViscoProgSetOpt = New System.Windows.Forms.RadioButton
        Me.fluidViscLbl = New System.Windows.Forms.Label
        Me.specHeatLbl = New System.Windows.Forms.Label
        Me.conductivityLbl = New System.Windows.Forms.Label
        Me.densityLbl = New System.Windows.Forms.Label
        Me.iconProperties = New System.Windows.Forms.PictureBox
        Me.label5 = New System.Windows.Forms.Label
        Me.resultsTab = New System.Windows.Forms.TabPage
        Me.PrevResultsBtn = New System.Windows.Forms.Button
        Me.NextResultsBtn = New System.Windows.Forms.Button
        Me.showGraphCmd = New System.Windows.Forms.Button
        Me.resultsBoxRTxt = New System.Windows.Forms.RichTextBox
        Me.iconResults = New System.Windows.Forms.PictureBox
        Me.label6 = New System.Windows.Forms.Label
        Me.enquiryTab = New System.Windows.Forms.TabPage
        Me.PrevEnquiryBtn = New System.Windows.Forms.Button
        Me.label25 = New System.Windows.Forms.Label
        Me.label24 = New System.Windows.Forms.Label
        Me.label23 = New System.Windows.Forms.Label
        Me.label22 = New System.Windows.Forms.Label
        Me.label21 = New System.Windows.Forms.Label
        Me.contactNameTxt = New System.Windows.Forms.TextBox
        Me.emailAddressTxt = New System.Windows.Forms.TextBox
        Me.emailCommentsTxt = New System.Windows.Forms.TextBox
        Me.label20 = New System.Windows.Forms.Label
        Me.enquiryButton = New System.Windows.Forms.Button
        Me.enquiryLabel = New System.Windows.Forms.Label
        Me.label10 = New System.Windows.Forms.Label
        Me.pictureBox1 = New System.Windows.Forms.PictureBox
        Me.licenseTab = New System.Windows.Forms.TabPage
        Me.licenseRichtextBox = New System.Windows.Forms.RichTextBox
        CType(Me.CGLogoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hspLogoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.HitranTab.SuspendLayout()
        Me.RevampTab.SuspendLayout()
        CType(Me.IconRevamp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CalcTab.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.IconCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeometryTab.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        CType(Me.iconGeom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.processTab.SuspendLayout()
        Me.tubesideFoulingPanel.SuspendLayout()
        Me.wallTempPanel1.SuspendLayout()
        Me.wallTempPanel2.SuspendLayout()
        Me.wallTempGrp.SuspendLayout()
        CType(Me.iconProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tubesideFluidPanel.SuspendLayout()
        Me.propertiesTab.SuspendLayout()
        Me.groupBox4.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.wallViscosityGrp.SuspendLayout()
        CType(Me.iconProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.resultsTab.SuspendLayout()
        CType(Me.iconResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.enquiryTab.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.licenseTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "HG0009_A.ICO")
        Me.ImageList1.Images.SetKeyName(1, "isotope.ico")
        Me.ImageList1.Images.SetKeyName(2, "molecular.ico")
        Me.ImageList1.Images.SetKeyName(3, "calculations.ico")
        Me.ImageList1.Images.SetKeyName(4, "ditectories.ico")
        Me.ImageList1.Images.SetKeyName(5, "web-store.ico")
        Me.ImageList1.Images.SetKeyName(6, "HG0000_A.ICO")
        Me.ImageList1.Images.SetKeyName(7, "screen_tabsetting.ico")
        Me.ImageList1.Images.SetKeyName(8, "predefined-variables.ico")
        Me.ImageList1.Images.SetKeyName(9, "Databases.ico")
        Me.ImageList1.Images.SetKeyName(10, "help_book.ico")
        Me.ImageList1.Images.SetKeyName(11, "web-browser.ico")
        Me.ImageList1.Images.SetKeyName(12, "email.ico")
        '
        'CGLogoPicture
        '
        Me.CGLogoPicture.BackColor = System.Drawing.Color.Transparent
        Me.CGLogoPicture.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CGLogoPicture.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.CGLogoPicture.Location = New System.Drawing.Point(0, 569)
        Me.CGLogoPicture.Name = "PictureBox1"
        Me.CGLogoPicture.Size = New System.Drawing.Size(234, 28)
        Me.CGLogoPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CGLogoPicture.TabIndex = 8
        Me.CGLogoPicture.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPageImportLibASPI"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(403, 406)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Import Collision Broadened "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'hitranpartnumTxt
        '
        Me.hitranpartnumTxt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.hitranpartnumTxt.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.hitranpartnumTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hitranpartnumTxt.Location = New System.Drawing.Point(3, 80)
        Me.hitranpartnumTxt.Multiline = True
        Me.hitranpartnumTxt.Name = "txtImportASPI"
        Me.hitranpartnumTxt.ReadOnly = True
        Me.hitranpartnumTxt.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.hitranpartnumTxt.Size = New System.Drawing.Size(227, 41)
        Me.hitranpartnumTxt.TabIndex = 2
        Me.hitranpartnumTxt.WordWrap = False
        '
        'hitranpartlbl
        '
        Me.hitranpartlbl.AutoSize = True
        Me.hitranpartlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hitranpartlbl.Location = New System.Drawing.Point(3, 61)
        Me.hitranpartlbl.Name = "lblASPI"
        Me.hitranpartlbl.Size = New System.Drawing.Size(102, 13)
        Me.hitranpartlbl.TabIndex = 0
        Me.hitranpartlbl.Text = "Part number:"
        '
        'RatingModeChk
        '
        Me.RatingModeChk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RatingModeChk.AutoSize = True
        Me.RatingModeChk.BackColor = System.Drawing.SystemColors.Window
        Me.RatingModeChk.Location = New System.Drawing.Point(143, 128)
        Me.RatingModeChk.Name = "chkASPI"
        Me.RatingModeChk.Size = New System.Drawing.Size(87, 17)
        Me.RatingModeChk.TabIndex = 1
        Me.RatingModeChk.Text = "Rating mode"
        Me.ToolTip1.SetToolTip(Me.RatingModeChk, "Check this box to calculate in rating mode.")
        Me.RatingModeChk.UseVisualStyleBackColor = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'TreeView1
        '
        Me.TreeView1.AllowDrop = True
        Me.TreeView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeView1.BackColor = System.Drawing.SystemColors.Window
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeView1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TreeView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Location = New System.Drawing.Point(3, 149)
        Me.TreeView1.Name = "TreeViews"
        Me.TreeView1.Size = New System.Drawing.Size(227, 414)
        Me.TreeView1.TabIndex = 3
        '
        'ShrinkMenuCmd
        '
        Me.ShrinkMenuCmd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ShrinkMenuCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShrinkMenuCmd.Location = New System.Drawing.Point(4, 125)
        Me.ShrinkMenuCmd.Name = "cmdSearch"
        Me.ShrinkMenuCmd.Size = New System.Drawing.Size(29, 20)
        Me.ShrinkMenuCmd.TabIndex = 11
        Me.ShrinkMenuCmd.Tag = String.Empty
        Me.ShrinkMenuCmd.Text = "<<"
        Me.ToolTip1.SetToolTip(Me.ShrinkMenuCmd, "Click this button to hide or show the left panel.")
        Me.ShrinkMenuCmd.UseVisualStyleBackColor = False
        '
        'hspLogoPicture
        '
        Me.hspLogoPicture.BackColor = System.Drawing.Color.White
        Me.hspLogoPicture.Dock = System.Windows.Forms.DockStyle.Top
        Me.hspLogoPicture.Image = CType(resources.GetObject("salesweb.Image"), System.Drawing.Image)
        Me.hspLogoPicture.Location = New System.Drawing.Point(0, 0)
        Me.hspLogoPicture.Name = "salesweb"
        Me.hspLogoPicture.Size = New System.Drawing.Size(234, 52)
        Me.hspLogoPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.hspLogoPicture.TabIndex = 9
        Me.hspLogoPicture.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.Window
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.CGLogoPicture)
        Me.SplitContainer1.Panel1.Controls.Add(Me.hspLogoPicture)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RatingModeChk)
        Me.SplitContainer1.Panel1.Controls.Add(Me.hitranpartnumTxt)
        Me.SplitContainer1.Panel1.Controls.Add(Me.hitranpartlbl)
        Me.SplitContainer1.Panel1MinSize = 236
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.SystemColors.MenuBar
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(843, 599)
        Me.SplitContainer1.SplitterDistance = 236
        Me.SplitContainer1.TabIndex = 1
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.HitranTab)
        Me.TabControl1.Controls.Add(Me.RevampTab)
        Me.TabControl1.Controls.Add(Me.CalcTab)
        Me.TabControl1.Controls.Add(Me.GeometryTab)
        Me.TabControl1.Controls.Add(Me.processTab)
        Me.TabControl1.Controls.Add(Me.propertiesTab)
        Me.TabControl1.Controls.Add(Me.resultsTab)
        Me.TabControl1.Controls.Add(Me.enquiryTab)
        Me.TabControl1.Controls.Add(Me.licenseTab)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl2"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(601, 597)
        Me.TabControl1.TabIndex = 4
        '
        'HitranTab
        '
        Me.HitranTab.AutoScroll = True
        Me.HitranTab.BackColor = System.Drawing.SystemColors.Window
        Me.HitranTab.Controls.Add(Me.NextHitranBtn)
        Me.HitranTab.Controls.Add(Me.HitranRichtextBox)
        Me.HitranTab.Location = New System.Drawing.Point(4, 22)
        Me.HitranTab.Name = StringTable.GetString(-1645770796)
        Me.HitranTab.Size = New System.Drawing.Size(593, 571)
        Me.HitranTab.TabIndex = 6
        Me.HitranTab.Text = "Introduction"
        '
        'NextHitranBtn
        '
        Me.NextHitranBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NextHitranBtn.BackColor = System.Drawing.SystemColors.Control
        Me.NextHitranBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.NextHitranBtn.Location = New System.Drawing.Point(537, 550)
        Me.NextHitranBtn.Name = "cmdCalculate"
        Me.NextHitranBtn.Size = New System.Drawing.Size(55, 20)
        Me.NextHitranBtn.TabIndex = 17
        Me.NextHitranBtn.Text = "Next >"
        Me.NextHitranBtn.UseVisualStyleBackColor = False
        '
        'HitranRichtextBox
        '
        Me.HitranRichtextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HitranRichtextBox.BackColor = System.Drawing.Color.White
        Me.HitranRichtextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HitranRichtextBox.Location = New System.Drawing.Point(3, 0)
        Me.HitranRichtextBox.Name = "rtbVar"
        Me.HitranRichtextBox.ReadOnly = True
        Me.HitranRichtextBox.Size = New System.Drawing.Size(577, 558)
        Me.HitranRichtextBox.TabIndex = 0
        Me.HitranRichtextBox.Tag = String.Empty
        Me.HitranRichtextBox.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'RevampTab
        '
        Me.RevampTab.AutoScroll = True
        Me.RevampTab.BackColor = System.Drawing.SystemColors.Window
        Me.RevampTab.Controls.Add(Me.Label11)
        Me.RevampTab.Controls.Add(Me.IconRevamp)
        Me.RevampTab.Controls.Add(Me.Label1)
        Me.RevampTab.ImageIndex = 1
        Me.RevampTab.Location = New System.Drawing.Point(4, 22)
        Me.RevampTab.Name = StringTable.GetString(-1645771704)
        Me.RevampTab.Padding = New System.Windows.Forms.Padding(3)
        Me.RevampTab.Size = New System.Drawing.Size(593, 571)
        Me.RevampTab.TabIndex = 0
        Me.RevampTab.Text = "Revamp"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(43, 59)
        Me.Label11.Name = "lblXunits"
        Me.Label11.Size = New System.Drawing.Size(487, 131)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Some information will go here..."
        '
        'IconRevamp
        '
        Me.IconRevamp.Image = CType(resources.GetObject("HelpPic4.Image"), System.Drawing.Image)
        Me.IconRevamp.Location = New System.Drawing.Point(0, 0)
        Me.IconRevamp.Name = "HelpPic4"
        Me.IconRevamp.Size = New System.Drawing.Size(32, 32)
        Me.IconRevamp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.IconRevamp.TabIndex = 17
        Me.IconRevamp.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(38, 3)
        Me.Label1.Name = "lblLabels"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Revamp"
        '
        'CalcTab
        '
        Me.CalcTab.AutoScroll = True
        Me.CalcTab.BackColor = System.Drawing.SystemColors.Window
        Me.CalcTab.Controls.Add(Me.PrevCalcBtn)
        Me.CalcTab.Controls.Add(Me.NextCalcBtn)
        Me.CalcTab.Controls.Add(Me.Pego1)
        Me.CalcTab.Controls.Add(Me.PassesPerBundleCalcTxt)
        Me.CalcTab.Controls.Add(Me.AllowPresDropCalcTxt)
        Me.CalcTab.Controls.Add(Me.GroupBox5)
        Me.CalcTab.Controls.Add(Me.AllowPresDropCalcUnitsLbl)
        Me.CalcTab.Controls.Add(Me.MaxDisplayedPresLbl)
        Me.CalcTab.Controls.Add(Me.TubesidePresDropBundleLbl)
        Me.CalcTab.Controls.Add(Me.PassesPerBundleLbll)
        Me.CalcTab.Controls.Add(Me.MaxDisplayedPresCombo)
        Me.CalcTab.Controls.Add(Me.IconCalc)
        Me.CalcTab.Controls.Add(Me.Label2)
        Me.CalcTab.Controls.Add(Me.GraphInvisibleLbl)
        Me.CalcTab.ImageIndex = 2
        Me.CalcTab.Location = New System.Drawing.Point(4, 22)
        Me.CalcTab.Name = StringTable.GetString(-1645771552)
        Me.CalcTab.Padding = New System.Windows.Forms.Padding(3)
        Me.CalcTab.Size = New System.Drawing.Size(593, 571)
        Me.CalcTab.TabIndex = 1
        Me.CalcTab.Text = "Calculation"
        '
        'PrevCalcBtn
        '
        Me.PrevCalcBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrevCalcBtn.BackColor = System.Drawing.SystemColors.Control
        Me.PrevCalcBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.PrevCalcBtn.Location = New System.Drawing.Point(477, 550)
        Me.PrevCalcBtn.Name = "cmdEdit"
        Me.PrevCalcBtn.Size = New System.Drawing.Size(55, 20)
        Me.PrevCalcBtn.TabIndex = 30
        Me.PrevCalcBtn.Text = "< Previous"
        Me.PrevCalcBtn.UseVisualStyleBackColor = False
        '
        'NextCalcBtn
        '
        Me.NextCalcBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NextCalcBtn.BackColor = System.Drawing.SystemColors.Control
        Me.NextCalcBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.NextCalcBtn.Location = New System.Drawing.Point(537, 550)
        Me.NextCalcBtn.Name = "cmdCalculateIsoSpecies"
        Me.NextCalcBtn.Size = New System.Drawing.Size(55, 20)
        Me.NextCalcBtn.TabIndex = 29
        Me.NextCalcBtn.Text = "Next >"
        Me.NextCalcBtn.UseVisualStyleBackColor = False
        '
        'Pego1
        '
        Me.Pego1.Location = New System.Drawing.Point(81, 33)
        Me.Pego1.Name = "OpenCAnViewAsps"
        Me.Pego1.Size = New System.Drawing.Size(506, 276)
        Me.Pego1.TabIndex = 28
        Me.Pego1.Text = "OpenCAnViewAsps"
        Me.Pego1.Visible = False
        '
        'PassesPerBundleCalcTxt
        '
        Me.PassesPerBundleCalcTxt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PassesPerBundleCalcTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PassesPerBundleCalcTxt.Location = New System.Drawing.Point(476, 325)
        Me.PassesPerBundleCalcTxt.Name = "TextBox1"
        Me.PassesPerBundleCalcTxt.ReadOnly = True
        Me.PassesPerBundleCalcTxt.Size = New System.Drawing.Size(58, 20)
        Me.PassesPerBundleCalcTxt.TabIndex = 9
        '
        'AllowPresDropCalcTxt
        '
        Me.AllowPresDropCalcTxt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AllowPresDropCalcTxt.Location = New System.Drawing.Point(230, 325)
        Me.AllowPresDropCalcTxt.Name = "txtMaxP2"
        Me.AllowPresDropCalcTxt.ReadOnly = True
        Me.AllowPresDropCalcTxt.Size = New System.Drawing.Size(69, 20)
        Me.AllowPresDropCalcTxt.TabIndex = 6
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TotalPDCalcUnitsLbl)
        Me.GroupBox5.Controls.Add(Me.NozzlePDCalcUnitsLbl)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.NozzlePDCalcTxt)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.TotalPDCalcTxt)
        Me.GroupBox5.Controls.Add(Me.TubesideHTCCalcUnitsLbl)
        Me.GroupBox5.Controls.Add(Me.RecommendationsTxt)
        Me.GroupBox5.Controls.Add(Me.RecommendLbl)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.PressureDropCalcTxt)
        Me.GroupBox5.Controls.Add(Me.TubesideHTCCalcTxt)
        Me.GroupBox5.Controls.Add(Me.PressureDropCalcUnitsLbl)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 351)
        Me.GroupBox5.Name = "GroupBox4"
        Me.GroupBox5.Size = New System.Drawing.Size(579, 196)
        Me.GroupBox5.TabIndex = 10
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Calculated values"
        '
        'TotalPDCalcUnitsLbl
        '
        Me.TotalPDCalcUnitsLbl.AutoSize = True
        Me.TotalPDCalcUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.TotalPDCalcUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TotalPDCalcUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalPDCalcUnitsLbl.ForeColor = System.Drawing.Color.Black
        Me.TotalPDCalcUnitsLbl.Location = New System.Drawing.Point(334, 78)
        Me.TotalPDCalcUnitsLbl.Name = "Label36"
        Me.TotalPDCalcUnitsLbl.Size = New System.Drawing.Size(29, 13)
        Me.TotalPDCalcUnitsLbl.TabIndex = 11
        Me.TotalPDCalcUnitsLbl.Tag = StringTable.GetString(-1645771265)
        Me.TotalPDCalcUnitsLbl.Text = "unlock"
        '
        'NozzlePDCalcUnitsLbl
        '
        Me.NozzlePDCalcUnitsLbl.AutoSize = True
        Me.NozzlePDCalcUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.NozzlePDCalcUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NozzlePDCalcUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NozzlePDCalcUnitsLbl.ForeColor = System.Drawing.Color.Black
        Me.NozzlePDCalcUnitsLbl.Location = New System.Drawing.Point(534, 49)
        Me.NozzlePDCalcUnitsLbl.Name = "Label27"
        Me.NozzlePDCalcUnitsLbl.Size = New System.Drawing.Size(29, 13)
        Me.NozzlePDCalcUnitsLbl.TabIndex = 8
        Me.NozzlePDCalcUnitsLbl.Tag = StringTable.GetString(-1645771265)
        Me.NozzlePDCalcUnitsLbl.Text = "unlock"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(352, 49)
        Me.Label18.Name = "Label25"
        Me.Label18.Size = New System.Drawing.Size(112, 13)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "Nozzle pressure drop:"
        '
        'NozzlePDCalcTxt
        '
        Me.NozzlePDCalcTxt.BackColor = System.Drawing.SystemColors.Control
        Me.NozzlePDCalcTxt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NozzlePDCalcTxt.Location = New System.Drawing.Point(473, 46)
        Me.NozzlePDCalcTxt.Name = "txtQ3"
        Me.NozzlePDCalcTxt.ReadOnly = True
        Me.NozzlePDCalcTxt.Size = New System.Drawing.Size(55, 20)
        Me.NozzlePDCalcTxt.TabIndex = 7
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(61, 78)
        Me.Label17.Name = "Label19"
        Me.Label17.Size = New System.Drawing.Size(151, 13)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Total pressure drop:"
        '
        'TotalPDCalcTxt
        '
        Me.TotalPDCalcTxt.BackColor = System.Drawing.SystemColors.Control
        Me.TotalPDCalcTxt.Location = New System.Drawing.Point(224, 75)
        Me.TotalPDCalcTxt.Name = "txtE3"
        Me.TotalPDCalcTxt.ReadOnly = True
        Me.TotalPDCalcTxt.Size = New System.Drawing.Size(104, 20)
        Me.TotalPDCalcTxt.TabIndex = 10
        '
        'TubesideHTCCalcUnitsLbl
        '
        Me.TubesideHTCCalcUnitsLbl.AutoSize = True
        Me.TubesideHTCCalcUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.TubesideHTCCalcUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TubesideHTCCalcUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TubesideHTCCalcUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.TubesideHTCCalcUnitsLbl.Location = New System.Drawing.Point(299, 21)
        Me.TubesideHTCCalcUnitsLbl.Name = "Label18"
        Me.TubesideHTCCalcUnitsLbl.Size = New System.Drawing.Size(66, 13)
        Me.TubesideHTCCalcUnitsLbl.TabIndex = 2
        Me.TubesideHTCCalcUnitsLbl.Tag = StringTable.GetString(-1645770024)
        Me.TubesideHTCCalcUnitsLbl.Text = "Multiplier E1: "
        '
        'RecommendationsTxt
        '
        Me.RecommendationsTxt.BackColor = System.Drawing.SystemColors.Window
        Me.RecommendationsTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecommendationsTxt.Location = New System.Drawing.Point(143, 112)
        Me.RecommendationsTxt.Multiline = True
        Me.RecommendationsTxt.Name = "Label17"
        Me.RecommendationsTxt.ReadOnly = True
        Me.RecommendationsTxt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.RecommendationsTxt.Size = New System.Drawing.Size(385, 78)
        Me.RecommendationsTxt.TabIndex = 13
        Me.RecommendationsTxt.Text = "Maximum line intensity (Emax) associated with the specie(s) in the filtered condi" & _
            "tions will display here when you select Use Filtered Lines while importing Libra" & _
            "ry."
        '
        'RecommendLbl
        '
        Me.RecommendLbl.AutoSize = True
        Me.RecommendLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecommendLbl.Location = New System.Drawing.Point(6, 112)
        Me.RecommendLbl.Name = "Label16"
        Me.RecommendLbl.Size = New System.Drawing.Size(131, 15)
        Me.RecommendLbl.TabIndex = 12
        Me.RecommendLbl.Text = "Recommendations"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(90, 49)
        Me.Label13.Name = "Label14"
        Me.Label13.Size = New System.Drawing.Size(122, 13)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Bundle pressure drop:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(84, 21)
        Me.Label7.Name = "Label13"
        Me.Label7.Size = New System.Drawing.Size(128, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Tubeside HTC:"
        '
        'PressureDropCalcTxt
        '
        Me.PressureDropCalcTxt.BackColor = System.Drawing.SystemColors.Control
        Me.PressureDropCalcTxt.Location = New System.Drawing.Point(224, 46)
        Me.PressureDropCalcTxt.Name = "CrossFlowPresDropInput"
        Me.PressureDropCalcTxt.ReadOnly = True
        Me.PressureDropCalcTxt.Size = New System.Drawing.Size(69, 20)
        Me.PressureDropCalcTxt.TabIndex = 4
        '
        'TubesideHTCCalcTxt
        '
        Me.TubesideHTCCalcTxt.BackColor = System.Drawing.SystemColors.Control
        Me.TubesideHTCCalcTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TubesideHTCCalcTxt.Location = New System.Drawing.Point(224, 18)
        Me.TubesideHTCCalcTxt.Name = "TubesideHTChiTRANInput"
        Me.TubesideHTCCalcTxt.ReadOnly = True
        Me.TubesideHTCCalcTxt.Size = New System.Drawing.Size(69, 20)
        Me.TubesideHTCCalcTxt.TabIndex = 1
        '
        'PressureDropCalcUnitsLbl
        '
        Me.PressureDropCalcUnitsLbl.AutoSize = True
        Me.PressureDropCalcUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.PressureDropCalcUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PressureDropCalcUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PressureDropCalcUnitsLbl.ForeColor = System.Drawing.Color.Black
        Me.PressureDropCalcUnitsLbl.Location = New System.Drawing.Point(299, 49)
        Me.PressureDropCalcUnitsLbl.Name = "Label15"
        Me.PressureDropCalcUnitsLbl.Size = New System.Drawing.Size(29, 13)
        Me.PressureDropCalcUnitsLbl.TabIndex = 5
        Me.PressureDropCalcUnitsLbl.Tag = StringTable.GetString(-1645771265)
        Me.PressureDropCalcUnitsLbl.Text = "unlock"
        '
        'AllowPresDropCalcUnitsLbl
        '
        Me.AllowPresDropCalcUnitsLbl.AutoSize = True
        Me.AllowPresDropCalcUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.AllowPresDropCalcUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AllowPresDropCalcUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllowPresDropCalcUnitsLbl.ForeColor = System.Drawing.Color.Black
        Me.AllowPresDropCalcUnitsLbl.Location = New System.Drawing.Point(305, 328)
        Me.AllowPresDropCalcUnitsLbl.Name = "lblMaxPercent"
        Me.AllowPresDropCalcUnitsLbl.Size = New System.Drawing.Size(29, 13)
        Me.AllowPresDropCalcUnitsLbl.TabIndex = 7
        Me.AllowPresDropCalcUnitsLbl.Tag = StringTable.GetString(-1645771265)
        Me.AllowPresDropCalcUnitsLbl.Text = "unlock"
        '
        'MaxDisplayedPresLbl
        '
        Me.MaxDisplayedPresLbl.Location = New System.Drawing.Point(4, 49)
        Me.MaxDisplayedPresLbl.Name = "lblMolecInfo1"
        Me.MaxDisplayedPresLbl.Size = New System.Drawing.Size(69, 48)
        Me.MaxDisplayedPresLbl.TabIndex = 2
        Me.MaxDisplayedPresLbl.Text = ""
        '
        'TubesidePresDropBundleLbl
        '
        Me.TubesidePresDropBundleLbl.Location = New System.Drawing.Point(96, 316)
        Me.TubesidePresDropBundleLbl.Name = "lblMolecInfo2"
        Me.TubesidePresDropBundleLbl.Size = New System.Drawing.Size(128, 29)
        Me.TubesidePresDropBundleLbl.TabIndex = 5
        Me.TubesidePresDropBundleLbl.Text = ""
        '
        'PassesPerBundleLbll
        '
        Me.PassesPerBundleLbll.AutoSize = True
        Me.PassesPerBundleLbll.Location = New System.Drawing.Point(373, 328)
        Me.PassesPerBundleLbll.Name = "lblMolecInfo3"
        Me.PassesPerBundleLbll.Size = New System.Drawing.Size(97, 13)
        Me.PassesPerBundleLbll.TabIndex = 8
        Me.PassesPerBundleLbll.Text = ""
        '
        'MaxDisplayedPresCombo
        '
        Me.MaxDisplayedPresCombo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.MaxDisplayedPresCombo.FormattingEnabled = True
        Me.MaxDisplayedPresCombo.Location = New System.Drawing.Point(6, 100)
        Me.MaxDisplayedPresCombo.Name = "ComboBoxs7"
        Me.MaxDisplayedPresCombo.Size = New System.Drawing.Size(68, 21)
        Me.MaxDisplayedPresCombo.TabIndex = 3
        '
        'IconCalc
        '
        Me.IconCalc.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.IconCalc.Location = New System.Drawing.Point(0, 0)
        Me.IconCalc.Name = "PictureBox21"
        Me.IconCalc.Size = New System.Drawing.Size(32, 32)
        Me.IconCalc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.IconCalc.TabIndex = 17
        Me.IconCalc.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(31, 3)
        Me.Label2.Name = "Label70"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Calculation"
        '
        'GraphInvisibleLbl
        '
        Me.GraphInvisibleLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GraphInvisibleLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GraphInvisibleLbl.Location = New System.Drawing.Point(81, 33)
        Me.GraphInvisibleLbl.Name = "Label71"
        Me.GraphInvisibleLbl.Size = New System.Drawing.Size(506, 276)
        Me.GraphInvisibleLbl.TabIndex = 27
        Me.GraphInvisibleLbl.Text = "The graph appears after the calculation has run."
        Me.GraphInvisibleLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GeometryTab
        '
        Me.GeometryTab.AutoScroll = True
        Me.GeometryTab.BackColor = System.Drawing.SystemColors.Window
        Me.GeometryTab.Controls.Add(Me.PrevGeometryBtn)
        Me.GeometryTab.Controls.Add(Me.NextGeometryBtn)
        Me.GeometryTab.Controls.Add(Me.GroupBox2)
        Me.GeometryTab.Controls.Add(Me.groupBox1)
        Me.GeometryTab.Controls.Add(Me.iconGeom)
        Me.GeometryTab.Controls.Add(Me.geometryLbl)
        Me.GeometryTab.ImageIndex = 4
        Me.GeometryTab.Location = New System.Drawing.Point(4, 22)
        Me.GeometryTab.Name = StringTable.GetString(-1645770432)
        Me.GeometryTab.Padding = New System.Windows.Forms.Padding(3)
        Me.GeometryTab.Size = New System.Drawing.Size(593, 571)
        Me.GeometryTab.TabIndex = 2
        Me.GeometryTab.Text = "Geometry"
        '
        'PrevGeometryBtn
        '
        Me.PrevGeometryBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrevGeometryBtn.BackColor = System.Drawing.SystemColors.Control
        Me.PrevGeometryBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.PrevGeometryBtn.Location = New System.Drawing.Point(477, 550)
        Me.PrevGeometryBtn.Name = "SelectedSpeciesMenu7"
        Me.PrevGeometryBtn.Size = New System.Drawing.Size(55, 20)
        Me.PrevGeometryBtn.TabIndex = 20
        Me.PrevGeometryBtn.Text = "< Previous"
        Me.PrevGeometryBtn.UseVisualStyleBackColor = False
        '
        'NextGeometryBtn
        '
        Me.NextGeometryBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NextGeometryBtn.BackColor = System.Drawing.SystemColors.Control
        Me.NextGeometryBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.NextGeometryBtn.Location = New System.Drawing.Point(537, 550)
        Me.NextGeometryBtn.Name = "cmdCalcAbsCoef"
        Me.NextGeometryBtn.Size = New System.Drawing.Size(55, 20)
        Me.NextGeometryBtn.TabIndex = 19
        Me.NextGeometryBtn.Text = "Next >"
        Me.NextGeometryBtn.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BundleTypeCombo)
        Me.GroupBox2.Controls.Add(Me.BundleTypeLbl)
        Me.GroupBox2.Controls.Add(Me.TotalTubesPerBundleTxt)
        Me.GroupBox2.Controls.Add(Me.NoTubePassesBundleLbl)
        Me.GroupBox2.Controls.Add(Me.WallThickLbl)
        Me.GroupBox2.Controls.Add(Me.TubeLengthUnitsLbl)
        Me.GroupBox2.Controls.Add(Me.WallThicknessTxt)
        Me.GroupBox2.Controls.Add(Me.TubeLengthTxt)
        Me.GroupBox2.Controls.Add(Me.TubeODUnitsLbl)
        Me.GroupBox2.Controls.Add(Me.TubeODLbl)
        Me.GroupBox2.Controls.Add(Me.TubesPerBundleLbl)
        Me.GroupBox2.Controls.Add(Me.NoTubePassPerBundleTxt)
        Me.GroupBox2.Controls.Add(Me.TubeODTxt)
        Me.GroupBox2.Controls.Add(Me.wallThicknessUnitsLbl)
        Me.GroupBox2.Controls.Add(Me.tubeLengthLbl)
        Me.GroupBox2.Location = New System.Drawing.Point(30, 284)
        Me.GroupBox2.Name = "GroupBox7"
        Me.GroupBox2.Size = New System.Drawing.Size(544, 157)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tube and bundle geometry"
        '
        'BundleTypeCombo
        '
        Me.BundleTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BundleTypeCombo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BundleTypeCombo.FormattingEnabled = True
        Me.BundleTypeCombo.Location = New System.Drawing.Point(31, 42)
        Me.BundleTypeCombo.Name = "TextBox_BundleType"
        Me.BundleTypeCombo.Size = New System.Drawing.Size(137, 21)
        Me.BundleTypeCombo.TabIndex = 1
        '
        'BundleTypeLbl
        '
        Me.BundleTypeLbl.AutoSize = True
        Me.BundleTypeLbl.Location = New System.Drawing.Point(28, 26)
        Me.BundleTypeLbl.Name = "Label78"
        Me.BundleTypeLbl.Size = New System.Drawing.Size(70, 13)
        Me.BundleTypeLbl.TabIndex = 0
        Me.BundleTypeLbl.Text = "Bundle type:"
        '
        'TotalTubesPerBundleTxt
        '
        Me.TotalTubesPerBundleTxt.Location = New System.Drawing.Point(369, 99)
        Me.TotalTubesPerBundleTxt.Name = "ComboBox_Normal_Total_Tubes_Bundle"
        Me.TotalTubesPerBundleTxt.Size = New System.Drawing.Size(79, 20)
        Me.TotalTubesPerBundleTxt.TabIndex = 14
        '
        'NoTubePassesBundleLbl
        '
        Me.NoTubePassesBundleLbl.Location = New System.Drawing.Point(199, 80)
        Me.NoTubePassesBundleLbl.Name = "Label76"
        Me.NoTubePassesBundleLbl.Size = New System.Drawing.Size(157, 16)
        Me.NoTubePassesBundleLbl.TabIndex = 11
        Me.NoTubePassesBundleLbl.Text = "Tube passes per bundle:"
        '
        'WallThickLbl
        '
        Me.WallThickLbl.AutoSize = True
        Me.WallThickLbl.Location = New System.Drawing.Point(365, 26)
        Me.WallThickLbl.Name = "Label79"
        Me.WallThickLbl.Size = New System.Drawing.Size(83, 13)
        Me.WallThickLbl.TabIndex = 5
        Me.WallThickLbl.Text = "Wall thickness:"
        '
        'TubeLengthUnitsLbl
        '
        Me.TubeLengthUnitsLbl.AutoSize = True
        Me.TubeLengthUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.TubeLengthUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TubeLengthUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TubeLengthUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.TubeLengthUnitsLbl.Location = New System.Drawing.Point(87, 102)
        Me.TubeLengthUnitsLbl.Name = "Label75"
        Me.TubeLengthUnitsLbl.Size = New System.Drawing.Size(16, 13)
        Me.TubeLengthUnitsLbl.TabIndex = 10
        Me.TubeLengthUnitsLbl.Tag = StringTable.GetString(-1645769043)
        Me.TubeLengthUnitsLbl.Text = "---"
        '
        'WallThicknessTxt
        '
        Me.WallThicknessTxt.Location = New System.Drawing.Point(368, 42)
        Me.WallThicknessTxt.Name = "MaterialsGaugeInput"
        Me.WallThicknessTxt.Size = New System.Drawing.Size(51, 20)
        Me.WallThicknessTxt.TabIndex = 6
        '
        'TubeLengthTxt
        '
        Me.TubeLengthTxt.Location = New System.Drawing.Point(31, 99)
        Me.TubeLengthTxt.Name = "MaterialsTubelengthInput"
        Me.TubeLengthTxt.Size = New System.Drawing.Size(50, 20)
        Me.TubeLengthTxt.TabIndex = 9
        '
        'TubeODUnitsLbl
        '
        Me.TubeODUnitsLbl.AutoSize = True
        Me.TubeODUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.TubeODUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TubeODUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TubeODUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.TubeODUnitsLbl.Location = New System.Drawing.Point(261, 45)
        Me.TubeODUnitsLbl.Name = "Label77"
        Me.TubeODUnitsLbl.Size = New System.Drawing.Size(25, 13)
        Me.TubeODUnitsLbl.TabIndex = 4
        Me.TubeODUnitsLbl.Tag = StringTable.GetString(-1645768938)
        Me.TubeODUnitsLbl.Text = "torr"
        '
        'TubeODLbl
        '
        Me.TubeODLbl.AutoSize = True
        Me.TubeODLbl.Location = New System.Drawing.Point(199, 26)
        Me.TubeODLbl.Name = "Label74"
        Me.TubeODLbl.Size = New System.Drawing.Size(54, 13)
        Me.TubeODLbl.TabIndex = 2
        Me.TubeODLbl.Text = "Tube outside diameter:"
        '
        'TubesPerBundleLbl
        '
        Me.TubesPerBundleLbl.Location = New System.Drawing.Point(366, 80)
        Me.TubesPerBundleLbl.Name = "Label72"
        Me.TubesPerBundleLbl.Size = New System.Drawing.Size(123, 16)
        Me.TubesPerBundleLbl.TabIndex = 13
        Me.TubesPerBundleLbl.Text = "Tubes per bundle:"
        '
        'NoTubePassPerBundleTxt
        '
        Me.NoTubePassPerBundleTxt.Location = New System.Drawing.Point(202, 99)
        Me.NoTubePassPerBundleTxt.Name = "NumberComboBox_TubePassBundle"
        Me.NoTubePassPerBundleTxt.Size = New System.Drawing.Size(79, 20)
        Me.NoTubePassPerBundleTxt.TabIndex = 12
        '
        'TubeODTxt
        '
        Me.TubeODTxt.Location = New System.Drawing.Point(202, 42)
        Me.TubeODTxt.Name = "MaterialsTubeodInput"
        Me.TubeODTxt.Size = New System.Drawing.Size(58, 20)
        Me.TubeODTxt.TabIndex = 3
        '
        'wallThicknessUnitsLbl
        '
        Me.wallThicknessUnitsLbl.AutoSize = True
        Me.wallThicknessUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.wallThicknessUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.wallThicknessUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wallThicknessUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.wallThicknessUnitsLbl.Location = New System.Drawing.Point(422, 45)
        Me.wallThicknessUnitsLbl.Name = "EventLabel1"
        Me.wallThicknessUnitsLbl.Size = New System.Drawing.Size(25, 13)
        Me.wallThicknessUnitsLbl.TabIndex = 7
        Me.wallThicknessUnitsLbl.Tag = StringTable.GetString(-1645768938)
        Me.wallThicknessUnitsLbl.Text = "torr"
        '
        'tubeLengthLbl
        '
        Me.tubeLengthLbl.AutoSize = True
        Me.tubeLengthLbl.Location = New System.Drawing.Point(27, 83)
        Me.tubeLengthLbl.Name = "Label2"
        Me.tubeLengthLbl.Size = New System.Drawing.Size(71, 13)
        Me.tubeLengthLbl.TabIndex = 8
        Me.tubeLengthLbl.Text = ""
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.caseDescLbl)
        Me.groupBox1.Controls.Add(Me.caseDescTxt)
        Me.groupBox1.Controls.Add(Me.jobNoTxt)
        Me.groupBox1.Controls.Add(Me.jobNoLbl)
        Me.groupBox1.Controls.Add(Me.itemNoTxt)
        Me.groupBox1.Controls.Add(Me.itemNoLbl)
        Me.groupBox1.Controls.Add(Me.RemarksTxt)
        Me.groupBox1.Controls.Add(Me.RemarksLbl)
        Me.groupBox1.Controls.Add(Me.materialLbl)
        Me.groupBox1.Controls.Add(Me.materialCombobox)
        Me.groupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox1.Location = New System.Drawing.Point(30, 49)
        Me.groupBox1.Name = "Group3"
        Me.groupBox1.Size = New System.Drawing.Size(544, 216)
        Me.groupBox1.TabIndex = 1
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = ""
        '
        'caseDescLbl
        '
        Me.caseDescLbl.AutoSize = True
        Me.caseDescLbl.Location = New System.Drawing.Point(31, 31)
        Me.caseDescLbl.Name = "LabelAB"
        Me.caseDescLbl.Size = New System.Drawing.Size(121, 13)
        Me.caseDescLbl.TabIndex = 18
        Me.caseDescLbl.Text = ""
        '
        'caseDescTxt
        '
        Me.caseDescTxt.Location = New System.Drawing.Point(158, 28)
        Me.caseDescTxt.Name = "TextBox_HitNum_CaseDes"
        Me.caseDescTxt.Size = New System.Drawing.Size(290, 20)
        Me.caseDescTxt.TabIndex = 19
        '
        'jobNoTxt
        '
        Me.jobNoTxt.Location = New System.Drawing.Point(158, 54)
        Me.jobNoTxt.Name = "TextBox_Job_Run_Num"
        Me.jobNoTxt.Size = New System.Drawing.Size(159, 20)
        Me.jobNoTxt.TabIndex = 17
        '
        'jobNoLbl
        '
        Me.jobNoLbl.AutoSize = True
        Me.jobNoLbl.Location = New System.Drawing.Point(57, 57)
        Me.jobNoLbl.Name = "LabelAC"
        Me.jobNoLbl.Size = New System.Drawing.Size(95, 13)
        Me.jobNoLbl.TabIndex = 16
        Me.jobNoLbl.Text = ""
        '
        'itemNoTxt
        '
        Me.itemNoTxt.Location = New System.Drawing.Point(158, 80)
        Me.itemNoTxt.Name = "TextBox_Item_Num"
        Me.itemNoTxt.Size = New System.Drawing.Size(159, 20)
        Me.itemNoTxt.TabIndex = 15
        '
        'itemNoLbl
        '
        Me.itemNoLbl.AutoSize = True
        Me.itemNoLbl.Location = New System.Drawing.Point(105, 83)
        Me.itemNoLbl.Name = "LabelAD"
        Me.itemNoLbl.Size = New System.Drawing.Size(47, 13)
        Me.itemNoLbl.TabIndex = 14
        Me.itemNoLbl.Text = ""
        '
        'RemarksTxt
        '
        Me.RemarksTxt.Location = New System.Drawing.Point(158, 109)
        Me.RemarksTxt.Multiline = True
        Me.RemarksTxt.Name = "TextBox_HitNum_RemarksSpec"
        Me.RemarksTxt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.RemarksTxt.Size = New System.Drawing.Size(288, 44)
        Me.RemarksTxt.TabIndex = 13
        '
        'RemarksLbl
        '
        Me.RemarksLbl.AutoSize = True
        Me.RemarksLbl.Location = New System.Drawing.Point(28, 109)
        Me.RemarksLbl.Name = "GetStatusLabel"
        Me.RemarksLbl.Size = New System.Drawing.Size(124, 13)
        Me.RemarksLbl.TabIndex = 12
        Me.RemarksLbl.Text = ""
        '
        'materialLbl
        '
        Me.materialLbl.Location = New System.Drawing.Point(31, 159)
        Me.materialLbl.Name = "LabelAA"
        Me.materialLbl.Size = New System.Drawing.Size(96, 31)
        Me.materialLbl.TabIndex = 10
        Me.materialLbl.Text = ""
        Me.materialLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'materialCombobox
        '
        Me.materialCombobox.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.materialCombobox.FormattingEnabled = True
        Me.materialCombobox.Location = New System.Drawing.Point(158, 169)
        Me.materialCombobox.Name = "TextBox_MaterialRequired"
        Me.materialCombobox.Size = New System.Drawing.Size(159, 21)
        Me.materialCombobox.TabIndex = 11
        '
        'iconGeom
        '
        Me.iconGeom.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.iconGeom.Location = New System.Drawing.Point(-2, 0)
        Me.iconGeom.Name = "PictureBox8"
        Me.iconGeom.Size = New System.Drawing.Size(32, 32)
        Me.iconGeom.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.iconGeom.TabIndex = 16
        Me.iconGeom.TabStop = False
        '
        'geometryLbl
        '
        Me.geometryLbl.AutoSize = True
        Me.geometryLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.geometryLbl.Location = New System.Drawing.Point(36, 3)
        Me.geometryLbl.Name = "Label68"
        Me.geometryLbl.Size = New System.Drawing.Size(247, 13)
        Me.geometryLbl.TabIndex = 0
        Me.geometryLbl.Text = "Geometry"
        '
        'processTab
        '
        Me.processTab.AutoScroll = True
        Me.processTab.BackColor = System.Drawing.SystemColors.Window
        Me.processTab.Controls.Add(Me.PrevProcessBtn)
        Me.processTab.Controls.Add(Me.NextProcessBtn)
        Me.processTab.Controls.Add(Me.label14)
        Me.processTab.Controls.Add(Me.tubesideFoulingPanel)
        Me.processTab.Controls.Add(Me.wallTempPanel1)
        Me.processTab.Controls.Add(Me.wallTempPanel2)
        Me.processTab.Controls.Add(Me.nozzlePresDropTubesideUnitsLbl)
        Me.processTab.Controls.Add(Me.allowedPresDropTubesideUnitsLbl)
        Me.processTab.Controls.Add(Me.outletTempUnitsLbl)
        Me.processTab.Controls.Add(Me.inletTempUnitsLbl)
        Me.processTab.Controls.Add(Me.nozzlePresDropLbl)
        Me.processTab.Controls.Add(Me.nozzlePresDropTubesideTxt)
        Me.processTab.Controls.Add(Me.allowedPresDropTubesideTxt)
        Me.processTab.Controls.Add(Me.outletTempTxt)
        Me.processTab.Controls.Add(Me.inletTempTxt)
        Me.processTab.Controls.Add(Me.wallTempGrp)
        Me.processTab.Controls.Add(Me.iconProcess)
        Me.processTab.Controls.Add(Me.processLbl)
        Me.processTab.Controls.Add(Me.tubesideFluidPanel)
        Me.processTab.ImageIndex = 5
        Me.processTab.Location = New System.Drawing.Point(4, 22)
        Me.processTab.Name = StringTable.GetString(-1645769332)
        Me.processTab.Padding = New System.Windows.Forms.Padding(3)
        Me.processTab.Size = New System.Drawing.Size(593, 571)
        Me.processTab.TabIndex = 3
        Me.processTab.Text = "Process"
        '
        'PrevProcessBtn
        '
        Me.PrevProcessBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrevProcessBtn.BackColor = System.Drawing.SystemColors.Control
        Me.PrevProcessBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.PrevProcessBtn.Location = New System.Drawing.Point(477, 550)
        Me.PrevProcessBtn.Name = "cmdExportSL"
        Me.PrevProcessBtn.Size = New System.Drawing.Size(55, 20)
        Me.PrevProcessBtn.TabIndex = 26
        Me.PrevProcessBtn.Text = "< Previous"
        Me.PrevProcessBtn.UseVisualStyleBackColor = False
        '
        'NextProcessBtn
        '
        Me.NextProcessBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NextProcessBtn.BackColor = System.Drawing.SystemColors.Control
        Me.NextProcessBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.NextProcessBtn.Location = New System.Drawing.Point(537, 550)
        Me.NextProcessBtn.Name = "cmdCalculateStrongLines"
        Me.NextProcessBtn.Size = New System.Drawing.Size(55, 20)
        Me.NextProcessBtn.TabIndex = 25
        Me.NextProcessBtn.Text = "Next >"
        Me.NextProcessBtn.UseVisualStyleBackColor = False
        '
        'label14
        '
        Me.label14.AutoSize = True
        Me.label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label14.Location = New System.Drawing.Point(9, 248)
        Me.label14.Name = "Label7"
        Me.label14.Size = New System.Drawing.Size(67, 13)
        Me.label14.TabIndex = 3
        Me.label14.Text = ""
        '
        'tubesideFoulingPanel
        '
        Me.tubesideFoulingPanel.Controls.Add(Me.foulingResistanceUnitsLbl)
        Me.tubesideFoulingPanel.Controls.Add(Me.label12)
        Me.tubesideFoulingPanel.Controls.Add(Me.label9)
        Me.tubesideFoulingPanel.Controls.Add(Me.label4)
        Me.tubesideFoulingPanel.Controls.Add(Me.foulingTypeTxt)
        Me.tubesideFoulingPanel.Controls.Add(Me.foulingResistanceTxt)
        Me.tubesideFoulingPanel.Controls.Add(Me.foulingTendencyCombobox)
        Me.tubesideFoulingPanel.Location = New System.Drawing.Point(12, 411)
        Me.tubesideFoulingPanel.Name = "GroupBox6"
        Me.tubesideFoulingPanel.Size = New System.Drawing.Size(327, 104)
        Me.tubesideFoulingPanel.TabIndex = 14
        Me.tubesideFoulingPanel.TabStop = False
        Me.tubesideFoulingPanel.Text = "Tubeside fouling"
        '
        'foulingResistanceUnitsLbl
        '
        Me.foulingResistanceUnitsLbl.AutoSize = True
        Me.foulingResistanceUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.foulingResistanceUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.foulingResistanceUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.foulingResistanceUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.foulingResistanceUnitsLbl.Location = New System.Drawing.Point(242, 52)
        Me.foulingResistanceUnitsLbl.Name = "LblAbsCoef"
        Me.foulingResistanceUnitsLbl.Size = New System.Drawing.Size(53, 13)
        Me.foulingResistanceUnitsLbl.TabIndex = 4
        Me.foulingResistanceUnitsLbl.Tag = StringTable.GetString(-1645768192)
        Me.foulingResistanceUnitsLbl.Text = "-Abs Coef"
        '
        'label12
        '
        Me.label12.AutoSize = True
        Me.label12.Location = New System.Drawing.Point(49, 78)
        Me.label12.Name = "Label65"
        Me.label12.Size = New System.Drawing.Size(71, 13)
        Me.label12.TabIndex = 5
        Me.label12.Text = "Fouling type:"
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Location = New System.Drawing.Point(20, 52)
        Me.label9.Name = "Label64"
        Me.label9.Size = New System.Drawing.Size(100, 13)
        Me.label9.TabIndex = 2
        Me.label9.Text = "Fouling resistance:"
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(25, 25)
        Me.label4.Name = "Label12"
        Me.label4.Size = New System.Drawing.Size(95, 13)
        Me.label4.TabIndex = 0
        Me.label4.Text = ""
        '
        'foulingTypeTxt
        '
        Me.foulingTypeTxt.Location = New System.Drawing.Point(140, 75)
        Me.foulingTypeTxt.Name = "TextBox_FoulingType"
        Me.foulingTypeTxt.Size = New System.Drawing.Size(96, 20)
        Me.foulingTypeTxt.TabIndex = 6
        '
        'foulingResistanceTxt
        '
        Me.foulingResistanceTxt.Location = New System.Drawing.Point(140, 49)
        Me.foulingResistanceTxt.Name = "FoulingResistanceTubeInput"
        Me.foulingResistanceTxt.Size = New System.Drawing.Size(96, 20)
        Me.foulingResistanceTxt.TabIndex = 3
        '
        'foulingTendencyCombobox
        '
        Me.foulingTendencyCombobox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.foulingTendencyCombobox.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.foulingTendencyCombobox.FormattingEnabled = True
        Me.foulingTendencyCombobox.Location = New System.Drawing.Point(140, 22)
        Me.foulingTendencyCombobox.Name = "TextBox_Fouling_Tendency"
        Me.foulingTendencyCombobox.Size = New System.Drawing.Size(96, 21)
        Me.foulingTendencyCombobox.TabIndex = 1
        '
        'wallTempPanel1
        '
        Me.wallTempPanel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.wallTempPanel1.Controls.Add(Me.tubesideHTCUnitsLbl)
        Me.wallTempPanel1.Controls.Add(Me.tubesideHTCTxt)
        Me.wallTempPanel1.Controls.Add(Me.tubesideHTCLbl)
        Me.wallTempPanel1.Enabled = False
        Me.wallTempPanel1.Location = New System.Drawing.Point(12, 135)
        Me.wallTempPanel1.Name = "PictureBox11"
        Me.wallTempPanel1.Size = New System.Drawing.Size(327, 84)
        Me.wallTempPanel1.TabIndex = 1
        Me.wallTempPanel1.TabStop = False
        Me.wallTempPanel1.Text = "Tubeside heat transfer"
        '
        'tubesideHTCUnitsLbl
        '
        Me.tubesideHTCUnitsLbl.AutoSize = True
        Me.tubesideHTCUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.tubesideHTCUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tubesideHTCUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tubesideHTCUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.tubesideHTCUnitsLbl.Location = New System.Drawing.Point(244, 44)
        Me.tubesideHTCUnitsLbl.Name = "Label28"
        Me.tubesideHTCUnitsLbl.Size = New System.Drawing.Size(66, 13)
        Me.tubesideHTCUnitsLbl.TabIndex = 2
        Me.tubesideHTCUnitsLbl.Tag = StringTable.GetString(-1645770024)
        Me.tubesideHTCUnitsLbl.Text = "Multiplier E1: "
        '
        'tubesideHTCTxt
        '
        Me.tubesideHTCTxt.Location = New System.Drawing.Point(161, 41)
        Me.tubesideHTCTxt.Name = "TubesideHTCInput"
        Me.tubesideHTCTxt.Size = New System.Drawing.Size(82, 20)
        Me.tubesideHTCTxt.TabIndex = 1
        '
        'tubesideHTCLbl
        '
        Me.tubesideHTCLbl.Location = New System.Drawing.Point(13, 34)
        Me.tubesideHTCLbl.Name = "lblUnits"
        Me.tubesideHTCLbl.Size = New System.Drawing.Size(131, 27)
        Me.tubesideHTCLbl.TabIndex = 0
        Me.tubesideHTCLbl.Text = "Tubeside HTC:"
        Me.tubesideHTCLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'wallTempPanel2
        '
        Me.wallTempPanel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.wallTempPanel2.Controls.Add(Me.label16)
        Me.wallTempPanel2.Controls.Add(Me.label19)
        Me.wallTempPanel2.Controls.Add(Me.label15)
        Me.wallTempPanel2.Controls.Add(Me.label3)
        Me.wallTempPanel2.Controls.Add(Me.shellsideFlowCombobox)
        Me.wallTempPanel2.Controls.Add(Me.outletTempShellUnitsLbl)
        Me.wallTempPanel2.Controls.Add(Me.shellsideHTCUnitsLbl)
        Me.wallTempPanel2.Controls.Add(Me.inletTempShellUnitsLbl)
        Me.wallTempPanel2.Controls.Add(Me.shellsideHTCLbl)
        Me.wallTempPanel2.Controls.Add(Me.outletTempShellTxt)
        Me.wallTempPanel2.Controls.Add(Me.shellsideHTCTxt)
        Me.wallTempPanel2.Controls.Add(Me.inletTempShellTxt)
        Me.wallTempPanel2.Enabled = False
        Me.wallTempPanel2.Location = New System.Drawing.Point(351, 49)
        Me.wallTempPanel2.Name = "Group20"
        Me.wallTempPanel2.Size = New System.Drawing.Size(231, 487)
        Me.wallTempPanel2.TabIndex = 2
        Me.wallTempPanel2.TabStop = False
        Me.wallTempPanel2.Text = ""
        '
        'label16
        '
        Me.label16.AutoSize = True
        Me.label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label16.Location = New System.Drawing.Point(6, 247)
        Me.label16.Name = "Label21"
        Me.label16.Size = New System.Drawing.Size(38, 13)
        Me.label16.TabIndex = 9
        Me.label16.Text = "Outlet:"
        '
        'label19
        '
        Me.label19.AutoSize = True
        Me.label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label19.Location = New System.Drawing.Point(6, 221)
        Me.label19.Name = "Label22"
        Me.label19.Size = New System.Drawing.Size(30, 13)
        Me.label19.TabIndex = 6
        Me.label19.Text = "Inlet:"
        '
        'label15
        '
        Me.label15.AutoSize = True
        Me.label15.Location = New System.Drawing.Point(21, 16)
        Me.label15.Name = "Label23"
        Me.label15.Size = New System.Drawing.Size(174, 26)
        Me.label15.TabIndex = 0
        Me.label15.Text = ""
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(21, 56)
        Me.label3.Name = "Label24"
        Me.label3.Size = New System.Drawing.Size(122, 13)
        Me.label3.TabIndex = 1
        Me.label3.Text = ""
        '
        'shellsideFlowCombobox
        '
        Me.shellsideFlowCombobox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.shellsideFlowCombobox.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.shellsideFlowCombobox.FormattingEnabled = True
        Me.shellsideFlowCombobox.Location = New System.Drawing.Point(24, 70)
        Me.shellsideFlowCombobox.Name = "TextBox_Shellside_FlowDirection"
        Me.shellsideFlowCombobox.Size = New System.Drawing.Size(156, 21)
        Me.shellsideFlowCombobox.TabIndex = 2
        '
        'outletTempShellUnitsLbl
        '
        Me.outletTempShellUnitsLbl.AutoSize = True
        Me.outletTempShellUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.outletTempShellUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.outletTempShellUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.outletTempShellUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.outletTempShellUnitsLbl.Location = New System.Drawing.Point(152, 247)
        Me.outletTempShellUnitsLbl.Name = "EventLabel26"
        Me.outletTempShellUnitsLbl.Size = New System.Drawing.Size(20, 13)
        Me.outletTempShellUnitsLbl.TabIndex = 11
        Me.outletTempShellUnitsLbl.Tag = StringTable.GetString(-1645768394)
        Me.outletTempShellUnitsLbl.Text = ""
        '
        'shellsideHTCUnitsLbl
        '
        Me.shellsideHTCUnitsLbl.AutoSize = True
        Me.shellsideHTCUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.shellsideHTCUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shellsideHTCUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.shellsideHTCUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.shellsideHTCUnitsLbl.Location = New System.Drawing.Point(114, 130)
        Me.shellsideHTCUnitsLbl.Name = "EventLabel27"
        Me.shellsideHTCUnitsLbl.Size = New System.Drawing.Size(66, 13)
        Me.shellsideHTCUnitsLbl.TabIndex = 5
        Me.shellsideHTCUnitsLbl.Tag = StringTable.GetString(-1645770024)
        Me.shellsideHTCUnitsLbl.Text = "Multiplier E1: "
        '
        'inletTempShellUnitsLbl
        '
        Me.inletTempShellUnitsLbl.AutoSize = True
        Me.inletTempShellUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.inletTempShellUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.inletTempShellUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inletTempShellUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.inletTempShellUnitsLbl.Location = New System.Drawing.Point(152, 221)
        Me.inletTempShellUnitsLbl.Name = "EventLabel28"
        Me.inletTempShellUnitsLbl.Size = New System.Drawing.Size(20, 13)
        Me.inletTempShellUnitsLbl.TabIndex = 8
        Me.inletTempShellUnitsLbl.Tag = StringTable.GetString(-1645768394)
        Me.inletTempShellUnitsLbl.Text = ""
        '
        'shellsideHTCLbl
        '
        Me.shellsideHTCLbl.AutoSize = True
        Me.shellsideHTCLbl.Location = New System.Drawing.Point(21, 98)
        Me.shellsideHTCLbl.Name = "lblStrongLineFreqStart"
        Me.shellsideHTCLbl.Size = New System.Drawing.Size(125, 26)
        Me.shellsideHTCLbl.TabIndex = 3
        Me.shellsideHTCLbl.Text = "Shellside HTC:"
        '
        'outletTempShellTxt
        '
        Me.outletTempShellTxt.Location = New System.Drawing.Point(62, 244)
        Me.outletTempShellTxt.Name = "OutletTempShellsideInput"
        Me.outletTempShellTxt.Size = New System.Drawing.Size(84, 20)
        Me.outletTempShellTxt.TabIndex = 10
        '
        'shellsideHTCTxt
        '
        Me.shellsideHTCTxt.Location = New System.Drawing.Point(24, 127)
        Me.shellsideHTCTxt.Name = "ShellsideHTCInput"
        Me.shellsideHTCTxt.Size = New System.Drawing.Size(84, 20)
        Me.shellsideHTCTxt.TabIndex = 4
        '
        'inletTempShellTxt
        '
        Me.inletTempShellTxt.Location = New System.Drawing.Point(62, 218)
        Me.inletTempShellTxt.Name = "InletTempShellsideInput"
        Me.inletTempShellTxt.Size = New System.Drawing.Size(84, 20)
        Me.inletTempShellTxt.TabIndex = 7
        '
        'nozzlePresDropTubesideUnitsLbl
        '
        Me.nozzlePresDropTubesideUnitsLbl.AutoSize = True
        Me.nozzlePresDropTubesideUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.nozzlePresDropTubesideUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nozzlePresDropTubesideUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nozzlePresDropTubesideUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.nozzlePresDropTubesideUnitsLbl.Location = New System.Drawing.Point(254, 375)
        Me.nozzlePresDropTubesideUnitsLbl.Name = "EventLabel33"
        Me.nozzlePresDropTubesideUnitsLbl.Size = New System.Drawing.Size(29, 13)
        Me.nozzlePresDropTubesideUnitsLbl.TabIndex = 13
        Me.nozzlePresDropTubesideUnitsLbl.Tag = StringTable.GetString(-1645771265)
        Me.nozzlePresDropTubesideUnitsLbl.Text = "unlock"
        '
        'allowedPresDropTubesideUnitsLbl
        '
        Me.allowedPresDropTubesideUnitsLbl.AutoSize = True
        Me.allowedPresDropTubesideUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.allowedPresDropTubesideUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.allowedPresDropTubesideUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allowedPresDropTubesideUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.allowedPresDropTubesideUnitsLbl.Location = New System.Drawing.Point(254, 346)
        Me.allowedPresDropTubesideUnitsLbl.Name = "EventLabel34"
        Me.allowedPresDropTubesideUnitsLbl.Size = New System.Drawing.Size(29, 13)
        Me.allowedPresDropTubesideUnitsLbl.TabIndex = 10
        Me.allowedPresDropTubesideUnitsLbl.Tag = StringTable.GetString(-1645771265)
        Me.allowedPresDropTubesideUnitsLbl.Text = "unlock"
        '
        'outletTempUnitsLbl
        '
        Me.outletTempUnitsLbl.AutoSize = True
        Me.outletTempUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.outletTempUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.outletTempUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.outletTempUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.outletTempUnitsLbl.Location = New System.Drawing.Point(138, 298)
        Me.outletTempUnitsLbl.Name = "EventLabel35"
        Me.outletTempUnitsLbl.Size = New System.Drawing.Size(20, 13)
        Me.outletTempUnitsLbl.TabIndex = 7
        Me.outletTempUnitsLbl.Tag = StringTable.GetString(-1645768394)
        Me.outletTempUnitsLbl.Text = ""
        '
        'inletTempUnitsLbl
        '
        Me.inletTempUnitsLbl.AutoSize = True
        Me.inletTempUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.inletTempUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.inletTempUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inletTempUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.inletTempUnitsLbl.Location = New System.Drawing.Point(138, 270)
        Me.inletTempUnitsLbl.Name = "EventLabel36"
        Me.inletTempUnitsLbl.Size = New System.Drawing.Size(20, 13)
        Me.inletTempUnitsLbl.TabIndex = 6
        Me.inletTempUnitsLbl.Tag = StringTable.GetString(-1645768394)
        Me.inletTempUnitsLbl.Text = ""
        '
        'nozzlePresDropLbl
        '
        Me.nozzlePresDropLbl.AutoSize = True
        Me.nozzlePresDropLbl.Location = New System.Drawing.Point(13, 375)
        Me.nozzlePresDropLbl.Name = "Label37"
        Me.nozzlePresDropLbl.Size = New System.Drawing.Size(109, 13)
        Me.nozzlePresDropLbl.TabIndex = 11
        Me.nozzlePresDropLbl.Text = ""
        '
        'nozzlePresDropTubesideTxt
        '
        Me.nozzlePresDropTubesideTxt.Location = New System.Drawing.Point(164, 372)
        Me.nozzlePresDropTubesideTxt.Name = "NozzlePresDropInput"
        Me.nozzlePresDropTubesideTxt.Size = New System.Drawing.Size(84, 20)
        Me.nozzlePresDropTubesideTxt.TabIndex = 12
        '
        'allowedPresDropTubesideTxt
        '
        Me.allowedPresDropTubesideTxt.Location = New System.Drawing.Point(164, 343)
        Me.allowedPresDropTubesideTxt.Name = "TubesidePresDropInput"
        Me.allowedPresDropTubesideTxt.Size = New System.Drawing.Size(84, 20)
        Me.allowedPresDropTubesideTxt.TabIndex = 9
        '
        'outletTempTxt
        '
        Me.outletTempTxt.Location = New System.Drawing.Point(75, 293)
        Me.outletTempTxt.Name = "OutletTempTubesideInput"
        Me.outletTempTxt.Size = New System.Drawing.Size(57, 20)
        Me.outletTempTxt.TabIndex = 5
        '
        'inletTempTxt
        '
        Me.inletTempTxt.Location = New System.Drawing.Point(75, 267)
        Me.inletTempTxt.Name = "MaterialsFoulingfactorInput"
        Me.inletTempTxt.Size = New System.Drawing.Size(57, 20)
        Me.inletTempTxt.TabIndex = 4
        '
        'wallTempGrp
        '
        Me.wallTempGrp.Controls.Add(Me.outletWallTempUnitsLbl)
        Me.wallTempGrp.Controls.Add(Me.inletWallTempUnitsLbl)
        Me.wallTempGrp.Controls.Add(Me.outletWallTempTxt)
        Me.wallTempGrp.Controls.Add(Me.inletWallTempTxt)
        Me.wallTempGrp.Controls.Add(Me.wallTempUserSetOpt)
        Me.wallTempGrp.Controls.Add(Me.wallTempProgSetOpt)
        Me.wallTempGrp.Location = New System.Drawing.Point(165, 225)
        Me.wallTempGrp.Name = "Group42"
        Me.wallTempGrp.Size = New System.Drawing.Size(174, 100)
        Me.wallTempGrp.TabIndex = 8
        Me.wallTempGrp.TabStop = False
        Me.wallTempGrp.Text = ""
        '
        'outletWallTempUnitsLbl
        '
        Me.outletWallTempUnitsLbl.AutoSize = True
        Me.outletWallTempUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.outletWallTempUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.outletWallTempUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.outletWallTempUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.outletWallTempUnitsLbl.Location = New System.Drawing.Point(100, 71)
        Me.outletWallTempUnitsLbl.Name = "EventLabel43"
        Me.outletWallTempUnitsLbl.Size = New System.Drawing.Size(20, 13)
        Me.outletWallTempUnitsLbl.TabIndex = 5
        Me.outletWallTempUnitsLbl.Tag = StringTable.GetString(-1645768394)
        Me.outletWallTempUnitsLbl.Text = ""
        '
        'inletWallTempUnitsLbl
        '
        Me.inletWallTempUnitsLbl.AutoSize = True
        Me.inletWallTempUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.inletWallTempUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.inletWallTempUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inletWallTempUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.inletWallTempUnitsLbl.Location = New System.Drawing.Point(100, 45)
        Me.inletWallTempUnitsLbl.Name = "EventLabel44"
        Me.inletWallTempUnitsLbl.Size = New System.Drawing.Size(20, 13)
        Me.inletWallTempUnitsLbl.TabIndex = 3
        Me.inletWallTempUnitsLbl.Tag = StringTable.GetString(-1645768394)
        Me.inletWallTempUnitsLbl.Text = ""
        '
        'outletWallTempTxt
        '
        Me.outletWallTempTxt.Location = New System.Drawing.Point(24, 68)
        Me.outletWallTempTxt.Name = "OutletTempWallInput"
        Me.outletWallTempTxt.Size = New System.Drawing.Size(70, 20)
        Me.outletWallTempTxt.TabIndex = 4
        '
        'inletWallTempTxt
        '
        Me.inletWallTempTxt.Location = New System.Drawing.Point(24, 42)
        Me.inletWallTempTxt.Name = "InletWallTempInput"
        Me.inletWallTempTxt.Size = New System.Drawing.Size(70, 20)
        Me.inletWallTempTxt.TabIndex = 2
        '
        'wallTempUserSetOpt
        '
        Me.wallTempUserSetOpt.AutoSize = True
        Me.wallTempUserSetOpt.Checked = True
        Me.wallTempUserSetOpt.Location = New System.Drawing.Point(101, 19)
        Me.wallTempUserSetOpt.Name = "RadioButtondef"
        Me.wallTempUserSetOpt.Size = New System.Drawing.Size(66, 17)
        Me.wallTempUserSetOpt.TabIndex = 1
        Me.wallTempUserSetOpt.TabStop = True
        Me.wallTempUserSetOpt.Text = "User-set"
        Me.wallTempUserSetOpt.UseVisualStyleBackColor = True
        '
        'wallTempProgSetOpt
        '
        Me.wallTempProgSetOpt.AutoSize = True
        Me.wallTempProgSetOpt.Location = New System.Drawing.Point(11, 19)
        Me.wallTempProgSetOpt.Name = "RadioButton15"
        Me.wallTempProgSetOpt.Size = New System.Drawing.Size(83, 17)
        Me.wallTempProgSetOpt.TabIndex = 0
        Me.wallTempProgSetOpt.Text = "Program-set"
        Me.wallTempProgSetOpt.UseVisualStyleBackColor = True
        '
        'iconProcess
        '
        Me.iconProcess.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.iconProcess.Location = New System.Drawing.Point(3, 3)
        Me.iconProcess.Name = "PictureBox9"
        Me.iconProcess.Size = New System.Drawing.Size(32, 32)
        Me.iconProcess.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.iconProcess.TabIndex = 24
        Me.iconProcess.TabStop = False
        '
        'processLbl
        '
        Me.processLbl.AutoSize = True
        Me.processLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.processLbl.Location = New System.Drawing.Point(41, 3)
        Me.processLbl.Name = "Label73"
        Me.processLbl.Size = New System.Drawing.Size(102, 13)
        Me.processLbl.TabIndex = 0
        Me.processLbl.Text = "Process"
        '
        'tubesideFluidPanel
        '
        Me.tubesideFluidPanel.Controls.Add(Me.totalFlowRateUnitsLbl)
        Me.tubesideFluidPanel.Controls.Add(Me.totalFlowRateTxt)
        Me.tubesideFluidPanel.Controls.Add(Me.totalFlowRateLbl)
        Me.tubesideFluidPanel.Controls.Add(Me.fluidNameTxt)
        Me.tubesideFluidPanel.Controls.Add(Me.fluidNameLbl)
        Me.tubesideFluidPanel.Controls.Add(Me.allowedTubesidePresLbl)
        Me.tubesideFluidPanel.Controls.Add(Me.inletTempLbl)
        Me.tubesideFluidPanel.Controls.Add(Me.outletTempLbl)
        Me.tubesideFluidPanel.Location = New System.Drawing.Point(6, 49)
        Me.tubesideFluidPanel.Name = "GroupBox2"
        Me.tubesideFluidPanel.Size = New System.Drawing.Size(339, 487)
        Me.tubesideFluidPanel.TabIndex = 0
        Me.tubesideFluidPanel.TabStop = False
        Me.tubesideFluidPanel.Text = "Tubeside fluid"
        '
        'totalFlowRateUnitsLbl
        '
        Me.totalFlowRateUnitsLbl.AutoSize = True
        Me.totalFlowRateUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.totalFlowRateUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.totalFlowRateUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalFlowRateUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.totalFlowRateUnitsLbl.Location = New System.Drawing.Point(245, 52)
        Me.totalFlowRateUnitsLbl.Name = "lblStrongLineMinPercent"
        Me.totalFlowRateUnitsLbl.Size = New System.Drawing.Size(47, 13)
        Me.totalFlowRateUnitsLbl.TabIndex = 5
        Me.totalFlowRateUnitsLbl.Tag = StringTable.GetString(-1645767541)
        Me.totalFlowRateUnitsLbl.Text = "lock/edit"
        '
        'totalFlowRateTxt
        '
        Me.totalFlowRateTxt.Location = New System.Drawing.Point(157, 49)
        Me.totalFlowRateTxt.Name = "VolumeMassInput"
        Me.totalFlowRateTxt.Size = New System.Drawing.Size(87, 20)
        Me.totalFlowRateTxt.TabIndex = 4
        '
        'totalFlowRateLbl
        '
        Me.totalFlowRateLbl.AutoSize = True
        Me.totalFlowRateLbl.Location = New System.Drawing.Point(19, 51)
        Me.totalFlowRateLbl.Name = "Label1"
        Me.totalFlowRateLbl.Size = New System.Drawing.Size(115, 13)
        Me.totalFlowRateLbl.TabIndex = 3
        Me.totalFlowRateLbl.Text = "Total flow rate:"
        Me.totalFlowRateLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'fluidNameTxt
        '
        Me.fluidNameTxt.Location = New System.Drawing.Point(157, 19)
        Me.fluidNameTxt.Name = "TextBox_HitNum_FluidName"
        Me.fluidNameTxt.Size = New System.Drawing.Size(135, 20)
        Me.fluidNameTxt.TabIndex = 2
        '
        'fluidNameLbl
        '
        Me.fluidNameLbl.AutoSize = True
        Me.fluidNameLbl.Location = New System.Drawing.Point(71, 22)
        Me.fluidNameLbl.Name = "lblEnergy1"
        Me.fluidNameLbl.Size = New System.Drawing.Size(63, 13)
        Me.fluidNameLbl.TabIndex = 1
        Me.fluidNameLbl.Text = "Fluid name:"
        '
        'allowedTubesidePresLbl
        '
        Me.allowedTubesidePresLbl.Location = New System.Drawing.Point(9, 294)
        Me.allowedTubesidePresLbl.Name = "lblEnergy2"
        Me.allowedTubesidePresLbl.Size = New System.Drawing.Size(128, 32)
        Me.allowedTubesidePresLbl.TabIndex = 0
        Me.allowedTubesidePresLbl.Text = "Allowable tubeside pressure drop:"
        '
        'inletTempLbl
        '
        Me.inletTempLbl.AutoSize = True
        Me.inletTempLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inletTempLbl.Location = New System.Drawing.Point(7, 221)
        Me.inletTempLbl.Name = "lblFreq1"
        Me.inletTempLbl.Size = New System.Drawing.Size(30, 13)
        Me.inletTempLbl.TabIndex = 6
        Me.inletTempLbl.Text = "Inlet:"
        '
        'outletTempLbl
        '
        Me.outletTempLbl.AutoSize = True
        Me.outletTempLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.outletTempLbl.Location = New System.Drawing.Point(7, 247)
        Me.outletTempLbl.Name = "lblstrongLineFreqEnd"
        Me.outletTempLbl.Size = New System.Drawing.Size(38, 13)
        Me.outletTempLbl.TabIndex = 7
        Me.outletTempLbl.Text = "Outlet:"
        '
        'propertiesTab
        '
        Me.propertiesTab.AutoScroll = True
        Me.propertiesTab.BackColor = System.Drawing.SystemColors.Window
        Me.propertiesTab.Controls.Add(Me.PrevPropertiesBtn)
        Me.propertiesTab.Controls.Add(Me.NextPropertiesBtn)
        Me.propertiesTab.Controls.Add(Me.groupBox4)
        Me.propertiesTab.Controls.Add(Me.groupBox3)
        Me.propertiesTab.Controls.Add(Me.wallViscosityGrp)
        Me.propertiesTab.Controls.Add(Me.fluidViscLbl)
        Me.propertiesTab.Controls.Add(Me.specHeatLbl)
        Me.propertiesTab.Controls.Add(Me.conductivityLbl)
        Me.propertiesTab.Controls.Add(Me.densityLbl)
        Me.propertiesTab.Controls.Add(Me.iconProperties)
        Me.propertiesTab.Controls.Add(Me.label5)
        Me.propertiesTab.ImageIndex = 6
        Me.propertiesTab.Location = New System.Drawing.Point(4, 22)
        Me.propertiesTab.Name = StringTable.GetString(-1645767291)
        Me.propertiesTab.Padding = New System.Windows.Forms.Padding(3)
        Me.propertiesTab.Size = New System.Drawing.Size(593, 571)
        Me.propertiesTab.TabIndex = 4
        Me.propertiesTab.Text = "Fluid properties"
        '
        'PrevPropertiesBtn
        '
        Me.PrevPropertiesBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrevPropertiesBtn.BackColor = System.Drawing.SystemColors.Control
        Me.PrevPropertiesBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.PrevPropertiesBtn.Location = New System.Drawing.Point(477, 550)
        Me.PrevPropertiesBtn.Name = "AllSpAbsCoefReview"
        Me.PrevPropertiesBtn.Size = New System.Drawing.Size(55, 20)
        Me.PrevPropertiesBtn.TabIndex = 20
        Me.PrevPropertiesBtn.Text = "< Previous"
        Me.PrevPropertiesBtn.UseVisualStyleBackColor = False
        '
        'NextPropertiesBtn
        '
        Me.NextPropertiesBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NextPropertiesBtn.BackColor = System.Drawing.SystemColors.Control
        Me.NextPropertiesBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.NextPropertiesBtn.Location = New System.Drawing.Point(537, 550)
        Me.NextPropertiesBtn.Name = "CmdCalcAllSpAbsCoef"
        Me.NextPropertiesBtn.Size = New System.Drawing.Size(55, 20)
        Me.NextPropertiesBtn.TabIndex = 19
        Me.NextPropertiesBtn.Text = "Next >"
        Me.NextPropertiesBtn.UseVisualStyleBackColor = False
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.tubesideOutletFluidViscUnitsLbl)
        Me.groupBox4.Controls.Add(Me.tubesideOutletDensityTxt)
        Me.groupBox4.Controls.Add(Me.tubesideOutletSpecHeatUnitsLbl)
        Me.groupBox4.Controls.Add(Me.tubesideOutletConductTxt)
        Me.groupBox4.Controls.Add(Me.tubesideOutletConductUnitsLbl)
        Me.groupBox4.Controls.Add(Me.tubesideOutletSpecHeatTxt)
        Me.groupBox4.Controls.Add(Me.tubesideOutletDensityUnitsLbl)
        Me.groupBox4.Controls.Add(Me.tubesideOutletFluidViscTxt)
        Me.groupBox4.Location = New System.Drawing.Point(340, 63)
        Me.groupBox4.Name = "GroupBoxA"
        Me.groupBox4.Size = New System.Drawing.Size(230, 186)
        Me.groupBox4.TabIndex = 5
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = ""
        '
        'tubesideOutletFluidViscUnitsLbl
        '
        Me.tubesideOutletFluidViscUnitsLbl.AutoSize = True
        Me.tubesideOutletFluidViscUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.tubesideOutletFluidViscUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tubesideOutletFluidViscUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tubesideOutletFluidViscUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.tubesideOutletFluidViscUnitsLbl.Location = New System.Drawing.Point(107, 134)
        Me.tubesideOutletFluidViscUnitsLbl.Name = "LabelB"
        Me.tubesideOutletFluidViscUnitsLbl.Size = New System.Drawing.Size(37, 13)
        Me.tubesideOutletFluidViscUnitsLbl.TabIndex = 7
        Me.tubesideOutletFluidViscUnitsLbl.Tag = StringTable.GetString(-1645766106)
        Me.tubesideOutletFluidViscUnitsLbl.Text = "View>"
        '
        'tubesideOutletDensityTxt
        '
        Me.tubesideOutletDensityTxt.Location = New System.Drawing.Point(29, 39)
        Me.tubesideOutletDensityTxt.Name = "DensityOutletInput"
        Me.tubesideOutletDensityTxt.Size = New System.Drawing.Size(72, 20)
        Me.tubesideOutletDensityTxt.TabIndex = 0
        '
        'tubesideOutletSpecHeatUnitsLbl
        '
        Me.tubesideOutletSpecHeatUnitsLbl.AutoSize = True
        Me.tubesideOutletSpecHeatUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.tubesideOutletSpecHeatUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tubesideOutletSpecHeatUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tubesideOutletSpecHeatUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.tubesideOutletSpecHeatUnitsLbl.Location = New System.Drawing.Point(107, 106)
        Me.tubesideOutletSpecHeatUnitsLbl.Name = "LabelC"
        Me.tubesideOutletSpecHeatUnitsLbl.Size = New System.Drawing.Size(65, 13)
        Me.tubesideOutletSpecHeatUnitsLbl.TabIndex = 5
        Me.tubesideOutletSpecHeatUnitsLbl.Tag = StringTable.GetString(-1645766015)
        Me.tubesideOutletSpecHeatUnitsLbl.Text = "Reset (Open)"
        '
        'tubesideOutletConductTxt
        '
        Me.tubesideOutletConductTxt.Location = New System.Drawing.Point(29, 71)
        Me.tubesideOutletConductTxt.Name = "ConductivityOutletInput"
        Me.tubesideOutletConductTxt.Size = New System.Drawing.Size(72, 20)
        Me.tubesideOutletConductTxt.TabIndex = 2
        '
        'tubesideOutletConductUnitsLbl
        '
        Me.tubesideOutletConductUnitsLbl.AutoSize = True
        Me.tubesideOutletConductUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.tubesideOutletConductUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tubesideOutletConductUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tubesideOutletConductUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.tubesideOutletConductUnitsLbl.Location = New System.Drawing.Point(107, 74)
        Me.tubesideOutletConductUnitsLbl.Name = "LabelD"
        Me.tubesideOutletConductUnitsLbl.Size = New System.Drawing.Size(59, 13)
        Me.tubesideOutletConductUnitsLbl.TabIndex = 3
        Me.tubesideOutletConductUnitsLbl.Tag = StringTable.GetString(-1645765916)
        Me.tubesideOutletConductUnitsLbl.Text = "Create-New"
        '
        'tubesideOutletSpecHeatTxt
        '
        Me.tubesideOutletSpecHeatTxt.Location = New System.Drawing.Point(29, 103)
        Me.tubesideOutletSpecHeatTxt.Name = "SpecificHeatOutletInput"
        Me.tubesideOutletSpecHeatTxt.Size = New System.Drawing.Size(72, 20)
        Me.tubesideOutletSpecHeatTxt.TabIndex = 4
        '
        'tubesideOutletDensityUnitsLbl
        '
        Me.tubesideOutletDensityUnitsLbl.AutoSize = True
        Me.tubesideOutletDensityUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.tubesideOutletDensityUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tubesideOutletDensityUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tubesideOutletDensityUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.tubesideOutletDensityUnitsLbl.Location = New System.Drawing.Point(107, 42)
        Me.tubesideOutletDensityUnitsLbl.Name = "LabelE"
        Me.tubesideOutletDensityUnitsLbl.Size = New System.Drawing.Size(43, 13)
        Me.tubesideOutletDensityUnitsLbl.TabIndex = 1
        Me.tubesideOutletDensityUnitsLbl.Tag = StringTable.GetString(-1645765819)
        Me.tubesideOutletDensityUnitsLbl.Text = "Lock/edit"
        '
        'tubesideOutletFluidViscTxt
        '
        Me.tubesideOutletFluidViscTxt.Location = New System.Drawing.Point(29, 131)
        Me.tubesideOutletFluidViscTxt.Name = "FluidViscosityOutletInput"
        Me.tubesideOutletFluidViscTxt.Size = New System.Drawing.Size(72, 20)
        Me.tubesideOutletFluidViscTxt.TabIndex = 6
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.tubesideInletFluidViscUnitsLbl)
        Me.groupBox3.Controls.Add(Me.tubesideInletDensityTxt)
        Me.groupBox3.Controls.Add(Me.tubesideInletSpecHeatUnitsLbl)
        Me.groupBox3.Controls.Add(Me.tubesideInletConductTxt)
        Me.groupBox3.Controls.Add(Me.tubesideInletConductUnitsLbl)
        Me.groupBox3.Controls.Add(Me.tubesideInletSpecHeatTxt)
        Me.groupBox3.Controls.Add(Me.tubesideInletDensityUnitsLbl)
        Me.groupBox3.Controls.Add(Me.tubesideInletFluidViscTxt)
        Me.groupBox3.Location = New System.Drawing.Point(114, 63)
        Me.groupBox3.Name = "CustomConvAx"
        Me.groupBox3.Size = New System.Drawing.Size(220, 186)
        Me.groupBox3.TabIndex = 1
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Inlet"
        '
        'tubesideInletFluidViscUnitsLbl
        '
        Me.tubesideInletFluidViscUnitsLbl.AutoSize = True
        Me.tubesideInletFluidViscUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.tubesideInletFluidViscUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tubesideInletFluidViscUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tubesideInletFluidViscUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.tubesideInletFluidViscUnitsLbl.Location = New System.Drawing.Point(110, 134)
        Me.tubesideInletFluidViscUnitsLbl.Name = "ViewCustomConvFuncbutn"
        Me.tubesideInletFluidViscUnitsLbl.Size = New System.Drawing.Size(37, 13)
        Me.tubesideInletFluidViscUnitsLbl.TabIndex = 7
        Me.tubesideInletFluidViscUnitsLbl.Tag = StringTable.GetString(-1645766106)
        Me.tubesideInletFluidViscUnitsLbl.Text = "View>"
        '
        'tubesideInletDensityTxt
        '
        Me.tubesideInletDensityTxt.Location = New System.Drawing.Point(32, 39)
        Me.tubesideInletDensityTxt.Name = "DensityInletInput"
        Me.tubesideInletDensityTxt.Size = New System.Drawing.Size(72, 20)
        Me.tubesideInletDensityTxt.TabIndex = 0
        '
        'tubesideInletSpecHeatUnitsLbl
        '
        Me.tubesideInletSpecHeatUnitsLbl.AutoSize = True
        Me.tubesideInletSpecHeatUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.tubesideInletSpecHeatUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tubesideInletSpecHeatUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tubesideInletSpecHeatUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.tubesideInletSpecHeatUnitsLbl.Location = New System.Drawing.Point(110, 106)
        Me.tubesideInletSpecHeatUnitsLbl.Name = "ImportCustomConvFuncbutn"
        Me.tubesideInletSpecHeatUnitsLbl.Size = New System.Drawing.Size(65, 13)
        Me.tubesideInletSpecHeatUnitsLbl.TabIndex = 5
        Me.tubesideInletSpecHeatUnitsLbl.Tag = StringTable.GetString(-1645766015)
        Me.tubesideInletSpecHeatUnitsLbl.Text = "Reset (Open)"
        '
        'tubesideInletConductTxt
        '
        Me.tubesideInletConductTxt.Location = New System.Drawing.Point(32, 71)
        Me.tubesideInletConductTxt.Name = "ConductivityInletInput"
        Me.tubesideInletConductTxt.Size = New System.Drawing.Size(72, 20)
        Me.tubesideInletConductTxt.TabIndex = 2
        '
        'tubesideInletConductUnitsLbl
        '
        Me.tubesideInletConductUnitsLbl.AutoSize = True
        Me.tubesideInletConductUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.tubesideInletConductUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tubesideInletConductUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tubesideInletConductUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.tubesideInletConductUnitsLbl.Location = New System.Drawing.Point(110, 74)
        Me.tubesideInletConductUnitsLbl.Name = "cmdCreateCustomSlit"
        Me.tubesideInletConductUnitsLbl.Size = New System.Drawing.Size(59, 13)
        Me.tubesideInletConductUnitsLbl.TabIndex = 3
        Me.tubesideInletConductUnitsLbl.Tag = StringTable.GetString(-1645765916)
        Me.tubesideInletConductUnitsLbl.Text = "Create-New"
        '
        'tubesideInletSpecHeatTxt
        '
        Me.tubesideInletSpecHeatTxt.Location = New System.Drawing.Point(32, 103)
        Me.tubesideInletSpecHeatTxt.Name = "SpecificHeatInletInput"
        Me.tubesideInletSpecHeatTxt.Size = New System.Drawing.Size(72, 20)
        Me.tubesideInletSpecHeatTxt.TabIndex = 4
        '
        'tubesideInletDensityUnitsLbl
        '
        Me.tubesideInletDensityUnitsLbl.AutoSize = True
        Me.tubesideInletDensityUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.tubesideInletDensityUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tubesideInletDensityUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tubesideInletDensityUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.tubesideInletDensityUnitsLbl.Location = New System.Drawing.Point(110, 42)
        Me.tubesideInletDensityUnitsLbl.Name = "LabelI"
        Me.tubesideInletDensityUnitsLbl.Size = New System.Drawing.Size(43, 13)
        Me.tubesideInletDensityUnitsLbl.TabIndex = 1
        Me.tubesideInletDensityUnitsLbl.Tag = StringTable.GetString(-1645765819)
        Me.tubesideInletDensityUnitsLbl.Text = "Lock/edit"
        '
        'tubesideInletFluidViscTxt
        '
        Me.tubesideInletFluidViscTxt.Location = New System.Drawing.Point(32, 131)
        Me.tubesideInletFluidViscTxt.Name = "FluidViscosityInletInput"
        Me.tubesideInletFluidViscTxt.Size = New System.Drawing.Size(72, 20)
        Me.tubesideInletFluidViscTxt.TabIndex = 6
        '
        'wallViscosityGrp
        '
        Me.wallViscosityGrp.Controls.Add(Me.fluidViscWallOutletUnitsLbl)
        Me.wallViscosityGrp.Controls.Add(Me.fluidViscWallInletUnitsLbl)
        Me.wallViscosityGrp.Controls.Add(Me.fluidViscWallOutletTxt)
        Me.wallViscosityGrp.Controls.Add(Me.fluidViscWallInletTxt)
        Me.wallViscosityGrp.Controls.Add(Me.fluidViscosityWallLbl)
        Me.wallViscosityGrp.Controls.Add(Me.wallViscoUserSetOpt)
        Me.wallViscosityGrp.Controls.Add(Me.wallViscoProgSetOpt)
        Me.wallViscosityGrp.Location = New System.Drawing.Point(24, 270)
        Me.wallViscosityGrp.Name = "GroupBoxC"
        Me.wallViscosityGrp.Size = New System.Drawing.Size(546, 75)
        Me.wallViscosityGrp.TabIndex = 6
        Me.wallViscosityGrp.TabStop = False
        Me.wallViscosityGrp.Text = ""
        '
        'fluidViscWallOutletUnitsLbl
        '
        Me.fluidViscWallOutletUnitsLbl.AutoSize = True
        Me.fluidViscWallOutletUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.fluidViscWallOutletUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fluidViscWallOutletUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fluidViscWallOutletUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.fluidViscWallOutletUnitsLbl.Location = New System.Drawing.Point(423, 48)
        Me.fluidViscWallOutletUnitsLbl.Name = "LabelJ"
        Me.fluidViscWallOutletUnitsLbl.Size = New System.Drawing.Size(37, 13)
        Me.fluidViscWallOutletUnitsLbl.TabIndex = 6
        Me.fluidViscWallOutletUnitsLbl.Tag = StringTable.GetString(-1645766106)
        Me.fluidViscWallOutletUnitsLbl.Text = "View>"
        '
        'fluidViscWallInletUnitsLbl
        '
        Me.fluidViscWallInletUnitsLbl.AutoSize = True
        Me.fluidViscWallInletUnitsLbl.BackColor = System.Drawing.Color.Transparent
        Me.fluidViscWallInletUnitsLbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fluidViscWallInletUnitsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fluidViscWallInletUnitsLbl.ForeColor = System.Drawing.Color.Blue
        Me.fluidViscWallInletUnitsLbl.Location = New System.Drawing.Point(214, 48)
        Me.fluidViscWallInletUnitsLbl.Name = "LabelK"
        Me.fluidViscWallInletUnitsLbl.Size = New System.Drawing.Size(37, 13)
        Me.fluidViscWallInletUnitsLbl.TabIndex = 4
        Me.fluidViscWallInletUnitsLbl.Tag = StringTable.GetString(-1645766106)
        Me.fluidViscWallInletUnitsLbl.Text = "View>"
        '
        'fluidViscWallOutletTxt
        '
        Me.fluidViscWallOutletTxt.Location = New System.Drawing.Point(331, 45)
        Me.fluidViscWallOutletTxt.Name = "FluidViscoWallOutletInput"
        Me.fluidViscWallOutletTxt.Size = New System.Drawing.Size(86, 20)
        Me.fluidViscWallOutletTxt.TabIndex = 5
        '
        'fluidViscWallInletTxt
        '
        Me.fluidViscWallInletTxt.Location = New System.Drawing.Point(122, 45)
        Me.fluidViscWallInletTxt.Name = "FluidViscoWallInletInput"
        Me.fluidViscWallInletTxt.Size = New System.Drawing.Size(86, 20)
        Me.fluidViscWallInletTxt.TabIndex = 3
        '
        'fluidViscosityWallLbl
        '
        Me.fluidViscosityWallLbl.AutoSize = True
        Me.fluidViscosityWallLbl.Location = New System.Drawing.Point(9, 48)
        Me.fluidViscosityWallLbl.Name = "LabelL"
        Me.fluidViscosityWallLbl.Size = New System.Drawing.Size(97, 13)
        Me.fluidViscosityWallLbl.TabIndex = 2
        Me.fluidViscosityWallLbl.Text = ""
        '
        'wallViscoUserSetOpt
        '
        Me.wallViscoUserSetOpt.AutoSize = True
        Me.wallViscoUserSetOpt.Location = New System.Drawing.Point(105, 19)
        Me.wallViscoUserSetOpt.Name = "RadioButtonA"
        Me.wallViscoUserSetOpt.Size = New System.Drawing.Size(66, 17)
        Me.wallViscoUserSetOpt.TabIndex = 1
        Me.wallViscoUserSetOpt.Text = "User-set"
        Me.wallViscoUserSetOpt.UseVisualStyleBackColor = True
        '
        'wallViscoProgSetOpt
        '
        Me.wallViscoProgSetOpt.AutoSize = True
        Me.wallViscoProgSetOpt.Checked = True
        Me.wallViscoProgSetOpt.Location = New System.Drawing.Point(16, 19)
        Me.wallViscoProgSetOpt.Name = "RadioButtonB"
        Me.wallViscoProgSetOpt.Size = New System.Drawing.Size(83, 17)
        Me.wallViscoProgSetOpt.TabIndex = 0
        Me.wallViscoProgSetOpt.TabStop = True
        Me.wallViscoProgSetOpt.Text = "Program-set"
        Me.wallViscoProgSetOpt.UseVisualStyleBackColor = True
        '
        'fluidViscLbl
        '
        Me.fluidViscLbl.AutoSize = True
        Me.fluidViscLbl.Location = New System.Drawing.Point(6, 197)
        Me.fluidViscLbl.Name = "LabelM"
        Me.fluidViscLbl.Size = New System.Drawing.Size(99, 13)
        Me.fluidViscLbl.TabIndex = 4
        Me.fluidViscLbl.Text = ""
        '
        'specHeatLbl
        '
        Me.specHeatLbl.AutoSize = True
        Me.specHeatLbl.Location = New System.Drawing.Point(31, 169)
        Me.specHeatLbl.Name = "LabelN"
        Me.specHeatLbl.Size = New System.Drawing.Size(74, 13)
        Me.specHeatLbl.TabIndex = 3
        Me.specHeatLbl.Text = ""
        '
        'conductivityLbl
        '
        Me.conductivityLbl.AutoSize = True
        Me.conductivityLbl.Location = New System.Drawing.Point(37, 137)
        Me.conductivityLbl.Name = "LabelO"
        Me.conductivityLbl.Size = New System.Drawing.Size(68, 13)
        Me.conductivityLbl.TabIndex = 2
        Me.conductivityLbl.Text = ""
        '
        'densityLbl
        '
        Me.densityLbl.AutoSize = True
        Me.densityLbl.Location = New System.Drawing.Point(60, 105)
        Me.densityLbl.Name = "LabelP"
        Me.densityLbl.Size = New System.Drawing.Size(45, 13)
        Me.densityLbl.TabIndex = 0
        Me.densityLbl.Text = ""
        '
        'iconProperties
        '
        Me.iconProperties.Image = CType(resources.GetObject("PictureBoxA.Image"), System.Drawing.Image)
        Me.iconProperties.Location = New System.Drawing.Point(6, 3)
        Me.iconProperties.Name = "PictureBoxA"
        Me.iconProperties.Size = New System.Drawing.Size(32, 32)
        Me.iconProperties.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.iconProperties.TabIndex = 17
        Me.iconProperties.TabStop = False
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(44, 3)
        Me.label5.Name = "lblHITRANbandName"
        Me.label5.Size = New System.Drawing.Size(86, 13)
        Me.label5.TabIndex = 0
        Me.label5.Text = "Fluid properties"
        '
        'resultsTab
        '
        Me.resultsTab.AutoScroll = True
        Me.resultsTab.BackColor = System.Drawing.SystemColors.Window
        Me.resultsTab.Controls.Add(Me.PrevResultsBtn)
        Me.resultsTab.Controls.Add(Me.NextResultsBtn)
        Me.resultsTab.Controls.Add(Me.showGraphCmd)
        Me.resultsTab.Controls.Add(Me.resultsBoxRTxt)
        Me.resultsTab.Controls.Add(Me.iconResults)
        Me.resultsTab.Controls.Add(Me.label6)
        Me.resultsTab.ImageIndex = 8
        Me.resultsTab.Location = New System.Drawing.Point(4, 22)
        Me.resultsTab.Name = StringTable.GetString(-1645764911)
        Me.resultsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.resultsTab.Size = New System.Drawing.Size(593, 571)
        Me.resultsTab.TabIndex = 5
        Me.resultsTab.Text = ""
        '
        'PrevResultsBtn
        '
        Me.PrevResultsBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrevResultsBtn.BackColor = System.Drawing.SystemColors.Control
        Me.PrevResultsBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.PrevResultsBtn.Location = New System.Drawing.Point(477, 550)
        Me.PrevResultsBtn.Name = "GetRedoButton"
        Me.PrevResultsBtn.Size = New System.Drawing.Size(55, 20)
        Me.PrevResultsBtn.TabIndex = 20
        Me.PrevResultsBtn.Text = "< Previous"
        Me.PrevResultsBtn.UseVisualStyleBackColor = False
        '
        'NextResultsBtn
        '
        Me.NextResultsBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NextResultsBtn.BackColor = System.Drawing.SystemColors.Control
        Me.NextResultsBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.NextResultsBtn.Location = New System.Drawing.Point(537, 550)
        Me.NextResultsBtn.Name = "GetHelpButton"
        Me.NextResultsBtn.Size = New System.Drawing.Size(55, 20)
        Me.NextResultsBtn.TabIndex = 19
        Me.NextResultsBtn.Text = "Next >"
        Me.NextResultsBtn.UseVisualStyleBackColor = False
        '
        'showGraphCmd
        '
        Me.showGraphCmd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.showGraphCmd.Location = New System.Drawing.Point(523, 4)
        Me.showGraphCmd.Name = "ButtonA"
        Me.showGraphCmd.Size = New System.Drawing.Size(68, 34)
        Me.showGraphCmd.TabIndex = 1
        Me.showGraphCmd.Text = ""
        Me.showGraphCmd.UseVisualStyleBackColor = True
        '
        'resultsBoxRTxt
        '
        Me.resultsBoxRTxt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.resultsBoxRTxt.BackColor = System.Drawing.SystemColors.Window
        Me.resultsBoxRTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.resultsBoxRTxt.Location = New System.Drawing.Point(8, 44)
        Me.resultsBoxRTxt.Name = "RichTextBoxA"
        Me.resultsBoxRTxt.ReadOnly = True
        Me.resultsBoxRTxt.Size = New System.Drawing.Size(583, 496)
        Me.resultsBoxRTxt.TabIndex = 2
        Me.resultsBoxRTxt.Text = String.Empty
        '
        'iconResults
        '
        Me.iconResults.Image = CType(resources.GetObject("PictureBoxB.Image"), System.Drawing.Image)
        Me.iconResults.Location = New System.Drawing.Point(6, 6)
        Me.iconResults.Name = "PictureBoxB"
        Me.iconResults.Size = New System.Drawing.Size(32, 32)
        Me.iconResults.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.iconResults.TabIndex = 17
        Me.iconResults.TabStop = False
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(44, 20)
        Me.label6.Name = "Label67"
        Me.label6.Size = New System.Drawing.Size(218, 16)
        Me.label6.TabIndex = 0
        Me.label6.Text = "Results"
        '
        'enquiryTab
        '
        Me.enquiryTab.AutoScroll = True
        Me.enquiryTab.BackColor = System.Drawing.SystemColors.Window
        Me.enquiryTab.Controls.Add(Me.PrevEnquiryBtn)
        Me.enquiryTab.Controls.Add(Me.label25)
        Me.enquiryTab.Controls.Add(Me.label24)
        Me.enquiryTab.Controls.Add(Me.label23)
        Me.enquiryTab.Controls.Add(Me.label22)
        Me.enquiryTab.Controls.Add(Me.label21)
        Me.enquiryTab.Controls.Add(Me.contactNameTxt)
        Me.enquiryTab.Controls.Add(Me.emailAddressTxt)
        Me.enquiryTab.Controls.Add(Me.emailCommentsTxt)
        Me.enquiryTab.Controls.Add(Me.label20)
        Me.enquiryTab.Controls.Add(Me.enquiryButton)
        Me.enquiryTab.Controls.Add(Me.enquiryLabel)
        Me.enquiryTab.Controls.Add(Me.label10)
        Me.enquiryTab.Controls.Add(Me.pictureBox1)
        Me.enquiryTab.Location = New System.Drawing.Point(4, 22)
        Me.enquiryTab.Name = StringTable.GetString(-1645764647)
        Me.enquiryTab.Padding = New System.Windows.Forms.Padding(3)
        Me.enquiryTab.Size = New System.Drawing.Size(593, 571)
        Me.enquiryTab.TabIndex = 7
        Me.enquiryTab.Text = "Enquiry"
        '
        'PrevEnquiryBtn
        '
        Me.PrevEnquiryBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrevEnquiryBtn.BackColor = System.Drawing.SystemColors.Control
        Me.PrevEnquiryBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.PrevEnquiryBtn.Location = New System.Drawing.Point(537, 550)
        Me.PrevEnquiryBtn.Name = "GetCloseButton"
        Me.PrevEnquiryBtn.Size = New System.Drawing.Size(55, 20)
        Me.PrevEnquiryBtn.TabIndex = 22
        Me.PrevEnquiryBtn.Text = "< Previous"
        Me.PrevEnquiryBtn.UseVisualStyleBackColor = False
        '
        'label25
        '
        Me.label25.AutoSize = True
        Me.label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label25.ForeColor = System.Drawing.Color.Red
        Me.label25.Location = New System.Drawing.Point(420, 181)
        Me.label25.Name = "LabelS"
        Me.label25.Size = New System.Drawing.Size(16, 20)
        Me.label25.TabIndex = 20
        Me.label25.Text = ""
        '
        'label24
        '
        Me.label24.AutoSize = True
        Me.label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label24.ForeColor = System.Drawing.Color.Red
        Me.label24.Location = New System.Drawing.Point(420, 155)
        Me.label24.Name = "LabelT"
        Me.label24.Size = New System.Drawing.Size(16, 20)
        Me.label24.TabIndex = 19
        Me.label24.Text = ""
        '
        'label23
        '
        Me.label23.AutoSize = True
        Me.label23.Location = New System.Drawing.Point(129, 213)
        Me.label23.Name = "LabelU"
        Me.label23.Size = New System.Drawing.Size(163, 13)
        Me.label23.TabIndex = 6
        Me.label23.Text = ""
        '
        'label22
        '
        Me.label22.AutoSize = True
        Me.label22.Location = New System.Drawing.Point(157, 186)
        Me.label22.Name = "LabelV"
        Me.label22.Size = New System.Drawing.Size(76, 13)
        Me.label22.TabIndex = 4
        Me.label22.Text = ""
        '
        'label21
        '
        Me.label21.AutoSize = True
        Me.label21.Location = New System.Drawing.Point(155, 160)
        Me.label21.Name = "LabelW"
        Me.label21.Size = New System.Drawing.Size(78, 13)
        Me.label21.TabIndex = 2
        Me.label21.Text = "Contact name:"
        '
        'contactNameTxt
        '
        Me.contactNameTxt.Location = New System.Drawing.Point(239, 157)
        Me.contactNameTxt.Name = "TextBoxK"
        Me.contactNameTxt.Size = New System.Drawing.Size(175, 20)
        Me.contactNameTxt.TabIndex = 3
        '
        'emailAddressTxt
        '
        Me.emailAddressTxt.Location = New System.Drawing.Point(239, 183)
        Me.emailAddressTxt.Name = "TextBoxL"
        Me.emailAddressTxt.Size = New System.Drawing.Size(175, 20)
        Me.emailAddressTxt.TabIndex = 5
        '
        'emailCommentsTxt
        '
        Me.emailCommentsTxt.Location = New System.Drawing.Point(132, 229)
        Me.emailCommentsTxt.Multiline = True
        Me.emailCommentsTxt.Name = "TextBoxM"
        Me.emailCommentsTxt.Size = New System.Drawing.Size(336, 76)
        Me.emailCommentsTxt.TabIndex = 7
        '
        'label20
        '
        Me.label20.BackColor = System.Drawing.SystemColors.Control
        Me.label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label20.Location = New System.Drawing.Point(34, 350)
        Me.label20.Name = "LabelX"
        Me.label20.Size = New System.Drawing.Size(525, 197)
        Me.label20.TabIndex = 9
        Me.label20.Text = resources.GetString("LabelX.Text")
        '
        'enquiryButton
        '
        Me.enquiryButton.Location = New System.Drawing.Point(231, 311)
        Me.enquiryButton.Name = "ButtonB"
        Me.enquiryButton.Size = New System.Drawing.Size(112, 35)
        Me.enquiryButton.TabIndex = 8
        Me.enquiryButton.Text = ""
        Me.enquiryButton.UseVisualStyleBackColor = True
        '
        'enquiryLabel
        '
        Me.enquiryLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.enquiryLabel.Location = New System.Drawing.Point(43, 48)
        Me.enquiryLabel.Name = "ExportsdhagarCalcs"
        Me.enquiryLabel.Size = New System.Drawing.Size(480, 106)
        Me.enquiryLabel.TabIndex = 1
        Me.enquiryLabel.Text = resources.GetString("ExportsdhagarCalcs.Text")
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label10.Location = New System.Drawing.Point(44, 22)
        Me.label10.Name = "LabelZ"
        Me.label10.Size = New System.Drawing.Size(152, 16)
        Me.label10.TabIndex = 0
        Me.label10.Text = ""
        '
        'pictureBox1
        '
        Me.pictureBox1.Image = CType(resources.GetObject("PictureBoxC.Image"), System.Drawing.Image)
        Me.pictureBox1.Location = New System.Drawing.Point(6, 6)
        Me.pictureBox1.Name = "PictureBoxC"
        Me.pictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pictureBox1.TabIndex = 18
        Me.pictureBox1.TabStop = False
        '
        'licenseTab
        '
        Me.licenseTab.BackColor = System.Drawing.SystemColors.Window
        Me.licenseTab.Controls.Add(Me.licenseRichtextBox)
        Me.licenseTab.Location = New System.Drawing.Point(4, 22)
        Me.licenseTab.Name = StringTable.GetString(-1645765271)
        Me.licenseTab.Padding = New System.Windows.Forms.Padding(3)
        Me.licenseTab.Size = New System.Drawing.Size(593, 571)
        Me.licenseTab.TabIndex = 8
        Me.licenseTab.Text = "Licence"
        '
        'licenseRichtextBox
        '
        Me.licenseRichtextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.licenseRichtextBox.BackColor = System.Drawing.Color.White
        Me.licenseRichtextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.licenseRichtextBox.Location = New System.Drawing.Point(3, 3)
        Me.licenseRichtextBox.Name = "RichTextBox1"
        Me.licenseRichtextBox.ReadOnly = True
        Me.licenseRichtextBox.Size = New System.Drawing.Size(588, 564)
        Me.licenseRichtextBox.TabIndex = 1
        Me.licenseRichtextBox.Text = ""
        '
        'calcform
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(843, 599)
        Me.Controls.Add(Me.ShrinkMenuCmd)
        Me.Controls.Add(Me.SplitContainer1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "calcform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Calculation"
        CType(Me.CGLogoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hspLogoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.HitranTab.ResumeLayout(False)
        Me.RevampTab.ResumeLayout(False)
        Me.RevampTab.PerformLayout()
        CType(Me.IconRevamp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CalcTab.ResumeLayout(False)
        Me.CalcTab.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.IconCalc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeometryTab.ResumeLayout(False)
        Me.GeometryTab.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        CType(Me.iconGeom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.processTab.ResumeLayout(False)
        Me.processTab.PerformLayout()
        Me.tubesideFoulingPanel.ResumeLayout(False)
        Me.tubesideFoulingPanel.PerformLayout()
        Me.wallTempPanel1.ResumeLayout(False)
        Me.wallTempPanel1.PerformLayout()
        Me.wallTempPanel2.ResumeLayout(False)
        Me.wallTempPanel2.PerformLayout()
        Me.wallTempGrp.ResumeLayout(False)
        Me.wallTempGrp.PerformLayout()
        CType(Me.iconProcess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tubesideFluidPanel.ResumeLayout(False)
        Me.tubesideFluidPanel.PerformLayout()
        Me.propertiesTab.ResumeLayout(False)
        Me.propertiesTab.PerformLayout()
        Me.groupBox4.ResumeLayout(False)
        Me.groupBox4.PerformLayout()
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        Me.wallViscosityGrp.ResumeLayout(False)
        Me.wallViscosityGrp.PerformLayout()
        CType(Me.iconProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.resultsTab.ResumeLayout(False)
        Me.resultsTab.PerformLayout()
        CType(Me.iconResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.enquiryTab.ResumeLayout(False)
        Me.enquiryTab.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.licenseTab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
