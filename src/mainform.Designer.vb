Partial Class mainform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainform))
        Me.ImageList = New System.Windows.Forms.ImageList(Me._components)
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.CustNameLbl = New System.Windows.Forms.ToolStripLabel()
        Me.CustNumberLbl = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewCalculationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenCaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcelDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportFileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HTRIXchangerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AspentechFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveCalculationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.RunCalculationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.RecentDocumentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectUnitsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SIUnitsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.USUnitsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MKHUnitsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramPreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpIndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewBtn = New System.Windows.Forms.ToolStripButton()
        Me.OpenBtn = New System.Windows.Forms.ToolStripButton()
        Me.SaveBtn = New System.Windows.Forms.ToolStripButton()
        Me.CalcBtn = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.UnitsCaptionLbl = New System.Windows.Forms.ToolStripLabel()
        Me.UnitMainTxt = New System.Windows.Forms.ToolStripTextBox()
        Me.UnitMainCombo = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.USToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MKHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PreviousStepBtn = New System.Windows.Forms.ToolStripButton()
        Me.NextStepBtn = New System.Windows.Forms.ToolStripButton()
        Me.HelpBtn = New System.Windows.Forms.ToolStripButton()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.PrintForm = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me._components)
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainimages
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("mainimages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList.Images.SetKeyName(0, "filenew.ico")
        Me.ImageList.Images.SetKeyName(1, "fileopen.ico")
        Me.ImageList.Images.SetKeyName(2, "filesave.ico")
        Me.ImageList.Images.SetKeyName(3, "fileprint.ico")
        Me.ImageList.Images.SetKeyName(4, "screenshot.ico")
        Me.ImageList.Images.SetKeyName(5, "currlayout.ico")
        Me.ImageList.Images.SetKeyName(6, "editcut.ico")
        Me.ImageList.Images.SetKeyName(7, "editpaste.ico")
        '
        'statusbar
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustNameLbl, Me.CustNumberLbl})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 538)
        Me.StatusStrip.Name = "statusstrip1"
        Me.StatusStrip.Size = New System.Drawing.Size(786, 22)
        Me.StatusStrip.TabIndex = 6
        Me.StatusStrip.Text = "statusstrip1"
        '
        'statusboxstatus
        '
        Me.CustNameLbl.Name = "statusboxstatus"
        Me.CustNameLbl.Size = New System.Drawing.Size(12, 20)
        Me.CustNameLbl.Text = " "
        '
        'statusboxdongle
        '
        Me.CustNumberLbl.Name = "statusboxdongle"
        Me.CustNumberLbl.Size = New System.Drawing.Size(12, 20)
        Me.CustNumberLbl.Text = " "
        '
        'mainmenu
        '
        Me.MenuStrip.BackColor = System.Drawing.SystemColors.MenuBar
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.WindowsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsToolStripMenuItem
        Me.MenuStrip.Name = "menustrip1"
        Me.MenuStrip.Size = New System.Drawing.Size(786, 24)
        Me.MenuStrip.TabIndex = 7
        Me.MenuStrip.Text = "menustrip1"
        '
        'fileMenuItem27
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewCalculationToolStripMenuItem, Me.OpenCaseToolStripMenuItem, Me.ExcelDataToolStripMenuItem, Me.ImportFileMenuItem, Me.ToolStripSeparator2, Me.SaveCalculationToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator3, Me.RunCalculationToolStripMenuItem, Me.PrintReportToolStripMenuItem, Me.ExportReportToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ToolStripSeparator4, Me.RecentDocumentsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "fileMenuItem27"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'fnew
        '
        Me.NewCalculationToolStripMenuItem.Image = CType(resources.GetObject("fnew.Image"), System.Drawing.Image)
        Me.NewCalculationToolStripMenuItem.Name = "fnew"
        Me.NewCalculationToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewCalculationToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.NewCalculationToolStripMenuItem.Text = "&New Calculation"
        '
        'fopen
        '
        Me.OpenCaseToolStripMenuItem.Image = CType(resources.GetObject("fopen.Image"), System.Drawing.Image)
        Me.OpenCaseToolStripMenuItem.Name = "fopen"
        Me.OpenCaseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenCaseToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.OpenCaseToolStripMenuItem.Text = "&Open Case..."
        '
        'fconvert
        '
        Me.ExcelDataToolStripMenuItem.Name = "fconvert"
        Me.ExcelDataToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.ExcelDataToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ExcelDataToolStripMenuItem.Text = "Import &Excel Data..."
        '
        'exitToolStripMenuItem
        '
        Me.ImportFileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HTRIXchangerToolStripMenuItem, Me.AspentechFileToolStripMenuItem})
        Me.ImportFileMenuItem.Name = "exitToolStripMenuItem"
        Me.ImportFileMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ImportFileMenuItem.Text = "&Import File"
        Me.ImportFileMenuItem.Visible = False
        '
        'OpenFileHistoryToolStripMenuItem1
        '
        Me.HTRIXchangerToolStripMenuItem.Name = "OpenFileHistoryToolStripMenuItem1"
        Me.HTRIXchangerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.HTRIXchangerToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.HTRIXchangerToolStripMenuItem.Text = "Open File History"
        '
        'RecentToolStripMenuItem
        '
        Me.AspentechFileToolStripMenuItem.Name = "RecentToolStripMenuItem"
        Me.AspentechFileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.AspentechFileToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.AspentechFileToolStripMenuItem.Text = "Open gasdb *.par file with hiTRAN-SP interface"
        '
        'OpenFileHistoryToolStripMenuItem
        '
        Me.ToolStripSeparator2.Name = "OpenFileHistoryToolStripMenuItem"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(230, 6)
        '
        'NoHistoryWillBeAdded
        '
        Me.SaveCalculationToolStripMenuItem.Image = CType(resources.GetObject("NoHistoryWillBeAdded.Image"), System.Drawing.Image)
        Me.SaveCalculationToolStripMenuItem.Name = "NoHistoryWillBeAdded"
        Me.SaveCalculationToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveCalculationToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.SaveCalculationToolStripMenuItem.Text = "&Save"
        '
        'ClearRecentFileHistoryToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "ClearRecentFileHistoryToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As..."
        '
        'ToolStripSeparator
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(230, 6)
        '
        'fsave
        '
        Me.RunCalculationToolStripMenuItem.Enabled = False
        Me.RunCalculationToolStripMenuItem.Image = CType(resources.GetObject("fsave.Image"), System.Drawing.Image)
        Me.RunCalculationToolStripMenuItem.Name = "fsave"
        Me.RunCalculationToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.RunCalculationToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.RunCalculationToolStripMenuItem.Text = "Recompute Results"
        '
        'fsaveas
        '
        Me.PrintReportToolStripMenuItem.Image = CType(resources.GetObject("fsaveas.Image"), System.Drawing.Image)
        Me.PrintReportToolStripMenuItem.Name = "fsaveas"
        Me.PrintReportToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.PrintReportToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.PrintReportToolStripMenuItem.Text = "Print &Report"
        '
        'screenshot_input
        '
        Me.ExportReportToolStripMenuItem.Image = CType(resources.GetObject("screenshot_input.Image"), System.Drawing.Image)
        Me.ExportReportToolStripMenuItem.Name = "screenshot_input"
        Me.ExportReportToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExportReportToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ExportReportToolStripMenuItem.Text = "&Export Report..."
        '
        'fprint
        '
        Me.PrintToolStripMenuItem.Image = CType(resources.GetObject("fprint.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem.Name = "fprint"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripSeparator4.Name = "ToolStripMenuItem14"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(230, 6)
        '
        'fprinterrs
        '
        Me.RecentDocumentsToolStripMenuItem.Name = "fprinterrs"
        Me.RecentDocumentsToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.RecentDocumentsToolStripMenuItem.Text = "Recent &Documents"
        '
        'ToolStripMenuItem2
        '
        Me.ExitToolStripMenuItem.Name = "ToolStripMenuItem2"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'editMenuItem31
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.SelectUnitsMenuItem, Me.ProgramPreferencesToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "editMenuItem31"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'cut
        '
        Me.CutToolStripMenuItem.Name = "cut"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'copy
        '
        Me.CopyToolStripMenuItem.Name = "copy"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'paste
        '
        Me.PasteToolStripMenuItem.Name = "paste"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'AutoSpectraToolStripMenuItem
        '
        Me.SelectUnitsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SIUnitsMenuItem, Me.USUnitsMenuItem, Me.MKHUnitsMenuItem})
        Me.SelectUnitsMenuItem.Name = "AutoSpectraToolStripMenuItem"
        Me.SelectUnitsMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.SelectUnitsMenuItem.Text = "Select &Units"
        '
        'newUIToolStripMenuItem
        '
        Me.SIUnitsMenuItem.Name = "SIunitsMenu"
        Me.SIUnitsMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.SIUnitsMenuItem.Text = "SI"
        '
        'fullswitchstaticview
        '
        Me.USUnitsMenuItem.Name = "ImperialunitsMenu"
        Me.USUnitsMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.USUnitsMenuItem.Text = "US"
        '
        'tabbedmdiMenuItem
        '
        Me.MKHUnitsMenuItem.Name = "SI_DDunitsMenu"
        Me.MKHUnitsMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.MKHUnitsMenuItem.Text = "MKH"
        '
        'AutoslantToolStripMenuItem
        '
        Me.ProgramPreferencesToolStripMenuItem.Name = "AutoslantToolStripMenuItem"
        Me.ProgramPreferencesToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.ProgramPreferencesToolStripMenuItem.Text = "Program &Preferences..."
        '
        'viewMenuItem28
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolbarsToolStripMenuItem, Me.StatusBarToolStripMenuItem, Me.ArrangeToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "viewMenuItem28"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "&View"
        '
        'autoslant_on
        '
        Me.ToolbarsToolStripMenuItem.Checked = True
        Me.ToolbarsToolStripMenuItem.CheckOnClick = True
        Me.ToolbarsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolbarsToolStripMenuItem.Name = "autoslant_on"
        Me.ToolbarsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ToolbarsToolStripMenuItem.Text = "&Toolbars"
        '
        'autoslant_off
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "autoslant_off"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.StatusBarToolStripMenuItem.Text = "&Status Bar"
        '
        'SnapoffMenuItem
        '
        Me.ArrangeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem})
        Me.ArrangeToolStripMenuItem.Name = "SnapoffMenuItem"
        Me.ArrangeToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ArrangeToolStripMenuItem.Text = "&Arrange"
        '
        'AutorientMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "AutorientMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascade"
        '
        'SnaponMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "SnaponMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile &Vertical"
        '
        'AutosnapAutoorientientationToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "AutosnapAutoorientientationToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile &Horizontal"
        '
        'windowMenuItem29
        '
        Me.WindowsToolStripMenuItem.Name = "windowMenuItem29"
        Me.WindowsToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.WindowsToolStripMenuItem.Text = "&Windows"
        '
        'helpMenuItem32
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpIndexToolStripMenuItem, Me.CheckForUpdatesToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "helpMenuItem32"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'helpevents
        '
        Me.HelpIndexToolStripMenuItem.Image = CType(resources.GetObject("helpevents.Image"), System.Drawing.Image)
        Me.HelpIndexToolStripMenuItem.Name = "helpevents"
        Me.HelpIndexToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.HelpIndexToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.HelpIndexToolStripMenuItem.Text = "Help &Index"
        '
        'HTHeadsToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "HTHeadsToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for &Updates"
        '
        'htdatabase
        '
        Me.AboutToolStripMenuItem.Name = "htdatabase"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'apodizationtb
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewBtn, Me.OpenBtn, Me.SaveBtn, Me.CalcBtn, Me.ToolStripSeparator5, Me.UnitsCaptionLbl, Me.UnitMainTxt, Me.UnitMainCombo, Me.ToolStripLabel1, Me.ToolStripSeparator1, Me.PreviousStepBtn, Me.NextStepBtn, Me.ToolStripSeparator6, Me.HelpBtn})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "toolstrip1"
        Me.ToolStrip.Size = New System.Drawing.Size(786, 25)
        Me.ToolStrip.TabIndex = 9
        Me.ToolStrip.Text = "toolstrip1"
        '
        'ToolStripButton1
        '
        Me.NewBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewBtn.Name = "ToolStripButton1"
        Me.NewBtn.Size = New System.Drawing.Size(35, 22)
        Me.NewBtn.Text = "New"
        '
        'ffopen
        '
        Me.OpenBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenBtn.Name = "ffopen"
        Me.OpenBtn.Size = New System.Drawing.Size(40, 22)
        Me.OpenBtn.Text = "Open"
        '
        'ffsave
        '
        Me.SaveBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveBtn.Name = "ffsave"
        Me.SaveBtn.Size = New System.Drawing.Size(35, 22)
        Me.SaveBtn.Text = "Save"
        '
        'ffstart
        '
        Me.CalcBtn.BackColor = System.Drawing.SystemColors.Control
        Me.CalcBtn.Enabled = False
        Me.CalcBtn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalcBtn.ForeColor = System.Drawing.Color.Black
        Me.CalcBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CalcBtn.Name = "ffstart"
        Me.CalcBtn.Size = New System.Drawing.Size(55, 22)
        Me.CalcBtn.Text = "Start.. "
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.UnitsCaptionLbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitsCaptionLbl.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.UnitsCaptionLbl.Name = "ToolStripLabel1"
        Me.UnitsCaptionLbl.Size = New System.Drawing.Size(125, 22)
        Me.UnitsCaptionLbl.Text = "Units: "
        '
        'ToolStripTextBox1
        '
        Me.UnitMainTxt.BackColor = System.Drawing.SystemColors.MenuBar
        Me.UnitMainTxt.Name = "ToolStripTextBox1"
        Me.UnitMainTxt.ReadOnly = True
        Me.UnitMainTxt.Size = New System.Drawing.Size(50, 25)
        '
        'fhelp_1
        '
        Me.UnitMainCombo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SIToolStripMenuItem, Me.USToolStripMenuItem, Me.MKHToolStripMenuItem})
        Me.UnitMainCombo.Name = "fhelp_1"
        Me.UnitMainCombo.Size = New System.Drawing.Size(90, 22)
        Me.UnitMainCombo.Text = "Advanced "
        '
        'hvsedufreq
        '
        Me.SIToolStripMenuItem.Name = "SIunitsButton"
        Me.SIToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.SIToolStripMenuItem.Text = "SI"
        '
        'hvsddtk
        '
        Me.USToolStripMenuItem.Name = "ImperialunitsButton"
        Me.USToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.USToolStripMenuItem.Text = "US"
        '
        'hvseddpk
        '
        Me.MKHToolStripMenuItem.Name = "SI_DDunitsButton"
        Me.MKHToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.MKHToolStripMenuItem.Text = "MKH"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel3"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(0, 22)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ffprint
        '
        Me.PreviousStepBtn.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreviousStepBtn.Image = CType(resources.GetObject("ffprint.Image"), System.Drawing.Image)
        Me.PreviousStepBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PreviousStepBtn.Name = "ffprint"
        Me.PreviousStepBtn.Size = New System.Drawing.Size(115, 22)
        Me.PreviousStepBtn.Text = "Previous Step"
        Me.PreviousStepBtn.ToolTipText = "Previous Step"
        '
        'ffprintcfg
        '
        Me.NextStepBtn.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NextStepBtn.Image = CType(resources.GetObject("ffprintcfg.Image"), System.Drawing.Image)
        Me.NextStepBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NextStepBtn.Name = "ffprintcfg"
        Me.NextStepBtn.Size = New System.Drawing.Size(87, 22)
        Me.NextStepBtn.Text = "Next Step"
        Me.NextStepBtn.ToolTipText = "Next Step"
        '
        'ffprintrslts
        '
        Me.HelpBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpBtn.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HelpBtn.Image = CType(resources.GetObject("ffprintrslts.Image"), System.Drawing.Image)
        Me.HelpBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpBtn.Name = "ffprintrslts"
        Me.HelpBtn.Size = New System.Drawing.Size(23, 22)
        Me.HelpBtn.Text = "Help"
        Me.HelpBtn.ToolTipText = "Help"
        '
        'openFileDialog1
        '
        Me.OpenFileDialog.FileName = "Select File to convert"
        '
        'printForm1
        '
        Me.PrintForm.DocumentName = "Select File to convert"
        Me.PrintForm.Form = Me
        Me.PrintForm.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm.PrinterSettings = CType(resources.GetObject("openFileDialog1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm.PrintFileName = Nothing
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'mainform
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(786, 560)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "mainform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "hiTRAN SP"
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
