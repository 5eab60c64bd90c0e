Partial Class mainform
    Inherits System.Windows.Forms.Form

    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripLabel03 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel04 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem08 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConvertMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileHistoryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator02 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator03 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportLayoutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator04 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvancedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewUiMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FullTtMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoTtMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem06 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem07 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem09 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpHeadsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton01 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton02 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton03 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton04 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator05 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel02 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel01 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator01 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton05 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton06 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton07 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintForm As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents ToolStripSeparator06 As System.Windows.Forms.ToolStripSeparator

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainform))
        Me.ImageList = New System.Windows.Forms.ImageList(Me._components)
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripLabel03 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel04 = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem08 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConvertMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileHistoryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator02 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator03 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportLayoutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator04 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewUiMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FullTtMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoTtMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem06 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem07 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem09 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpHeadsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem05 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton01 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton02 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton03 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton04 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator05 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel02 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripLabel01 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator01 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton05 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton06 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton07 = New System.Windows.Forms.ToolStripButton()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.PrintForm = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me._components)
        Me.ToolStripSeparator06 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel03, Me.ToolStripLabel04})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 538)
        Me.StatusStrip.Name = "statusstrip1"
        Me.StatusStrip.Size = New System.Drawing.Size(786, 22)
        Me.StatusStrip.TabIndex = 6
        Me.StatusStrip.Text = "statusstrip1"
        '
        'statusboxstatus
        '
        Me.ToolStripLabel03.Name = "statusboxstatus"
        Me.ToolStripLabel03.Size = New System.Drawing.Size(12, 20)
        Me.ToolStripLabel03.Text = " "
        '
        'statusboxdongle
        '
        Me.ToolStripLabel04.Name = "statusboxdongle"
        Me.ToolStripLabel04.Size = New System.Drawing.Size(12, 20)
        Me.ToolStripLabel04.Text = " "
        '
        'mainmenu
        '
        Me.MenuStrip.BackColor = System.Drawing.SystemColors.MenuBar
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem01, Me.EditMenuItem, Me.ToolStripMenuItem06, Me.ToolStripMenuItem16, Me.ToolStripMenuItem04})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.ToolStripMenuItem16
        Me.MenuStrip.Name = "menustrip1"
        Me.MenuStrip.Size = New System.Drawing.Size(786, 24)
        Me.MenuStrip.TabIndex = 7
        Me.MenuStrip.Text = "menustrip1"
        '
        'fileMenuItem27
        '
        Me.ToolStripMenuItem01.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem08, Me.ToolStripMenuItem02, Me.ConvertMenuItem, Me.ToolStripMenuItem29, Me.ToolStripSeparator02, Me.ToolStripMenuItem13, Me.ToolStripMenuItem22, Me.ToolStripSeparator03, Me.ToolStripMenuItem15, Me.ToolStripMenuItem27, Me.ExportLayoutMenuItem, Me.ToolStripMenuItem14, Me.ToolStripSeparator04, Me.ToolStripMenuItem17, Me.ToolStripMenuItem03})
        Me.ToolStripMenuItem01.Name = "fileMenuItem27"
        Me.ToolStripMenuItem01.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem01.Text = "&File"
        '
        'fnew
        '
        Me.ToolStripMenuItem08.Image = CType(resources.GetObject("fnew.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem08.Name = "fnew"
        Me.ToolStripMenuItem08.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem08.Size = New System.Drawing.Size(233, 22)
        Me.ToolStripMenuItem08.Text = "&New Calculation"
        '
        'fopen
        '
        Me.ToolStripMenuItem02.Image = CType(resources.GetObject("fopen.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem02.Name = "fopen"
        Me.ToolStripMenuItem02.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem02.Size = New System.Drawing.Size(233, 22)
        Me.ToolStripMenuItem02.Text = "&Open Case..."
        '
        'fconvert
        '
        Me.ConvertMenuItem.Name = "fconvert"
        Me.ConvertMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.ConvertMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ConvertMenuItem.Text = "Import &Excel Data..."
        '
        'exitToolStripMenuItem
        '
        Me.ToolStripMenuItem29.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileHistoryMenuItem, Me.ToolStripMenuItem31})
        Me.ToolStripMenuItem29.Name = "exitToolStripMenuItem"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(233, 22)
        Me.ToolStripMenuItem29.Text = "&Import File"
        Me.ToolStripMenuItem29.Visible = False
        '
        'OpenFileHistoryToolStripMenuItem1
        '
        Me.FileHistoryMenuItem.Name = "OpenFileHistoryToolStripMenuItem1"
        Me.FileHistoryMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.FileHistoryMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.FileHistoryMenuItem.Text = "Open File History"
        '
        'RecentToolStripMenuItem
        '
        Me.ToolStripMenuItem31.Name = "RecentToolStripMenuItem"
        Me.ToolStripMenuItem31.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(246, 22)
        Me.ToolStripMenuItem31.Text = "Open gasdb *.par file with hiTRAN-SP interface"
        '
        'OpenFileHistoryToolStripMenuItem
        '
        Me.ToolStripSeparator02.Name = "OpenFileHistoryToolStripMenuItem"
        Me.ToolStripSeparator02.Size = New System.Drawing.Size(230, 6)
        '
        'NoHistoryWillBeAdded
        '
        Me.ToolStripMenuItem13.Image = CType(resources.GetObject("NoHistoryWillBeAdded.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem13.Name = "NoHistoryWillBeAdded"
        Me.ToolStripMenuItem13.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(233, 22)
        Me.ToolStripMenuItem13.Text = "&Save"
        '
        'ClearRecentFileHistoryToolStripMenuItem
        '
        Me.ToolStripMenuItem22.Name = "ClearRecentFileHistoryToolStripMenuItem"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(233, 22)
        Me.ToolStripMenuItem22.Text = "Save &As..."
        '
        'ToolStripSeparator
        '
        Me.ToolStripSeparator03.Name = "ToolStripSeparator"
        Me.ToolStripSeparator03.Size = New System.Drawing.Size(230, 6)
        '
        'fsave
        '
        Me.ToolStripMenuItem15.Enabled = False
        Me.ToolStripMenuItem15.Image = CType(resources.GetObject("fsave.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem15.Name = "fsave"
        Me.ToolStripMenuItem15.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(233, 22)
        Me.ToolStripMenuItem15.Text = "Recompute Results"
        '
        'fsaveas
        '
        Me.ToolStripMenuItem27.Image = CType(resources.GetObject("fsaveas.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem27.Name = "fsaveas"
        Me.ToolStripMenuItem27.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(233, 22)
        Me.ToolStripMenuItem27.Text = "Print &Report"
        '
        'screenshot_input
        '
        Me.ExportLayoutMenuItem.Image = CType(resources.GetObject("screenshot_input.Image"), System.Drawing.Image)
        Me.ExportLayoutMenuItem.Name = "screenshot_input"
        Me.ExportLayoutMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExportLayoutMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ExportLayoutMenuItem.Text = "&Export Report..."
        '
        'fprint
        '
        Me.ToolStripMenuItem14.Image = CType(resources.GetObject("fprint.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem14.Name = "fprint"
        Me.ToolStripMenuItem14.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(233, 22)
        Me.ToolStripMenuItem14.Text = "&Print"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripSeparator04.Name = "ToolStripMenuItem14"
        Me.ToolStripSeparator04.Size = New System.Drawing.Size(230, 6)
        '
        'fprinterrs
        '
        Me.ToolStripMenuItem17.Name = "fprinterrs"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(233, 22)
        Me.ToolStripMenuItem17.Text = "Recent &Documents"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem03.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem03.Size = New System.Drawing.Size(233, 22)
        Me.ToolStripMenuItem03.Text = "E&xit"
        '
        'editMenuItem31
        '
        Me.EditMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem19, Me.ToolStripMenuItem20, Me.ToolStripMenuItem21, Me.AdvancedMenuItem, Me.ToolStripMenuItem26})
        Me.EditMenuItem.Name = "editMenuItem31"
        Me.EditMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditMenuItem.Text = "Edit"
        '
        'cut
        '
        Me.ToolStripMenuItem19.Name = "cut"
        Me.ToolStripMenuItem19.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(193, 22)
        Me.ToolStripMenuItem19.Text = "Cu&t"
        '
        'copy
        '
        Me.ToolStripMenuItem20.Name = "copy"
        Me.ToolStripMenuItem20.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(193, 22)
        Me.ToolStripMenuItem20.Text = "&Copy"
        '
        'paste
        '
        Me.ToolStripMenuItem21.Name = "paste"
        Me.ToolStripMenuItem21.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(193, 22)
        Me.ToolStripMenuItem21.Text = "&Paste"
        '
        'AutoSpectraToolStripMenuItem
        '
        Me.AdvancedMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewUiMenuItem, Me.FullTtMenuItem, Me.NoTtMenuItem})
        Me.AdvancedMenuItem.Name = "AutoSpectraToolStripMenuItem"
        Me.AdvancedMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.AdvancedMenuItem.Text = "Select &Units"
        '
        'newUIToolStripMenuItem
        '
        Me.NewUiMenuItem.Name = "SIunitsMenu"
        Me.NewUiMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.NewUiMenuItem.Text = "SI"
        '
        'fullswitchstaticview
        '
        Me.FullTtMenuItem.Name = "ImperialunitsMenu"
        Me.FullTtMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.FullTtMenuItem.Text = "US"
        '
        'tabbedmdiMenuItem
        '
        Me.NoTtMenuItem.Name = "SI_DDunitsMenu"
        Me.NoTtMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.NoTtMenuItem.Text = "MKH"
        '
        'AutoslantToolStripMenuItem
        '
        Me.ToolStripMenuItem26.Name = "AutoslantToolStripMenuItem"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(193, 22)
        Me.ToolStripMenuItem26.Text = "Program &Preferences..."
        '
        'viewMenuItem28
        '
        Me.ToolStripMenuItem06.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem07, Me.ToolStripMenuItem35, Me.ToolStripMenuItem09})
        Me.ToolStripMenuItem06.Name = "viewMenuItem28"
        Me.ToolStripMenuItem06.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItem06.Text = "&View"
        '
        'autoslant_on
        '
        Me.ToolStripMenuItem07.Checked = True
        Me.ToolStripMenuItem07.CheckOnClick = True
        Me.ToolStripMenuItem07.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItem07.Name = "autoslant_on"
        Me.ToolStripMenuItem07.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem07.Text = "&Toolbars"
        '
        'autoslant_off
        '
        Me.ToolStripMenuItem35.Checked = True
        Me.ToolStripMenuItem35.CheckOnClick = True
        Me.ToolStripMenuItem35.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItem35.Name = "autoslant_off"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem35.Text = "&Status Bar"
        '
        'SnapoffMenuItem
        '
        Me.ToolStripMenuItem09.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12})
        Me.ToolStripMenuItem09.Name = "SnapoffMenuItem"
        Me.ToolStripMenuItem09.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem09.Text = "&Arrange"
        '
        'AutorientMenuItem
        '
        Me.ToolStripMenuItem10.Name = "AutorientMenuItem"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItem10.Text = "&Cascade"
        '
        'SnaponMenuItem
        '
        Me.ToolStripMenuItem11.Name = "SnaponMenuItem"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItem11.Text = "Tile &Vertical"
        '
        'AutosnapAutoorientientationToolStripMenuItem
        '
        Me.ToolStripMenuItem12.Name = "AutosnapAutoorientientationToolStripMenuItem"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItem12.Text = "Tile &Horizontal"
        '
        'windowMenuItem29
        '
        Me.ToolStripMenuItem16.Name = "windowMenuItem29"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(68, 20)
        Me.ToolStripMenuItem16.Text = "&Windows"
        '
        'helpMenuItem32
        '
        Me.ToolStripMenuItem04.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem33, Me.HelpHeadsMenuItem, Me.ToolStripMenuItem05})
        Me.ToolStripMenuItem04.Name = "helpMenuItem32"
        Me.ToolStripMenuItem04.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItem04.Text = "Help"
        '
        'helpevents
        '
        Me.ToolStripMenuItem33.Image = CType(resources.GetObject("helpevents.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem33.Name = "helpevents"
        Me.ToolStripMenuItem33.ShortcutKeyDisplayString = ""
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripMenuItem33.Text = "Help &Index"
        '
        'HTHeadsToolStripMenuItem
        '
        Me.HelpHeadsMenuItem.Name = "HTHeadsToolStripMenuItem"
        Me.HelpHeadsMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.HelpHeadsMenuItem.Text = "Check for &Updates"
        '
        'htdatabase
        '
        Me.ToolStripMenuItem05.Name = "htdatabase"
        Me.ToolStripMenuItem05.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripMenuItem05.Text = "&About"
        '
        'apodizationtb
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton01, Me.ToolStripButton02, Me.ToolStripButton03, Me.ToolStripButton04, Me.ToolStripSeparator05, Me.ToolStripLabel02, Me.ToolStripTextBox, Me.ToolStripDropDownButton, Me.ToolStripLabel01, Me.ToolStripSeparator01, Me.ToolStripButton05, Me.ToolStripButton06, Me.ToolStripSeparator06, Me.ToolStripButton07})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "toolstrip1"
        Me.ToolStrip.Size = New System.Drawing.Size(786, 25)
        Me.ToolStrip.TabIndex = 9
        Me.ToolStrip.Text = "toolstrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton01.Name = "ToolStripButton1"
        Me.ToolStripButton01.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripButton01.Text = "New"
        '
        'ffopen
        '
        Me.ToolStripButton02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton02.Name = "ffopen"
        Me.ToolStripButton02.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripButton02.Text = "Open"
        '
        'ffsave
        '
        Me.ToolStripButton03.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton03.Name = "ffsave"
        Me.ToolStripButton03.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripButton03.Text = "Save"
        '
        'ffstart
        '
        Me.ToolStripButton04.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton04.Enabled = False
        Me.ToolStripButton04.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton04.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton04.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton04.Name = "ffstart"
        Me.ToolStripButton04.Size = New System.Drawing.Size(55, 22)
        Me.ToolStripButton04.Text = "Start.. "
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator05.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator05.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel02.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel02.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ToolStripLabel02.Name = "ToolStripLabel1"
        Me.ToolStripLabel02.Size = New System.Drawing.Size(125, 22)
        Me.ToolStripLabel02.Text = "Units: "
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox.BackColor = System.Drawing.SystemColors.MenuBar
        Me.ToolStripTextBox.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox.ReadOnly = True
        Me.ToolStripTextBox.Size = New System.Drawing.Size(50, 25)
        '
        'fhelp_1
        '
        Me.ToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem23, Me.ToolStripMenuItem24, Me.ToolStripMenuItem25})
        Me.ToolStripDropDownButton.Name = "fhelp_1"
        Me.ToolStripDropDownButton.Size = New System.Drawing.Size(90, 22)
        Me.ToolStripDropDownButton.Text = "Advanced "
        '
        'hvsedufreq
        '
        Me.ToolStripMenuItem23.Name = "SIunitsButton"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(101, 22)
        Me.ToolStripMenuItem23.Text = "SI"
        '
        'hvsddtk
        '
        Me.ToolStripMenuItem24.Name = "ImperialunitsButton"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(101, 22)
        Me.ToolStripMenuItem24.Text = "US"
        '
        'hvseddpk
        '
        Me.ToolStripMenuItem25.Name = "SI_DDunitsButton"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(101, 22)
        Me.ToolStripMenuItem25.Text = "MKH"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel01.Name = "ToolStripLabel3"
        Me.ToolStripLabel01.Size = New System.Drawing.Size(0, 22)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator01.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator01.Size = New System.Drawing.Size(6, 25)
        '
        'ffprint
        '
        Me.ToolStripButton05.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton05.Image = CType(resources.GetObject("ffprint.Image"), System.Drawing.Image)
        Me.ToolStripButton05.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton05.Name = "ffprint"
        Me.ToolStripButton05.Size = New System.Drawing.Size(115, 22)
        Me.ToolStripButton05.Text = "Previous Step"
        Me.ToolStripButton05.ToolTipText = "Previous Step"
        '
        'ffprintcfg
        '
        Me.ToolStripButton06.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton06.Image = CType(resources.GetObject("ffprintcfg.Image"), System.Drawing.Image)
        Me.ToolStripButton06.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton06.Name = "ffprintcfg"
        Me.ToolStripButton06.Size = New System.Drawing.Size(87, 22)
        Me.ToolStripButton06.Text = "Next Step"
        Me.ToolStripButton06.ToolTipText = "Next Step"
        '
        'ffprintrslts
        '
        Me.ToolStripButton07.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton07.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton07.Image = CType(resources.GetObject("ffprintrslts.Image"), System.Drawing.Image)
        Me.ToolStripButton07.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton07.Name = "ffprintrslts"
        Me.ToolStripButton07.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton07.Text = "Help"
        Me.ToolStripButton07.ToolTipText = "Help"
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
        Me.ToolStripSeparator06.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator06.Size = New System.Drawing.Size(6, 25)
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
