Partial Class calcform
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabPageImportLibASPI As System.Windows.Forms.TabPage
    Friend WithEvents txtImportASPI As System.Windows.Forms.TextBox
    Friend WithEvents lblASPI As System.Windows.Forms.Label
    Friend WithEvents chkASPI As System.Windows.Forms.CheckBox
    Friend WithEvents TreeViews As System.Windows.Forms.TreeView
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents salesweb As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GetOpenButton As System.Windows.Forms.Button
    Friend WithEvents rtbVar As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPageAdvFilters As System.Windows.Forms.TabPage
    Friend WithEvents lblXunits As System.Windows.Forms.Label
    Friend WithEvents HelpPic4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblLabels As System.Windows.Forms.Label
    Friend WithEvents TabPageMolecularSpecies As System.Windows.Forms.TabPage
    Friend WithEvents SetSaveButton As System.Windows.Forms.Button
    Friend WithEvents GetPrintButton As System.Windows.Forms.Button
    Friend WithEvents GetChart As Gigasoft.ProEssentials.Pesgo
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxP2 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtQ3 As System.Windows.Forms.TextBox
    Friend WithEvents txtE3 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxIsoSpeciesStepOpt As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.TextBox
    Friend WithEvents lblMaxPercent As System.Windows.Forms.Label
    Friend WithEvents lblMolecInfo1 As System.Windows.Forms.Label
    Friend WithEvents lblMolecInfo2 As System.Windows.Forms.Label
    Friend WithEvents lblMolecInfo3 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxs7 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents TabPageAbsCoef As System.Windows.Forms.TabPage
    Friend WithEvents SetCopyButton As System.Windows.Forms.Button
    Friend WithEvents SetPasteButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbLineShape7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents txtStrCont7 As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents txtPress7 As System.Windows.Forms.TextBox
    Friend WithEvents txtFactor7 As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemper7 As System.Windows.Forms.TextBox
    Friend WithEvents EventLabel1 As System.Windows.Forms.Label
    Friend WithEvents Group3 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelAB As System.Windows.Forms.Label
    Friend WithEvents TextBoxN As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxO As System.Windows.Forms.TextBox
    Friend WithEvents LabelAC As System.Windows.Forms.Label
    Friend WithEvents TextBoxP As System.Windows.Forms.TextBox
    Friend WithEvents LabelAD As System.Windows.Forms.Label
    Friend WithEvents GetInputBox As System.Windows.Forms.TextBox
    Friend WithEvents GetStatusLabel As System.Windows.Forms.Label
    Friend WithEvents LabelAA As System.Windows.Forms.Label
    Friend WithEvents ComboBoxA As System.Windows.Forms.ComboBox
    Friend WithEvents Picture4 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab6 As System.Windows.Forms.TabPage
    Friend WithEvents GetExportButton As System.Windows.Forms.Button
    Friend WithEvents SetImportButton As System.Windows.Forms.Button
    Friend WithEvents Group8 As System.Windows.Forms.GroupBox
    Friend WithEvents EventLabel9 As System.Windows.Forms.Label
    Friend WithEvents ChangeTextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents KeyTextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents ChoiceCombo15 As System.Windows.Forms.ComboBox
    Friend WithEvents Group16 As System.Windows.Forms.GroupBox
    Friend WithEvents EventLabel17 As System.Windows.Forms.Label
    Friend WithEvents KeyTextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents lblUnits As System.Windows.Forms.Label
    Friend WithEvents Group20 As System.Windows.Forms.GroupBox
    Friend WithEvents ChoiceCombo25 As System.Windows.Forms.ComboBox
    Friend WithEvents EventLabel26 As System.Windows.Forms.Label
    Friend WithEvents EventLabel27 As System.Windows.Forms.Label
    Friend WithEvents EventLabel28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents KeyTextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents KeyTextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents KeyTextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents EventLabel33 As System.Windows.Forms.Label
    Friend WithEvents EventLabel34 As System.Windows.Forms.Label
    Friend WithEvents EventLabel35 As System.Windows.Forms.Label
    Friend WithEvents EventLabel36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents KeyTextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents KeyTextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents KeyTextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents KeyTextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents Group42 As System.Windows.Forms.GroupBox
    Friend WithEvents EventLabel43 As System.Windows.Forms.Label
    Friend WithEvents EventLabel44 As System.Windows.Forms.Label
    Friend WithEvents KeyTextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents KeyTextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents OptionRadio47 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckRadio48 As System.Windows.Forms.RadioButton
    Friend WithEvents Picture49 As System.Windows.Forms.PictureBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Group51 As System.Windows.Forms.GroupBox
    Friend WithEvents EventLabel52 As System.Windows.Forms.Label
    Friend WithEvents KeyTextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents ChangeTextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TabPageA As System.Windows.Forms.TabPage
    Friend WithEvents GetClearButton As System.Windows.Forms.Button
    Friend WithEvents GetUndoButton As System.Windows.Forms.Button
    Friend WithEvents GroupBoxA As System.Windows.Forms.GroupBox
    Friend WithEvents LabelB As System.Windows.Forms.Label
    Friend WithEvents TextBoxA As System.Windows.Forms.TextBox
    Friend WithEvents LabelC As System.Windows.Forms.Label
    Friend WithEvents TextBoxB As System.Windows.Forms.TextBox
    Friend WithEvents LabelD As System.Windows.Forms.Label
    Friend WithEvents TextBoxC As System.Windows.Forms.TextBox
    Friend WithEvents LabelE As System.Windows.Forms.Label
    Friend WithEvents TextBoxD As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxB As System.Windows.Forms.GroupBox
    Friend WithEvents LabelF As System.Windows.Forms.Label
    Friend WithEvents TextBoxE As System.Windows.Forms.TextBox
    Friend WithEvents LabelG As System.Windows.Forms.Label
    Friend WithEvents TextBoxF As System.Windows.Forms.TextBox
    Friend WithEvents LabelH As System.Windows.Forms.Label
    Friend WithEvents TextBoxG As System.Windows.Forms.TextBox
    Friend WithEvents LabelI As System.Windows.Forms.Label
    Friend WithEvents TextBoxH As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxC As System.Windows.Forms.GroupBox
    Friend WithEvents LabelJ As System.Windows.Forms.Label
    Friend WithEvents LabelK As System.Windows.Forms.Label
    Friend WithEvents TextBoxI As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxJ As System.Windows.Forms.TextBox
    Friend WithEvents LabelL As System.Windows.Forms.Label
    Friend WithEvents RadioButtonA As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonB As System.Windows.Forms.RadioButton
    Friend WithEvents LabelM As System.Windows.Forms.Label
    Friend WithEvents LabelN As System.Windows.Forms.Label
    Friend WithEvents LabelO As System.Windows.Forms.Label
    Friend WithEvents LabelP As System.Windows.Forms.Label
    Friend WithEvents PictureBoxA As System.Windows.Forms.PictureBox
    Friend WithEvents LabelQ As System.Windows.Forms.Label
    Friend WithEvents TabPageB As System.Windows.Forms.TabPage
    Friend WithEvents GetRedoButton As System.Windows.Forms.Button
    Friend WithEvents GetHelpButton As System.Windows.Forms.Button
    Friend WithEvents ButtonA As System.Windows.Forms.Button
    Friend WithEvents RichTextBoxA As System.Windows.Forms.RichTextBox
    Friend WithEvents PictureBoxB As System.Windows.Forms.PictureBox
    Friend WithEvents LabelR As System.Windows.Forms.Label
    Friend WithEvents TabPageC As System.Windows.Forms.TabPage
    Friend WithEvents GetCloseButton As System.Windows.Forms.Button
    Friend WithEvents LabelS As System.Windows.Forms.Label
    Friend WithEvents LabelT As System.Windows.Forms.Label
    Friend WithEvents LabelU As System.Windows.Forms.Label
    Friend WithEvents LabelV As System.Windows.Forms.Label
    Friend WithEvents LabelW As System.Windows.Forms.Label
    Friend WithEvents TextBoxK As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxM As System.Windows.Forms.TextBox
    Friend WithEvents LabelX As System.Windows.Forms.Label
    Friend WithEvents ButtonB As System.Windows.Forms.Button
    Friend WithEvents LabelY As System.Windows.Forms.Label
    Friend WithEvents LabelZ As System.Windows.Forms.Label
    Friend WithEvents PictureBoxC As System.Windows.Forms.PictureBox
    Friend WithEvents TabPageD As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBoxB As System.Windows.Forms.RichTextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(calcform))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me._components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TabPageImportLibASPI = New System.Windows.Forms.TabPage
        Me.txtImportASPI = New System.Windows.Forms.TextBox
        Me.lblASPI = New System.Windows.Forms.Label
        Me.chkASPI = New System.Windows.Forms.CheckBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me._components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.TreeViews = New System.Windows.Forms.TreeView
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.salesweb = New System.Windows.Forms.PictureBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GetOpenButton = New System.Windows.Forms.Button
        Me.rtbVar = New System.Windows.Forms.RichTextBox
        Me.TabPageAdvFilters = New System.Windows.Forms.TabPage
        Me.lblXunits = New System.Windows.Forms.Label
        Me.HelpPic4 = New System.Windows.Forms.PictureBox
        Me.lblLabels = New System.Windows.Forms.Label
        Me.TabPageMolecularSpecies = New System.Windows.Forms.TabPage
        Me.SetSaveButton = New System.Windows.Forms.Button
        Me.GetPrintButton = New System.Windows.Forms.Button
        Me.GetChart = New Gigasoft.ProEssentials.Pesgo
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.txtMaxP2 = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtQ3 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtE3 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.ComboBoxIsoSpeciesStepOpt = New System.Windows.Forms.TextBox
        Me.PictureBox6 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblMaxPercent = New System.Windows.Forms.Label
        Me.lblMolecInfo1 = New System.Windows.Forms.Label
        Me.lblMolecInfo2 = New System.Windows.Forms.Label
        Me.lblMolecInfo3 = New System.Windows.Forms.Label
        Me.ComboBoxs7 = New System.Windows.Forms.ComboBox
        Me.PictureBox21 = New System.Windows.Forms.PictureBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.TabPageAbsCoef = New System.Windows.Forms.TabPage
        Me.SetCopyButton = New System.Windows.Forms.Button
        Me.SetPasteButton = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.cmbLineShape7 = New System.Windows.Forms.ComboBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.txtStrCont7 = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.txtPress7 = New System.Windows.Forms.TextBox
        Me.txtFactor7 = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.TextBox
        Me.txtTemper7 = New System.Windows.Forms.TextBox
        Me.EventLabel1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Group3 = New System.Windows.Forms.GroupBox
        Me.LabelAB = New System.Windows.Forms.Label
        Me.TextBoxN = New System.Windows.Forms.TextBox
        Me.TextBoxO = New System.Windows.Forms.TextBox
        Me.LabelAC = New System.Windows.Forms.Label
        Me.TextBoxP = New System.Windows.Forms.TextBox
        Me.LabelAD = New System.Windows.Forms.Label
        Me.GetInputBox = New System.Windows.Forms.TextBox
        Me.GetStatusLabel = New System.Windows.Forms.Label
        Me.LabelAA = New System.Windows.Forms.Label
        Me.ComboBoxA = New System.Windows.Forms.ComboBox
        Me.Picture4 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Tab6 = New System.Windows.Forms.TabPage
        Me.GetExportButton = New System.Windows.Forms.Button
        Me.SetImportButton = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Group8 = New System.Windows.Forms.GroupBox
        Me.EventLabel9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.ChangeTextBox13 = New System.Windows.Forms.TextBox
        Me.KeyTextBox14 = New System.Windows.Forms.TextBox
        Me.ChoiceCombo15 = New System.Windows.Forms.ComboBox
        Me.Group16 = New System.Windows.Forms.GroupBox
        Me.EventLabel17 = New System.Windows.Forms.Label
        Me.KeyTextBox18 = New System.Windows.Forms.TextBox
        Me.lblUnits = New System.Windows.Forms.Label
        Me.Group20 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.ChoiceCombo25 = New System.Windows.Forms.ComboBox
        Me.EventLabel26 = New System.Windows.Forms.Label
        Me.EventLabel27 = New System.Windows.Forms.Label
        Me.EventLabel28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.KeyTextBox30 = New System.Windows.Forms.TextBox
        Me.KeyTextBox31 = New System.Windows.Forms.TextBox
        Me.KeyTextBox32 = New System.Windows.Forms.TextBox
        Me.EventLabel33 = New System.Windows.Forms.Label
        Me.EventLabel34 = New System.Windows.Forms.Label
        Me.EventLabel35 = New System.Windows.Forms.Label
        Me.EventLabel36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.KeyTextBox38 = New System.Windows.Forms.TextBox
        Me.KeyTextBox39 = New System.Windows.Forms.TextBox
        Me.KeyTextBox40 = New System.Windows.Forms.TextBox
        Me.KeyTextBox41 = New System.Windows.Forms.TextBox
        Me.Group42 = New System.Windows.Forms.GroupBox
        Me.EventLabel43 = New System.Windows.Forms.Label
        Me.EventLabel44 = New System.Windows.Forms.Label
        Me.KeyTextBox45 = New System.Windows.Forms.TextBox
        Me.KeyTextBox46 = New System.Windows.Forms.TextBox
        Me.OptionRadio47 = New System.Windows.Forms.RadioButton
        Me.CheckRadio48 = New System.Windows.Forms.RadioButton
        Me.Picture49 = New System.Windows.Forms.PictureBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Group51 = New System.Windows.Forms.GroupBox
        Me.EventLabel52 = New System.Windows.Forms.Label
        Me.KeyTextBox53 = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.ChangeTextBox55 = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.TabPageA = New System.Windows.Forms.TabPage
        Me.GetClearButton = New System.Windows.Forms.Button
        Me.GetUndoButton = New System.Windows.Forms.Button
        Me.GroupBoxA = New System.Windows.Forms.GroupBox
        Me.LabelB = New System.Windows.Forms.Label
        Me.TextBoxA = New System.Windows.Forms.TextBox
        Me.LabelC = New System.Windows.Forms.Label
        Me.TextBoxB = New System.Windows.Forms.TextBox
        Me.LabelD = New System.Windows.Forms.Label
        Me.TextBoxC = New System.Windows.Forms.TextBox
        Me.LabelE = New System.Windows.Forms.Label
        Me.TextBoxD = New System.Windows.Forms.TextBox
        Me.GroupBoxB = New System.Windows.Forms.GroupBox
        Me.LabelF = New System.Windows.Forms.Label
        Me.TextBoxE = New System.Windows.Forms.TextBox
        Me.LabelG = New System.Windows.Forms.Label
        Me.TextBoxF = New System.Windows.Forms.TextBox
        Me.LabelH = New System.Windows.Forms.Label
        Me.TextBoxG = New System.Windows.Forms.TextBox
        Me.LabelI = New System.Windows.Forms.Label
        Me.TextBoxH = New System.Windows.Forms.TextBox
        Me.GroupBoxC = New System.Windows.Forms.GroupBox
        Me.LabelJ = New System.Windows.Forms.Label
        Me.LabelK = New System.Windows.Forms.Label
        Me.TextBoxI = New System.Windows.Forms.TextBox
        Me.TextBoxJ = New System.Windows.Forms.TextBox
        Me.LabelL = New System.Windows.Forms.Label
        Me.RadioButtonA = New System.Windows.Forms.RadioButton
        Me.RadioButtonB = New System.Windows.Forms.RadioButton
        Me.LabelM = New System.Windows.Forms.Label
        Me.LabelN = New System.Windows.Forms.Label
        Me.LabelO = New System.Windows.Forms.Label
        Me.LabelP = New System.Windows.Forms.Label
        Me.PictureBoxA = New System.Windows.Forms.PictureBox
        Me.LabelQ = New System.Windows.Forms.Label
        Me.TabPageB = New System.Windows.Forms.TabPage
        Me.GetRedoButton = New System.Windows.Forms.Button
        Me.GetHelpButton = New System.Windows.Forms.Button
        Me.ButtonA = New System.Windows.Forms.Button
        Me.RichTextBoxA = New System.Windows.Forms.RichTextBox
        Me.PictureBoxB = New System.Windows.Forms.PictureBox
        Me.LabelR = New System.Windows.Forms.Label
        Me.TabPageC = New System.Windows.Forms.TabPage
        Me.GetCloseButton = New System.Windows.Forms.Button
        Me.LabelS = New System.Windows.Forms.Label
        Me.LabelT = New System.Windows.Forms.Label
        Me.LabelU = New System.Windows.Forms.Label
        Me.LabelV = New System.Windows.Forms.Label
        Me.LabelW = New System.Windows.Forms.Label
        Me.TextBoxK = New System.Windows.Forms.TextBox
        Me.TextBoxL = New System.Windows.Forms.TextBox
        Me.TextBoxM = New System.Windows.Forms.TextBox
        Me.LabelX = New System.Windows.Forms.Label
        Me.ButtonB = New System.Windows.Forms.Button
        Me.LabelY = New System.Windows.Forms.Label
        Me.LabelZ = New System.Windows.Forms.Label
        Me.PictureBoxC = New System.Windows.Forms.PictureBox
        Me.TabPageD = New System.Windows.Forms.TabPage
        Me.RichTextBoxB = New System.Windows.Forms.RichTextBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.salesweb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPageAdvFilters.SuspendLayout()
        CType(Me.HelpPic4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageMolecularSpecies.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageAbsCoef.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Group3.SuspendLayout()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab6.SuspendLayout()
        Me.Group8.SuspendLayout()
        Me.Group16.SuspendLayout()
        Me.Group20.SuspendLayout()
        Me.Group42.SuspendLayout()
        CType(Me.Picture49, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group51.SuspendLayout()
        Me.TabPageA.SuspendLayout()
        Me.GroupBoxA.SuspendLayout()
        Me.GroupBoxB.SuspendLayout()
        Me.GroupBoxC.SuspendLayout()
        CType(Me.PictureBoxA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageB.SuspendLayout()
        CType(Me.PictureBoxB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageC.SuspendLayout()
        CType(Me.PictureBoxC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageD.SuspendLayout()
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
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 569)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(234, 28)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'TabPageImportLibASPI
        '
        Me.TabPageImportLibASPI.Location = New System.Drawing.Point(4, 22)
        Me.TabPageImportLibASPI.Name = "TabPageImportLibASPI"
        Me.TabPageImportLibASPI.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageImportLibASPI.Size = New System.Drawing.Size(403, 406)
        Me.TabPageImportLibASPI.TabIndex = 0
        Me.TabPageImportLibASPI.Text = "Import Collision Broadened "
        Me.TabPageImportLibASPI.UseVisualStyleBackColor = True
        '
        'txtImportASPI
        '
        Me.txtImportASPI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtImportASPI.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtImportASPI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportASPI.Location = New System.Drawing.Point(3, 80)
        Me.txtImportASPI.Multiline = True
        Me.txtImportASPI.Name = "txtImportASPI"
        Me.txtImportASPI.ReadOnly = True
        Me.txtImportASPI.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtImportASPI.Size = New System.Drawing.Size(227, 41)
        Me.txtImportASPI.TabIndex = 2
        Me.txtImportASPI.WordWrap = False
        '
        'lblASPI
        '
        Me.lblASPI.AutoSize = True
        Me.lblASPI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblASPI.Location = New System.Drawing.Point(3, 61)
        Me.lblASPI.Name = "lblASPI"
        Me.lblASPI.Size = New System.Drawing.Size(102, 13)
        Me.lblASPI.TabIndex = 0
        Me.lblASPI.Text = "Part number:"
        '
        'chkASPI
        '
        Me.chkASPI.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkASPI.AutoSize = True
        Me.chkASPI.BackColor = System.Drawing.SystemColors.Window
        Me.chkASPI.Location = New System.Drawing.Point(143, 128)
        Me.chkASPI.Name = "chkASPI"
        Me.chkASPI.Size = New System.Drawing.Size(87, 17)
        Me.chkASPI.TabIndex = 1
        Me.chkASPI.Text = "Rating mode"
        Me.ToolTip1.SetToolTip(Me.chkASPI, "Check this box to calculate in rating mode.")
        Me.chkASPI.UseVisualStyleBackColor = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'TreeViews
        '
        Me.TreeViews.AllowDrop = True
        Me.TreeViews.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeViews.BackColor = System.Drawing.SystemColors.Window
        Me.TreeViews.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeViews.Cursor = System.Windows.Forms.Cursors.Default
        Me.TreeViews.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeViews.HideSelection = False
        Me.TreeViews.Location = New System.Drawing.Point(3, 149)
        Me.TreeViews.Name = "TreeViews"
        Me.TreeViews.Size = New System.Drawing.Size(227, 414)
        Me.TreeViews.TabIndex = 3
        '
        'cmdSearch
        '
        Me.cmdSearch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(4, 125)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(29, 20)
        Me.cmdSearch.TabIndex = 11
        Me.cmdSearch.Tag = String.Empty
        Me.cmdSearch.Text = "<<"
        Me.ToolTip1.SetToolTip(Me.cmdSearch, "Click this button to hide or show the left panel.")
        Me.cmdSearch.UseVisualStyleBackColor = False
        '
        'salesweb
        '
        Me.salesweb.BackColor = System.Drawing.Color.White
        Me.salesweb.Dock = System.Windows.Forms.DockStyle.Top
        Me.salesweb.Image = CType(resources.GetObject("salesweb.Image"), System.Drawing.Image)
        Me.salesweb.Location = New System.Drawing.Point(0, 0)
        Me.salesweb.Name = "salesweb"
        Me.salesweb.Size = New System.Drawing.Size(234, 52)
        Me.salesweb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.salesweb.TabIndex = 9
        Me.salesweb.TabStop = False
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.PictureBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.salesweb)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeViews)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkASPI)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtImportASPI)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblASPI)
        Me.SplitContainer1.Panel1MinSize = 236
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.SystemColors.MenuBar
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl2)
        Me.SplitContainer1.Size = New System.Drawing.Size(843, 599)
        Me.SplitContainer1.SplitterDistance = 236
        Me.SplitContainer1.TabIndex = 1
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPageAdvFilters)
        Me.TabControl2.Controls.Add(Me.TabPageMolecularSpecies)
        Me.TabControl2.Controls.Add(Me.TabPageAbsCoef)
        Me.TabControl2.Controls.Add(Me.Tab6)
        Me.TabControl2.Controls.Add(Me.TabPageA)
        Me.TabControl2.Controls.Add(Me.TabPageB)
        Me.TabControl2.Controls.Add(Me.TabPageC)
        Me.TabControl2.Controls.Add(Me.TabPageD)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(601, 597)
        Me.TabControl2.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Window
        Me.TabPage1.Controls.Add(Me.GetOpenButton)
        Me.TabPage1.Controls.Add(Me.rtbVar)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = StringTable.GetString(-1645770796)
        Me.TabPage1.Size = New System.Drawing.Size(593, 571)
        Me.TabPage1.TabIndex = 6
        Me.TabPage1.Text = "Introduction"
        '
        'GetOpenButton
        '
        Me.GetOpenButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetOpenButton.BackColor = System.Drawing.SystemColors.Control
        Me.GetOpenButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GetOpenButton.Location = New System.Drawing.Point(537, 550)
        Me.GetOpenButton.Name = "cmdCalculate"
        Me.GetOpenButton.Size = New System.Drawing.Size(55, 20)
        Me.GetOpenButton.TabIndex = 17
        Me.GetOpenButton.Text = "Next >"
        Me.GetOpenButton.UseVisualStyleBackColor = False
        '
        'rtbVar
        '
        Me.rtbVar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbVar.BackColor = System.Drawing.Color.White
        Me.rtbVar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbVar.Location = New System.Drawing.Point(3, 0)
        Me.rtbVar.Name = "rtbVar"
        Me.rtbVar.ReadOnly = True
        Me.rtbVar.Size = New System.Drawing.Size(577, 558)
        Me.rtbVar.TabIndex = 0
        Me.rtbVar.Tag = String.Empty
        Me.rtbVar.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TabPageAdvFilters
        '
        Me.TabPageAdvFilters.AutoScroll = True
        Me.TabPageAdvFilters.BackColor = System.Drawing.SystemColors.Window
        Me.TabPageAdvFilters.Controls.Add(Me.lblXunits)
        Me.TabPageAdvFilters.Controls.Add(Me.HelpPic4)
        Me.TabPageAdvFilters.Controls.Add(Me.lblLabels)
        Me.TabPageAdvFilters.ImageIndex = 1
        Me.TabPageAdvFilters.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAdvFilters.Name = StringTable.GetString(-1645771704)
        Me.TabPageAdvFilters.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageAdvFilters.Size = New System.Drawing.Size(593, 571)
        Me.TabPageAdvFilters.TabIndex = 0
        Me.TabPageAdvFilters.Text = "Revamp"
        '
        'lblXunits
        '
        Me.lblXunits.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXunits.Location = New System.Drawing.Point(43, 59)
        Me.lblXunits.Name = "lblXunits"
        Me.lblXunits.Size = New System.Drawing.Size(487, 131)
        Me.lblXunits.TabIndex = 18
        Me.lblXunits.Text = "Some information will go here..."
        '
        'HelpPic4
        '
        Me.HelpPic4.Image = CType(resources.GetObject("HelpPic4.Image"), System.Drawing.Image)
        Me.HelpPic4.Location = New System.Drawing.Point(0, 0)
        Me.HelpPic4.Name = "HelpPic4"
        Me.HelpPic4.Size = New System.Drawing.Size(32, 32)
        Me.HelpPic4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.HelpPic4.TabIndex = 17
        Me.HelpPic4.TabStop = False
        '
        'lblLabels
        '
        Me.lblLabels.AutoSize = True
        Me.lblLabels.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabels.Location = New System.Drawing.Point(38, 3)
        Me.lblLabels.Name = "lblLabels"
        Me.lblLabels.Size = New System.Drawing.Size(80, 13)
        Me.lblLabels.TabIndex = 0
        Me.lblLabels.Text = "Revamp"
        '
        'TabPageMolecularSpecies
        '
        Me.TabPageMolecularSpecies.AutoScroll = True
        Me.TabPageMolecularSpecies.BackColor = System.Drawing.SystemColors.Window
        Me.TabPageMolecularSpecies.Controls.Add(Me.SetSaveButton)
        Me.TabPageMolecularSpecies.Controls.Add(Me.GetPrintButton)
        Me.TabPageMolecularSpecies.Controls.Add(Me.GetChart)
        Me.TabPageMolecularSpecies.Controls.Add(Me.TextBox1)
        Me.TabPageMolecularSpecies.Controls.Add(Me.txtMaxP2)
        Me.TabPageMolecularSpecies.Controls.Add(Me.GroupBox4)
        Me.TabPageMolecularSpecies.Controls.Add(Me.lblMaxPercent)
        Me.TabPageMolecularSpecies.Controls.Add(Me.lblMolecInfo1)
        Me.TabPageMolecularSpecies.Controls.Add(Me.lblMolecInfo2)
        Me.TabPageMolecularSpecies.Controls.Add(Me.lblMolecInfo3)
        Me.TabPageMolecularSpecies.Controls.Add(Me.ComboBoxs7)
        Me.TabPageMolecularSpecies.Controls.Add(Me.PictureBox21)
        Me.TabPageMolecularSpecies.Controls.Add(Me.Label70)
        Me.TabPageMolecularSpecies.Controls.Add(Me.Label71)
        Me.TabPageMolecularSpecies.ImageIndex = 2
        Me.TabPageMolecularSpecies.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMolecularSpecies.Name = StringTable.GetString(-1645771552)
        Me.TabPageMolecularSpecies.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageMolecularSpecies.Size = New System.Drawing.Size(593, 571)
        Me.TabPageMolecularSpecies.TabIndex = 1
        Me.TabPageMolecularSpecies.Text = "Calculation"
        '
        'SetSaveButton
        '
        Me.SetSaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetSaveButton.BackColor = System.Drawing.SystemColors.Control
        Me.SetSaveButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SetSaveButton.Location = New System.Drawing.Point(477, 550)
        Me.SetSaveButton.Name = "cmdEdit"
        Me.SetSaveButton.Size = New System.Drawing.Size(55, 20)
        Me.SetSaveButton.TabIndex = 30
        Me.SetSaveButton.Text = "< Previous"
        Me.SetSaveButton.UseVisualStyleBackColor = False
        '
        'GetPrintButton
        '
        Me.GetPrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetPrintButton.BackColor = System.Drawing.SystemColors.Control
        Me.GetPrintButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GetPrintButton.Location = New System.Drawing.Point(537, 550)
        Me.GetPrintButton.Name = "cmdCalculateIsoSpecies"
        Me.GetPrintButton.Size = New System.Drawing.Size(55, 20)
        Me.GetPrintButton.TabIndex = 29
        Me.GetPrintButton.Text = "Next >"
        Me.GetPrintButton.UseVisualStyleBackColor = False
        '
        'GetChart
        '
        Me.GetChart.Location = New System.Drawing.Point(81, 33)
        Me.GetChart.Name = "OpenCAnViewAsps"
        Me.GetChart.Size = New System.Drawing.Size(506, 276)
        Me.GetChart.TabIndex = 28
        Me.GetChart.Text = "OpenCAnViewAsps"
        Me.GetChart.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(476, 325)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(58, 20)
        Me.TextBox1.TabIndex = 9
        '
        'txtMaxP2
        '
        Me.txtMaxP2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtMaxP2.Location = New System.Drawing.Point(230, 325)
        Me.txtMaxP2.Name = "txtMaxP2"
        Me.txtMaxP2.ReadOnly = True
        Me.txtMaxP2.Size = New System.Drawing.Size(69, 20)
        Me.txtMaxP2.TabIndex = 6
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.txtQ3)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.txtE3)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.ComboBoxIsoSpeciesStepOpt)
        Me.GroupBox4.Controls.Add(Me.PictureBox6)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 351)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(579, 196)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Calculated values"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(334, 78)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(29, 13)
        Me.Label36.TabIndex = 11
        Me.Label36.Tag = StringTable.GetString(-1645771265)
        Me.Label36.Text = "unlock"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(534, 49)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 13)
        Me.Label27.TabIndex = 8
        Me.Label27.Tag = StringTable.GetString(-1645771265)
        Me.Label27.Text = "unlock"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(352, 49)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(112, 13)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "Nozzle pressure drop:"
        '
        'txtQ3
        '
        Me.txtQ3.BackColor = System.Drawing.SystemColors.Control
        Me.txtQ3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtQ3.Location = New System.Drawing.Point(473, 46)
        Me.txtQ3.Name = "txtQ3"
        Me.txtQ3.ReadOnly = True
        Me.txtQ3.Size = New System.Drawing.Size(55, 20)
        Me.txtQ3.TabIndex = 7
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(61, 78)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(151, 13)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Total pressure drop:"
        '
        'txtE3
        '
        Me.txtE3.BackColor = System.Drawing.SystemColors.Control
        Me.txtE3.Location = New System.Drawing.Point(224, 75)
        Me.txtE3.Name = "txtE3"
        Me.txtE3.ReadOnly = True
        Me.txtE3.Size = New System.Drawing.Size(104, 20)
        Me.txtE3.TabIndex = 10
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(299, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(66, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Tag = StringTable.GetString(-1645770024)
        Me.Label18.Text = "Multiplier E1: "
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Window
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(143, 112)
        Me.Label17.Multiline = True
        Me.Label17.Name = "Label17"
        Me.Label17.ReadOnly = True
        Me.Label17.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Label17.Size = New System.Drawing.Size(385, 78)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "Maximum line intensity (Emax) associated with the specie(s) in the filtered condi" & _
            "tions will display here when you select Use Filtered Lines while importing Libra" & _
            "ry."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 112)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(131, 15)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "Recommendations"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(90, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(122, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Bundle pressure drop:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(84, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Tubeside HTC:"
        '
        'ComboBoxIsoSpeciesStepOpt
        '
        Me.ComboBoxIsoSpeciesStepOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ComboBoxIsoSpeciesStepOpt.Location = New System.Drawing.Point(224, 46)
        Me.ComboBoxIsoSpeciesStepOpt.Name = "CrossFlowPresDropInput"
        Me.ComboBoxIsoSpeciesStepOpt.ReadOnly = True
        Me.ComboBoxIsoSpeciesStepOpt.Size = New System.Drawing.Size(69, 20)
        Me.ComboBoxIsoSpeciesStepOpt.TabIndex = 4
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictureBox6.Location = New System.Drawing.Point(224, 18)
        Me.PictureBox6.Name = "TubesideHTChiTRANInput"
        Me.PictureBox6.ReadOnly = True
        Me.PictureBox6.Size = New System.Drawing.Size(69, 20)
        Me.PictureBox6.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(299, 49)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 5
        Me.Label15.Tag = StringTable.GetString(-1645771265)
        Me.Label15.Text = "unlock"
        '
        'lblMaxPercent
        '
        Me.lblMaxPercent.AutoSize = True
        Me.lblMaxPercent.BackColor = System.Drawing.Color.Transparent
        Me.lblMaxPercent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMaxPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxPercent.ForeColor = System.Drawing.Color.Black
        Me.lblMaxPercent.Location = New System.Drawing.Point(305, 328)
        Me.lblMaxPercent.Name = "lblMaxPercent"
        Me.lblMaxPercent.Size = New System.Drawing.Size(29, 13)
        Me.lblMaxPercent.TabIndex = 7
        Me.lblMaxPercent.Tag = StringTable.GetString(-1645771265)
        Me.lblMaxPercent.Text = "unlock"
        '
        'lblMolecInfo1
        '
        Me.lblMolecInfo1.Location = New System.Drawing.Point(4, 49)
        Me.lblMolecInfo1.Name = "lblMolecInfo1"
        Me.lblMolecInfo1.Size = New System.Drawing.Size(69, 48)
        Me.lblMolecInfo1.TabIndex = 2
        Me.lblMolecInfo1.Text = ""
        '
        'lblMolecInfo2
        '
        Me.lblMolecInfo2.Location = New System.Drawing.Point(96, 316)
        Me.lblMolecInfo2.Name = "lblMolecInfo2"
        Me.lblMolecInfo2.Size = New System.Drawing.Size(128, 29)
        Me.lblMolecInfo2.TabIndex = 5
        Me.lblMolecInfo2.Text = ""
        '
        'lblMolecInfo3
        '
        Me.lblMolecInfo3.AutoSize = True
        Me.lblMolecInfo3.Location = New System.Drawing.Point(373, 328)
        Me.lblMolecInfo3.Name = "lblMolecInfo3"
        Me.lblMolecInfo3.Size = New System.Drawing.Size(97, 13)
        Me.lblMolecInfo3.TabIndex = 8
        Me.lblMolecInfo3.Text = ""
        '
        'ComboBoxs7
        '
        Me.ComboBoxs7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxs7.FormattingEnabled = True
        Me.ComboBoxs7.Location = New System.Drawing.Point(6, 100)
        Me.ComboBoxs7.Name = "ComboBoxs7"
        Me.ComboBoxs7.Size = New System.Drawing.Size(68, 21)
        Me.ComboBoxs7.TabIndex = 3
        '
        'PictureBox21
        '
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox21.TabIndex = 17
        Me.PictureBox21.TabStop = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(31, 3)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(88, 13)
        Me.Label70.TabIndex = 0
        Me.Label70.Text = "Calculation"
        '
        'Label71
        '
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(81, 33)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(506, 276)
        Me.Label71.TabIndex = 27
        Me.Label71.Text = "The graph appears after the calculation has run."
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPageAbsCoef
        '
        Me.TabPageAbsCoef.AutoScroll = True
        Me.TabPageAbsCoef.BackColor = System.Drawing.SystemColors.Window
        Me.TabPageAbsCoef.Controls.Add(Me.SetCopyButton)
        Me.TabPageAbsCoef.Controls.Add(Me.SetPasteButton)
        Me.TabPageAbsCoef.Controls.Add(Me.GroupBox7)
        Me.TabPageAbsCoef.Controls.Add(Me.Group3)
        Me.TabPageAbsCoef.Controls.Add(Me.Picture4)
        Me.TabPageAbsCoef.Controls.Add(Me.Label5)
        Me.TabPageAbsCoef.ImageIndex = 4
        Me.TabPageAbsCoef.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAbsCoef.Name = StringTable.GetString(-1645770432)
        Me.TabPageAbsCoef.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageAbsCoef.Size = New System.Drawing.Size(593, 571)
        Me.TabPageAbsCoef.TabIndex = 2
        Me.TabPageAbsCoef.Text = "Geometry"
        '
        'SetCopyButton
        '
        Me.SetCopyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetCopyButton.BackColor = System.Drawing.SystemColors.Control
        Me.SetCopyButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SetCopyButton.Location = New System.Drawing.Point(477, 550)
        Me.SetCopyButton.Name = "SelectedSpeciesMenu7"
        Me.SetCopyButton.Size = New System.Drawing.Size(55, 20)
        Me.SetCopyButton.TabIndex = 20
        Me.SetCopyButton.Text = "< Previous"
        Me.SetCopyButton.UseVisualStyleBackColor = False
        '
        'SetPasteButton
        '
        Me.SetPasteButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetPasteButton.BackColor = System.Drawing.SystemColors.Control
        Me.SetPasteButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SetPasteButton.Location = New System.Drawing.Point(537, 550)
        Me.SetPasteButton.Name = "cmdCalcAbsCoef"
        Me.SetPasteButton.Size = New System.Drawing.Size(55, 20)
        Me.SetPasteButton.TabIndex = 19
        Me.SetPasteButton.Text = "Next >"
        Me.SetPasteButton.UseVisualStyleBackColor = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cmbLineShape7)
        Me.GroupBox7.Controls.Add(Me.Label78)
        Me.GroupBox7.Controls.Add(Me.txtStrCont7)
        Me.GroupBox7.Controls.Add(Me.Label76)
        Me.GroupBox7.Controls.Add(Me.Label79)
        Me.GroupBox7.Controls.Add(Me.Label75)
        Me.GroupBox7.Controls.Add(Me.txtPress7)
        Me.GroupBox7.Controls.Add(Me.txtFactor7)
        Me.GroupBox7.Controls.Add(Me.Label77)
        Me.GroupBox7.Controls.Add(Me.Label74)
        Me.GroupBox7.Controls.Add(Me.Label72)
        Me.GroupBox7.Controls.Add(Me.Label69)
        Me.GroupBox7.Controls.Add(Me.txtTemper7)
        Me.GroupBox7.Controls.Add(Me.EventLabel1)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Location = New System.Drawing.Point(30, 284)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(544, 157)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Tube and bundle geometry"
        '
        'cmbLineShape7
        '
        Me.cmbLineShape7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLineShape7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbLineShape7.FormattingEnabled = True
        Me.cmbLineShape7.Location = New System.Drawing.Point(31, 42)
        Me.cmbLineShape7.Name = "TextBox_BundleType"
        Me.cmbLineShape7.Size = New System.Drawing.Size(137, 21)
        Me.cmbLineShape7.TabIndex = 1
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(28, 26)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(70, 13)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "Bundle type:"
        '
        'txtStrCont7
        '
        Me.txtStrCont7.Location = New System.Drawing.Point(369, 99)
        Me.txtStrCont7.Name = "ComboBox_Normal_Total_Tubes_Bundle"
        Me.txtStrCont7.Size = New System.Drawing.Size(79, 20)
        Me.txtStrCont7.TabIndex = 14
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(199, 80)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(157, 16)
        Me.Label76.TabIndex = 11
        Me.Label76.Text = "Tube passes per bundle:"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(365, 26)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(83, 13)
        Me.Label79.TabIndex = 5
        Me.Label79.Text = "Wall thickness:"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Blue
        Me.Label75.Location = New System.Drawing.Point(87, 102)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(16, 13)
        Me.Label75.TabIndex = 10
        Me.Label75.Tag = StringTable.GetString(-1645769043)
        Me.Label75.Text = "---"
        '
        'txtPress7
        '
        Me.txtPress7.Location = New System.Drawing.Point(368, 42)
        Me.txtPress7.Name = "MaterialsGaugeInput"
        Me.txtPress7.Size = New System.Drawing.Size(51, 20)
        Me.txtPress7.TabIndex = 6
        '
        'txtFactor7
        '
        Me.txtFactor7.Location = New System.Drawing.Point(31, 99)
        Me.txtFactor7.Name = "MaterialsTubelengthInput"
        Me.txtFactor7.Size = New System.Drawing.Size(50, 20)
        Me.txtFactor7.TabIndex = 9
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Blue
        Me.Label77.Location = New System.Drawing.Point(261, 45)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(25, 13)
        Me.Label77.TabIndex = 4
        Me.Label77.Tag = StringTable.GetString(-1645768938)
        Me.Label77.Text = "torr"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(199, 26)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(54, 13)
        Me.Label74.TabIndex = 2
        Me.Label74.Text = "Tube outside diameter:"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(366, 80)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(123, 16)
        Me.Label72.TabIndex = 13
        Me.Label72.Text = "Tubes per bundle:"
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(202, 99)
        Me.Label69.Name = "NumberComboBox_TubePassBundle"
        Me.Label69.Size = New System.Drawing.Size(79, 20)
        Me.Label69.TabIndex = 12
        '
        'txtTemper7
        '
        Me.txtTemper7.Location = New System.Drawing.Point(202, 42)
        Me.txtTemper7.Name = "MaterialsTubeodInput"
        Me.txtTemper7.Size = New System.Drawing.Size(58, 20)
        Me.txtTemper7.TabIndex = 3
        '
        'EventLabel1
        '
        Me.EventLabel1.AutoSize = True
        Me.EventLabel1.BackColor = System.Drawing.Color.Transparent
        Me.EventLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EventLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventLabel1.ForeColor = System.Drawing.Color.Blue
        Me.EventLabel1.Location = New System.Drawing.Point(422, 45)
        Me.EventLabel1.Name = "EventLabel1"
        Me.EventLabel1.Size = New System.Drawing.Size(25, 13)
        Me.EventLabel1.TabIndex = 7
        Me.EventLabel1.Tag = StringTable.GetString(-1645768938)
        Me.EventLabel1.Text = "torr"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(27, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = ""
        '
        'Group3
        '
        Me.Group3.Controls.Add(Me.LabelAB)
        Me.Group3.Controls.Add(Me.TextBoxN)
        Me.Group3.Controls.Add(Me.TextBoxO)
        Me.Group3.Controls.Add(Me.LabelAC)
        Me.Group3.Controls.Add(Me.TextBoxP)
        Me.Group3.Controls.Add(Me.LabelAD)
        Me.Group3.Controls.Add(Me.GetInputBox)
        Me.Group3.Controls.Add(Me.GetStatusLabel)
        Me.Group3.Controls.Add(Me.LabelAA)
        Me.Group3.Controls.Add(Me.ComboBoxA)
        Me.Group3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Group3.Location = New System.Drawing.Point(30, 49)
        Me.Group3.Name = "Group3"
        Me.Group3.Size = New System.Drawing.Size(544, 216)
        Me.Group3.TabIndex = 1
        Me.Group3.TabStop = False
        Me.Group3.Text = ""
        '
        'LabelAB
        '
        Me.LabelAB.AutoSize = True
        Me.LabelAB.Location = New System.Drawing.Point(31, 31)
        Me.LabelAB.Name = "LabelAB"
        Me.LabelAB.Size = New System.Drawing.Size(121, 13)
        Me.LabelAB.TabIndex = 18
        Me.LabelAB.Text = ""
        '
        'TextBoxN
        '
        Me.TextBoxN.Location = New System.Drawing.Point(158, 28)
        Me.TextBoxN.Name = "TextBox_HitNum_CaseDes"
        Me.TextBoxN.Size = New System.Drawing.Size(290, 20)
        Me.TextBoxN.TabIndex = 19
        '
        'TextBoxO
        '
        Me.TextBoxO.Location = New System.Drawing.Point(158, 54)
        Me.TextBoxO.Name = "TextBox_Job_Run_Num"
        Me.TextBoxO.Size = New System.Drawing.Size(159, 20)
        Me.TextBoxO.TabIndex = 17
        '
        'LabelAC
        '
        Me.LabelAC.AutoSize = True
        Me.LabelAC.Location = New System.Drawing.Point(57, 57)
        Me.LabelAC.Name = "LabelAC"
        Me.LabelAC.Size = New System.Drawing.Size(95, 13)
        Me.LabelAC.TabIndex = 16
        Me.LabelAC.Text = ""
        '
        'TextBoxP
        '
        Me.TextBoxP.Location = New System.Drawing.Point(158, 80)
        Me.TextBoxP.Name = "TextBox_Item_Num"
        Me.TextBoxP.Size = New System.Drawing.Size(159, 20)
        Me.TextBoxP.TabIndex = 15
        '
        'LabelAD
        '
        Me.LabelAD.AutoSize = True
        Me.LabelAD.Location = New System.Drawing.Point(105, 83)
        Me.LabelAD.Name = "LabelAD"
        Me.LabelAD.Size = New System.Drawing.Size(47, 13)
        Me.LabelAD.TabIndex = 14
        Me.LabelAD.Text = ""
        '
        'GetInputBox
        '
        Me.GetInputBox.Location = New System.Drawing.Point(158, 109)
        Me.GetInputBox.Multiline = True
        Me.GetInputBox.Name = "TextBox_HitNum_RemarksSpec"
        Me.GetInputBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GetInputBox.Size = New System.Drawing.Size(288, 44)
        Me.GetInputBox.TabIndex = 13
        '
        'GetStatusLabel
        '
        Me.GetStatusLabel.AutoSize = True
        Me.GetStatusLabel.Location = New System.Drawing.Point(28, 109)
        Me.GetStatusLabel.Name = "GetStatusLabel"
        Me.GetStatusLabel.Size = New System.Drawing.Size(124, 13)
        Me.GetStatusLabel.TabIndex = 12
        Me.GetStatusLabel.Text = ""
        '
        'LabelAA
        '
        Me.LabelAA.Location = New System.Drawing.Point(31, 159)
        Me.LabelAA.Name = "LabelAA"
        Me.LabelAA.Size = New System.Drawing.Size(96, 31)
        Me.LabelAA.TabIndex = 10
        Me.LabelAA.Text = ""
        Me.LabelAA.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ComboBoxA
        '
        Me.ComboBoxA.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxA.FormattingEnabled = True
        Me.ComboBoxA.Location = New System.Drawing.Point(158, 169)
        Me.ComboBoxA.Name = "TextBox_MaterialRequired"
        Me.ComboBoxA.Size = New System.Drawing.Size(159, 21)
        Me.ComboBoxA.TabIndex = 11
        '
        'Picture4
        '
        Me.Picture4.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.Picture4.Location = New System.Drawing.Point(-2, 0)
        Me.Picture4.Name = "PictureBox8"
        Me.Picture4.Size = New System.Drawing.Size(32, 32)
        Me.Picture4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture4.TabIndex = 16
        Me.Picture4.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(36, 3)
        Me.Label5.Name = "Label68"
        Me.Label5.Size = New System.Drawing.Size(247, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Geometry"
        '
        'Tab6
        '
        Me.Tab6.AutoScroll = True
        Me.Tab6.BackColor = System.Drawing.SystemColors.Window
        Me.Tab6.Controls.Add(Me.GetExportButton)
        Me.Tab6.Controls.Add(Me.SetImportButton)
        Me.Tab6.Controls.Add(Me.Label7)
        Me.Tab6.Controls.Add(Me.Group8)
        Me.Tab6.Controls.Add(Me.Group16)
        Me.Tab6.Controls.Add(Me.Group20)
        Me.Tab6.Controls.Add(Me.EventLabel33)
        Me.Tab6.Controls.Add(Me.EventLabel34)
        Me.Tab6.Controls.Add(Me.EventLabel35)
        Me.Tab6.Controls.Add(Me.EventLabel36)
        Me.Tab6.Controls.Add(Me.Label37)
        Me.Tab6.Controls.Add(Me.KeyTextBox38)
        Me.Tab6.Controls.Add(Me.KeyTextBox39)
        Me.Tab6.Controls.Add(Me.KeyTextBox40)
        Me.Tab6.Controls.Add(Me.KeyTextBox41)
        Me.Tab6.Controls.Add(Me.Group42)
        Me.Tab6.Controls.Add(Me.Picture49)
        Me.Tab6.Controls.Add(Me.Label50)
        Me.Tab6.Controls.Add(Me.Group51)
        Me.Tab6.ImageIndex = 5
        Me.Tab6.Location = New System.Drawing.Point(4, 22)
        Me.Tab6.Name = StringTable.GetString(-1645769332)
        Me.Tab6.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab6.Size = New System.Drawing.Size(593, 571)
        Me.Tab6.TabIndex = 3
        Me.Tab6.Text = "Process"
        '
        'GetExportButton
        '
        Me.GetExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetExportButton.BackColor = System.Drawing.SystemColors.Control
        Me.GetExportButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GetExportButton.Location = New System.Drawing.Point(477, 550)
        Me.GetExportButton.Name = "cmdExportSL"
        Me.GetExportButton.Size = New System.Drawing.Size(55, 20)
        Me.GetExportButton.TabIndex = 26
        Me.GetExportButton.Text = "< Previous"
        Me.GetExportButton.UseVisualStyleBackColor = False
        '
        'SetImportButton
        '
        Me.SetImportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetImportButton.BackColor = System.Drawing.SystemColors.Control
        Me.SetImportButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SetImportButton.Location = New System.Drawing.Point(537, 550)
        Me.SetImportButton.Name = "cmdCalculateStrongLines"
        Me.SetImportButton.Size = New System.Drawing.Size(55, 20)
        Me.SetImportButton.TabIndex = 25
        Me.SetImportButton.Text = "Next >"
        Me.SetImportButton.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 248)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = ""
        '
        'Group8
        '
        Me.Group8.Controls.Add(Me.EventLabel9)
        Me.Group8.Controls.Add(Me.Label10)
        Me.Group8.Controls.Add(Me.Label11)
        Me.Group8.Controls.Add(Me.Label12)
        Me.Group8.Controls.Add(Me.ChangeTextBox13)
        Me.Group8.Controls.Add(Me.KeyTextBox14)
        Me.Group8.Controls.Add(Me.ChoiceCombo15)
        Me.Group8.Location = New System.Drawing.Point(12, 411)
        Me.Group8.Name = "GroupBox6"
        Me.Group8.Size = New System.Drawing.Size(327, 104)
        Me.Group8.TabIndex = 14
        Me.Group8.TabStop = False
        Me.Group8.Text = "Tubeside fouling"
        '
        'EventLabel9
        '
        Me.EventLabel9.AutoSize = True
        Me.EventLabel9.BackColor = System.Drawing.Color.Transparent
        Me.EventLabel9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EventLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventLabel9.ForeColor = System.Drawing.Color.Blue
        Me.EventLabel9.Location = New System.Drawing.Point(242, 52)
        Me.EventLabel9.Name = "LblAbsCoef"
        Me.EventLabel9.Size = New System.Drawing.Size(53, 13)
        Me.EventLabel9.TabIndex = 4
        Me.EventLabel9.Tag = StringTable.GetString(-1645768192)
        Me.EventLabel9.Text = "-Abs Coef"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(49, 78)
        Me.Label10.Name = "Label65"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Fouling type:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 52)
        Me.Label11.Name = "Label64"
        Me.Label11.Size = New System.Drawing.Size(100, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Fouling resistance:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(25, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = ""
        '
        'ChangeTextBox13
        '
        Me.ChangeTextBox13.Location = New System.Drawing.Point(140, 75)
        Me.ChangeTextBox13.Name = "TextBox_FoulingType"
        Me.ChangeTextBox13.Size = New System.Drawing.Size(96, 20)
        Me.ChangeTextBox13.TabIndex = 6
        '
        'KeyTextBox14
        '
        Me.KeyTextBox14.Location = New System.Drawing.Point(140, 49)
        Me.KeyTextBox14.Name = "FoulingResistanceTubeInput"
        Me.KeyTextBox14.Size = New System.Drawing.Size(96, 20)
        Me.KeyTextBox14.TabIndex = 3
        '
        'ChoiceCombo15
        '
        Me.ChoiceCombo15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChoiceCombo15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ChoiceCombo15.FormattingEnabled = True
        Me.ChoiceCombo15.Location = New System.Drawing.Point(140, 22)
        Me.ChoiceCombo15.Name = "TextBox_Fouling_Tendency"
        Me.ChoiceCombo15.Size = New System.Drawing.Size(96, 21)
        Me.ChoiceCombo15.TabIndex = 1
        '
        'Group16
        '
        Me.Group16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Group16.Controls.Add(Me.EventLabel17)
        Me.Group16.Controls.Add(Me.KeyTextBox18)
        Me.Group16.Controls.Add(Me.lblUnits)
        Me.Group16.Enabled = False
        Me.Group16.Location = New System.Drawing.Point(12, 135)
        Me.Group16.Name = "PictureBox11"
        Me.Group16.Size = New System.Drawing.Size(327, 84)
        Me.Group16.TabIndex = 1
        Me.Group16.TabStop = False
        Me.Group16.Text = "Tubeside heat transfer"
        '
        'EventLabel17
        '
        Me.EventLabel17.AutoSize = True
        Me.EventLabel17.BackColor = System.Drawing.Color.Transparent
        Me.EventLabel17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EventLabel17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventLabel17.ForeColor = System.Drawing.Color.Blue
        Me.EventLabel17.Location = New System.Drawing.Point(244, 44)
        Me.EventLabel17.Name = "Label28"
        Me.EventLabel17.Size = New System.Drawing.Size(66, 13)
        Me.EventLabel17.TabIndex = 2
        Me.EventLabel17.Tag = StringTable.GetString(-1645770024)
        Me.EventLabel17.Text = "Multiplier E1: "
        '
        'KeyTextBox18
        '
        Me.KeyTextBox18.Location = New System.Drawing.Point(161, 41)
        Me.KeyTextBox18.Name = "TubesideHTCInput"
        Me.KeyTextBox18.Size = New System.Drawing.Size(82, 20)
        Me.KeyTextBox18.TabIndex = 1
        '
        'lblUnits
        '
        Me.lblUnits.Location = New System.Drawing.Point(13, 34)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Size = New System.Drawing.Size(131, 27)
        Me.lblUnits.TabIndex = 0
        Me.lblUnits.Text = "Tubeside HTC:"
        Me.lblUnits.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Group20
        '
        Me.Group20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Group20.Controls.Add(Me.Label21)
        Me.Group20.Controls.Add(Me.Label22)
        Me.Group20.Controls.Add(Me.Label23)
        Me.Group20.Controls.Add(Me.Label24)
        Me.Group20.Controls.Add(Me.ChoiceCombo25)
        Me.Group20.Controls.Add(Me.EventLabel26)
        Me.Group20.Controls.Add(Me.EventLabel27)
        Me.Group20.Controls.Add(Me.EventLabel28)
        Me.Group20.Controls.Add(Me.Label29)
        Me.Group20.Controls.Add(Me.KeyTextBox30)
        Me.Group20.Controls.Add(Me.KeyTextBox31)
        Me.Group20.Controls.Add(Me.KeyTextBox32)
        Me.Group20.Enabled = False
        Me.Group20.Location = New System.Drawing.Point(351, 49)
        Me.Group20.Name = "Group20"
        Me.Group20.Size = New System.Drawing.Size(231, 487)
        Me.Group20.TabIndex = 2
        Me.Group20.TabStop = False
        Me.Group20.Text = ""
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 247)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(38, 13)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "Outlet:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(6, 221)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(30, 13)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "Inlet:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(21, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(174, 26)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = ""
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(21, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(122, 13)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = ""
        '
        'ChoiceCombo25
        '
        Me.ChoiceCombo25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChoiceCombo25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ChoiceCombo25.FormattingEnabled = True
        Me.ChoiceCombo25.Location = New System.Drawing.Point(24, 70)
        Me.ChoiceCombo25.Name = "TextBox_Shellside_FlowDirection"
        Me.ChoiceCombo25.Size = New System.Drawing.Size(156, 21)
        Me.ChoiceCombo25.TabIndex = 2
        '
        'EventLabel26
        '
        Me.EventLabel26.AutoSize = True
        Me.EventLabel26.BackColor = System.Drawing.Color.Transparent
        Me.EventLabel26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EventLabel26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventLabel26.ForeColor = System.Drawing.Color.Blue
        Me.EventLabel26.Location = New System.Drawing.Point(152, 247)
        Me.EventLabel26.Name = "EventLabel26"
        Me.EventLabel26.Size = New System.Drawing.Size(20, 13)
        Me.EventLabel26.TabIndex = 11
        Me.EventLabel26.Tag = StringTable.GetString(-1645768394)
        Me.EventLabel26.Text = ""
        '
        'EventLabel27
        '
        Me.EventLabel27.AutoSize = True
        Me.EventLabel27.BackColor = System.Drawing.Color.Transparent
        Me.EventLabel27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EventLabel27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventLabel27.ForeColor = System.Drawing.Color.Blue
        Me.EventLabel27.Location = New System.Drawing.Point(114, 130)
        Me.EventLabel27.Name = "EventLabel27"
        Me.EventLabel27.Size = New System.Drawing.Size(66, 13)
        Me.EventLabel27.TabIndex = 5
        Me.EventLabel27.Tag = StringTable.GetString(-1645770024)
        Me.EventLabel27.Text = "Multiplier E1: "
        '
        'EventLabel28
        '
        Me.EventLabel28.AutoSize = True
        Me.EventLabel28.BackColor = System.Drawing.Color.Transparent
        Me.EventLabel28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EventLabel28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventLabel28.ForeColor = System.Drawing.Color.Blue
        Me.EventLabel28.Location = New System.Drawing.Point(152, 221)
        Me.EventLabel28.Name = "EventLabel28"
        Me.EventLabel28.Size = New System.Drawing.Size(20, 13)
        Me.EventLabel28.TabIndex = 8
        Me.EventLabel28.Tag = StringTable.GetString(-1645768394)
        Me.EventLabel28.Text = ""
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(21, 98)
        Me.Label29.Name = "lblStrongLineFreqStart"
        Me.Label29.Size = New System.Drawing.Size(125, 26)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Shellside HTC:"
        '
        'KeyTextBox30
        '
        Me.KeyTextBox30.Location = New System.Drawing.Point(62, 244)
        Me.KeyTextBox30.Name = "OutletTempShellsideInput"
        Me.KeyTextBox30.Size = New System.Drawing.Size(84, 20)
        Me.KeyTextBox30.TabIndex = 10
        '
        'KeyTextBox31
        '
        Me.KeyTextBox31.Location = New System.Drawing.Point(24, 127)
        Me.KeyTextBox31.Name = "ShellsideHTCInput"
        Me.KeyTextBox31.Size = New System.Drawing.Size(84, 20)
        Me.KeyTextBox31.TabIndex = 4
        '
        'KeyTextBox32
        '
        Me.KeyTextBox32.Location = New System.Drawing.Point(62, 218)
        Me.KeyTextBox32.Name = "InletTempShellsideInput"
        Me.KeyTextBox32.Size = New System.Drawing.Size(84, 20)
        Me.KeyTextBox32.TabIndex = 7
        '
        'EventLabel33
        '
        Me.EventLabel33.AutoSize = True
        Me.EventLabel33.BackColor = System.Drawing.Color.Transparent
        Me.EventLabel33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EventLabel33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventLabel33.ForeColor = System.Drawing.Color.Blue
        Me.EventLabel33.Location = New System.Drawing.Point(254, 375)
        Me.EventLabel33.Name = "EventLabel33"
        Me.EventLabel33.Size = New System.Drawing.Size(29, 13)
        Me.EventLabel33.TabIndex = 13
        Me.EventLabel33.Tag = StringTable.GetString(-1645771265)
        Me.EventLabel33.Text = "unlock"
        '
        'EventLabel34
        '
        Me.EventLabel34.AutoSize = True
        Me.EventLabel34.BackColor = System.Drawing.Color.Transparent
        Me.EventLabel34.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EventLabel34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventLabel34.ForeColor = System.Drawing.Color.Blue
        Me.EventLabel34.Location = New System.Drawing.Point(254, 346)
        Me.EventLabel34.Name = "EventLabel34"
        Me.EventLabel34.Size = New System.Drawing.Size(29, 13)
        Me.EventLabel34.TabIndex = 10
        Me.EventLabel34.Tag = StringTable.GetString(-1645771265)
        Me.EventLabel34.Text = "unlock"
        '
        'EventLabel35
        '
        Me.EventLabel35.AutoSize = True
        Me.EventLabel35.BackColor = System.Drawing.Color.Transparent
        Me.EventLabel35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EventLabel35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventLabel35.ForeColor = System.Drawing.Color.Blue
        Me.EventLabel35.Location = New System.Drawing.Point(138, 298)
        Me.EventLabel35.Name = "EventLabel35"
        Me.EventLabel35.Size = New System.Drawing.Size(20, 13)
        Me.EventLabel35.TabIndex = 7
        Me.EventLabel35.Tag = StringTable.GetString(-1645768394)
        Me.EventLabel35.Text = ""
        '
        'EventLabel36
        '
        Me.EventLabel36.AutoSize = True
        Me.EventLabel36.BackColor = System.Drawing.Color.Transparent
        Me.EventLabel36.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EventLabel36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventLabel36.ForeColor = System.Drawing.Color.Blue
        Me.EventLabel36.Location = New System.Drawing.Point(138, 270)
        Me.EventLabel36.Name = "EventLabel36"
        Me.EventLabel36.Size = New System.Drawing.Size(20, 13)
        Me.EventLabel36.TabIndex = 6
        Me.EventLabel36.Tag = StringTable.GetString(-1645768394)
        Me.EventLabel36.Text = ""
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(13, 375)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(109, 13)
        Me.Label37.TabIndex = 11
        Me.Label37.Text = ""
        '
        'KeyTextBox38
        '
        Me.KeyTextBox38.Location = New System.Drawing.Point(164, 372)
        Me.KeyTextBox38.Name = "NozzlePresDropInput"
        Me.KeyTextBox38.Size = New System.Drawing.Size(84, 20)
        Me.KeyTextBox38.TabIndex = 12
        '
        'KeyTextBox39
        '
        Me.KeyTextBox39.Location = New System.Drawing.Point(164, 343)
        Me.KeyTextBox39.Name = "TubesidePresDropInput"
        Me.KeyTextBox39.Size = New System.Drawing.Size(84, 20)
        Me.KeyTextBox39.TabIndex = 9
        '
        'KeyTextBox40
        '
        Me.KeyTextBox40.Location = New System.Drawing.Point(75, 293)
        Me.KeyTextBox40.Name = "OutletTempTubesideInput"
        Me.KeyTextBox40.Size = New System.Drawing.Size(57, 20)
        Me.KeyTextBox40.TabIndex = 5
        '
        'KeyTextBox41
        '
        Me.KeyTextBox41.Location = New System.Drawing.Point(75, 267)
        Me.KeyTextBox41.Name = "MaterialsFoulingfactorInput"
        Me.KeyTextBox41.Size = New System.Drawing.Size(57, 20)
        Me.KeyTextBox41.TabIndex = 4
        '
        'Group42
        '
        Me.Group42.Controls.Add(Me.EventLabel43)
        Me.Group42.Controls.Add(Me.EventLabel44)
        Me.Group42.Controls.Add(Me.KeyTextBox45)
        Me.Group42.Controls.Add(Me.KeyTextBox46)
        Me.Group42.Controls.Add(Me.OptionRadio47)
        Me.Group42.Controls.Add(Me.CheckRadio48)
        Me.Group42.Location = New System.Drawing.Point(165, 225)
        Me.Group42.Name = "Group42"
        Me.Group42.Size = New System.Drawing.Size(174, 100)
        Me.Group42.TabIndex = 8
        Me.Group42.TabStop = False
        Me.Group42.Text = ""
        '
        'EventLabel43
        '
        Me.EventLabel43.AutoSize = True
        Me.EventLabel43.BackColor = System.Drawing.Color.Transparent
        Me.EventLabel43.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EventLabel43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventLabel43.ForeColor = System.Drawing.Color.Blue
        Me.EventLabel43.Location = New System.Drawing.Point(100, 71)
        Me.EventLabel43.Name = "EventLabel43"
        Me.EventLabel43.Size = New System.Drawing.Size(20, 13)
        Me.EventLabel43.TabIndex = 5
        Me.EventLabel43.Tag = StringTable.GetString(-1645768394)
        Me.EventLabel43.Text = ""
        '
        'EventLabel44
        '
        Me.EventLabel44.AutoSize = True
        Me.EventLabel44.BackColor = System.Drawing.Color.Transparent
        Me.EventLabel44.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EventLabel44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventLabel44.ForeColor = System.Drawing.Color.Blue
        Me.EventLabel44.Location = New System.Drawing.Point(100, 45)
        Me.EventLabel44.Name = "EventLabel44"
        Me.EventLabel44.Size = New System.Drawing.Size(20, 13)
        Me.EventLabel44.TabIndex = 3
        Me.EventLabel44.Tag = StringTable.GetString(-1645768394)
        Me.EventLabel44.Text = ""
        '
        'KeyTextBox45
        '
        Me.KeyTextBox45.Location = New System.Drawing.Point(24, 68)
        Me.KeyTextBox45.Name = "OutletTempWallInput"
        Me.KeyTextBox45.Size = New System.Drawing.Size(70, 20)
        Me.KeyTextBox45.TabIndex = 4
        '
        'KeyTextBox46
        '
        Me.KeyTextBox46.Location = New System.Drawing.Point(24, 42)
        Me.KeyTextBox46.Name = "InletWallTempInput"
        Me.KeyTextBox46.Size = New System.Drawing.Size(70, 20)
        Me.KeyTextBox46.TabIndex = 2
        '
        'OptionRadio47
        '
        Me.OptionRadio47.AutoSize = True
        Me.OptionRadio47.Checked = True
        Me.OptionRadio47.Location = New System.Drawing.Point(101, 19)
        Me.OptionRadio47.Name = "RadioButtondef"
        Me.OptionRadio47.Size = New System.Drawing.Size(66, 17)
        Me.OptionRadio47.TabIndex = 1
        Me.OptionRadio47.TabStop = True
        Me.OptionRadio47.Text = "User-set"
        Me.OptionRadio47.UseVisualStyleBackColor = True
        '
        'CheckRadio48
        '
        Me.CheckRadio48.AutoSize = True
        Me.CheckRadio48.Location = New System.Drawing.Point(11, 19)
        Me.CheckRadio48.Name = "RadioButton15"
        Me.CheckRadio48.Size = New System.Drawing.Size(83, 17)
        Me.CheckRadio48.TabIndex = 0
        Me.CheckRadio48.Text = "Program-set"
        Me.CheckRadio48.UseVisualStyleBackColor = True
        '
        'Picture49
        '
        Me.Picture49.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.Picture49.Location = New System.Drawing.Point(3, 3)
        Me.Picture49.Name = "PictureBox9"
        Me.Picture49.Size = New System.Drawing.Size(32, 32)
        Me.Picture49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture49.TabIndex = 24
        Me.Picture49.TabStop = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(41, 3)
        Me.Label50.Name = "Label73"
        Me.Label50.Size = New System.Drawing.Size(102, 13)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "Process"
        '
        'Group51
        '
        Me.Group51.Controls.Add(Me.EventLabel52)
        Me.Group51.Controls.Add(Me.KeyTextBox53)
        Me.Group51.Controls.Add(Me.Label54)
        Me.Group51.Controls.Add(Me.ChangeTextBox55)
        Me.Group51.Controls.Add(Me.Label56)
        Me.Group51.Controls.Add(Me.Label57)
        Me.Group51.Controls.Add(Me.Label58)
        Me.Group51.Controls.Add(Me.Label59)
        Me.Group51.Location = New System.Drawing.Point(6, 49)
        Me.Group51.Name = "GroupBox2"
        Me.Group51.Size = New System.Drawing.Size(339, 487)
        Me.Group51.TabIndex = 0
        Me.Group51.TabStop = False
        Me.Group51.Text = "Tubeside fluid"
        '
        'EventLabel52
        '
        Me.EventLabel52.AutoSize = True
        Me.EventLabel52.BackColor = System.Drawing.Color.Transparent
        Me.EventLabel52.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EventLabel52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventLabel52.ForeColor = System.Drawing.Color.Blue
        Me.EventLabel52.Location = New System.Drawing.Point(245, 52)
        Me.EventLabel52.Name = "lblStrongLineMinPercent"
        Me.EventLabel52.Size = New System.Drawing.Size(47, 13)
        Me.EventLabel52.TabIndex = 5
        Me.EventLabel52.Tag = StringTable.GetString(-1645767541)
        Me.EventLabel52.Text = "lock/edit"
        '
        'KeyTextBox53
        '
        Me.KeyTextBox53.Location = New System.Drawing.Point(157, 49)
        Me.KeyTextBox53.Name = "VolumeMassInput"
        Me.KeyTextBox53.Size = New System.Drawing.Size(87, 20)
        Me.KeyTextBox53.TabIndex = 4
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(19, 51)
        Me.Label54.Name = "Label1"
        Me.Label54.Size = New System.Drawing.Size(115, 13)
        Me.Label54.TabIndex = 3
        Me.Label54.Text = "Total flow rate:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChangeTextBox55
        '
        Me.ChangeTextBox55.Location = New System.Drawing.Point(157, 19)
        Me.ChangeTextBox55.Name = "TextBox_HitNum_FluidName"
        Me.ChangeTextBox55.Size = New System.Drawing.Size(135, 20)
        Me.ChangeTextBox55.TabIndex = 2
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(71, 22)
        Me.Label56.Name = "lblEnergy1"
        Me.Label56.Size = New System.Drawing.Size(63, 13)
        Me.Label56.TabIndex = 1
        Me.Label56.Text = "Fluid name:"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(9, 294)
        Me.Label57.Name = "lblEnergy2"
        Me.Label57.Size = New System.Drawing.Size(128, 32)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "Allowable tubeside pressure drop:"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(7, 221)
        Me.Label58.Name = "lblFreq1"
        Me.Label58.Size = New System.Drawing.Size(30, 13)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "Inlet:"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(7, 247)
        Me.Label59.Name = "lblstrongLineFreqEnd"
        Me.Label59.Size = New System.Drawing.Size(38, 13)
        Me.Label59.TabIndex = 7
        Me.Label59.Text = "Outlet:"
        '
        'TabPageA
        '
        Me.TabPageA.AutoScroll = True
        Me.TabPageA.BackColor = System.Drawing.SystemColors.Window
        Me.TabPageA.Controls.Add(Me.GetClearButton)
        Me.TabPageA.Controls.Add(Me.GetUndoButton)
        Me.TabPageA.Controls.Add(Me.GroupBoxA)
        Me.TabPageA.Controls.Add(Me.GroupBoxB)
        Me.TabPageA.Controls.Add(Me.GroupBoxC)
        Me.TabPageA.Controls.Add(Me.LabelM)
        Me.TabPageA.Controls.Add(Me.LabelN)
        Me.TabPageA.Controls.Add(Me.LabelO)
        Me.TabPageA.Controls.Add(Me.LabelP)
        Me.TabPageA.Controls.Add(Me.PictureBoxA)
        Me.TabPageA.Controls.Add(Me.LabelQ)
        Me.TabPageA.ImageIndex = 6
        Me.TabPageA.Location = New System.Drawing.Point(4, 22)
        Me.TabPageA.Name = StringTable.GetString(-1645767291)
        Me.TabPageA.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageA.Size = New System.Drawing.Size(593, 571)
        Me.TabPageA.TabIndex = 4
        Me.TabPageA.Text = "Fluid properties"
        '
        'GetClearButton
        '
        Me.GetClearButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetClearButton.BackColor = System.Drawing.SystemColors.Control
        Me.GetClearButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GetClearButton.Location = New System.Drawing.Point(477, 550)
        Me.GetClearButton.Name = "AllSpAbsCoefReview"
        Me.GetClearButton.Size = New System.Drawing.Size(55, 20)
        Me.GetClearButton.TabIndex = 20
        Me.GetClearButton.Text = "< Previous"
        Me.GetClearButton.UseVisualStyleBackColor = False
        '
        'GetUndoButton
        '
        Me.GetUndoButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetUndoButton.BackColor = System.Drawing.SystemColors.Control
        Me.GetUndoButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GetUndoButton.Location = New System.Drawing.Point(537, 550)
        Me.GetUndoButton.Name = "CmdCalcAllSpAbsCoef"
        Me.GetUndoButton.Size = New System.Drawing.Size(55, 20)
        Me.GetUndoButton.TabIndex = 19
        Me.GetUndoButton.Text = "Next >"
        Me.GetUndoButton.UseVisualStyleBackColor = False
        '
        'GroupBoxA
        '
        Me.GroupBoxA.Controls.Add(Me.LabelB)
        Me.GroupBoxA.Controls.Add(Me.TextBoxA)
        Me.GroupBoxA.Controls.Add(Me.LabelC)
        Me.GroupBoxA.Controls.Add(Me.TextBoxB)
        Me.GroupBoxA.Controls.Add(Me.LabelD)
        Me.GroupBoxA.Controls.Add(Me.TextBoxC)
        Me.GroupBoxA.Controls.Add(Me.LabelE)
        Me.GroupBoxA.Controls.Add(Me.TextBoxD)
        Me.GroupBoxA.Location = New System.Drawing.Point(340, 63)
        Me.GroupBoxA.Name = "GroupBoxA"
        Me.GroupBoxA.Size = New System.Drawing.Size(230, 186)
        Me.GroupBoxA.TabIndex = 5
        Me.GroupBoxA.TabStop = False
        Me.GroupBoxA.Text = ""
        '
        'LabelB
        '
        Me.LabelB.AutoSize = True
        Me.LabelB.BackColor = System.Drawing.Color.Transparent
        Me.LabelB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelB.ForeColor = System.Drawing.Color.Blue
        Me.LabelB.Location = New System.Drawing.Point(107, 134)
        Me.LabelB.Name = "LabelB"
        Me.LabelB.Size = New System.Drawing.Size(37, 13)
        Me.LabelB.TabIndex = 7
        Me.LabelB.Tag = StringTable.GetString(-1645766106)
        Me.LabelB.Text = "View>"
        '
        'TextBoxA
        '
        Me.TextBoxA.Location = New System.Drawing.Point(29, 39)
        Me.TextBoxA.Name = "DensityOutletInput"
        Me.TextBoxA.Size = New System.Drawing.Size(72, 20)
        Me.TextBoxA.TabIndex = 0
        '
        'LabelC
        '
        Me.LabelC.AutoSize = True
        Me.LabelC.BackColor = System.Drawing.Color.Transparent
        Me.LabelC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC.ForeColor = System.Drawing.Color.Blue
        Me.LabelC.Location = New System.Drawing.Point(107, 106)
        Me.LabelC.Name = "LabelC"
        Me.LabelC.Size = New System.Drawing.Size(65, 13)
        Me.LabelC.TabIndex = 5
        Me.LabelC.Tag = StringTable.GetString(-1645766015)
        Me.LabelC.Text = "Reset (Open)"
        '
        'TextBoxB
        '
        Me.TextBoxB.Location = New System.Drawing.Point(29, 71)
        Me.TextBoxB.Name = "ConductivityOutletInput"
        Me.TextBoxB.Size = New System.Drawing.Size(72, 20)
        Me.TextBoxB.TabIndex = 2
        '
        'LabelD
        '
        Me.LabelD.AutoSize = True
        Me.LabelD.BackColor = System.Drawing.Color.Transparent
        Me.LabelD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelD.ForeColor = System.Drawing.Color.Blue
        Me.LabelD.Location = New System.Drawing.Point(107, 74)
        Me.LabelD.Name = "LabelD"
        Me.LabelD.Size = New System.Drawing.Size(59, 13)
        Me.LabelD.TabIndex = 3
        Me.LabelD.Tag = StringTable.GetString(-1645765916)
        Me.LabelD.Text = "Create-New"
        '
        'TextBoxC
        '
        Me.TextBoxC.Location = New System.Drawing.Point(29, 103)
        Me.TextBoxC.Name = "SpecificHeatOutletInput"
        Me.TextBoxC.Size = New System.Drawing.Size(72, 20)
        Me.TextBoxC.TabIndex = 4
        '
        'LabelE
        '
        Me.LabelE.AutoSize = True
        Me.LabelE.BackColor = System.Drawing.Color.Transparent
        Me.LabelE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelE.ForeColor = System.Drawing.Color.Blue
        Me.LabelE.Location = New System.Drawing.Point(107, 42)
        Me.LabelE.Name = "LabelE"
        Me.LabelE.Size = New System.Drawing.Size(43, 13)
        Me.LabelE.TabIndex = 1
        Me.LabelE.Tag = StringTable.GetString(-1645765819)
        Me.LabelE.Text = "Lock/edit"
        '
        'TextBoxD
        '
        Me.TextBoxD.Location = New System.Drawing.Point(29, 131)
        Me.TextBoxD.Name = "FluidViscosityOutletInput"
        Me.TextBoxD.Size = New System.Drawing.Size(72, 20)
        Me.TextBoxD.TabIndex = 6
        '
        'GroupBoxB
        '
        Me.GroupBoxB.Controls.Add(Me.LabelF)
        Me.GroupBoxB.Controls.Add(Me.TextBoxE)
        Me.GroupBoxB.Controls.Add(Me.LabelG)
        Me.GroupBoxB.Controls.Add(Me.TextBoxF)
        Me.GroupBoxB.Controls.Add(Me.LabelH)
        Me.GroupBoxB.Controls.Add(Me.TextBoxG)
        Me.GroupBoxB.Controls.Add(Me.LabelI)
        Me.GroupBoxB.Controls.Add(Me.TextBoxH)
        Me.GroupBoxB.Location = New System.Drawing.Point(114, 63)
        Me.GroupBoxB.Name = "CustomConvAx"
        Me.GroupBoxB.Size = New System.Drawing.Size(220, 186)
        Me.GroupBoxB.TabIndex = 1
        Me.GroupBoxB.TabStop = False
        Me.GroupBoxB.Text = "Inlet"
        '
        'LabelF
        '
        Me.LabelF.AutoSize = True
        Me.LabelF.BackColor = System.Drawing.Color.Transparent
        Me.LabelF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelF.ForeColor = System.Drawing.Color.Blue
        Me.LabelF.Location = New System.Drawing.Point(110, 134)
        Me.LabelF.Name = "ViewCustomConvFuncbutn"
        Me.LabelF.Size = New System.Drawing.Size(37, 13)
        Me.LabelF.TabIndex = 7
        Me.LabelF.Tag = StringTable.GetString(-1645766106)
        Me.LabelF.Text = "View>"
        '
        'TextBoxE
        '
        Me.TextBoxE.Location = New System.Drawing.Point(32, 39)
        Me.TextBoxE.Name = "DensityInletInput"
        Me.TextBoxE.Size = New System.Drawing.Size(72, 20)
        Me.TextBoxE.TabIndex = 0
        '
        'LabelG
        '
        Me.LabelG.AutoSize = True
        Me.LabelG.BackColor = System.Drawing.Color.Transparent
        Me.LabelG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelG.ForeColor = System.Drawing.Color.Blue
        Me.LabelG.Location = New System.Drawing.Point(110, 106)
        Me.LabelG.Name = "ImportCustomConvFuncbutn"
        Me.LabelG.Size = New System.Drawing.Size(65, 13)
        Me.LabelG.TabIndex = 5
        Me.LabelG.Tag = StringTable.GetString(-1645766015)
        Me.LabelG.Text = "Reset (Open)"
        '
        'TextBoxF
        '
        Me.TextBoxF.Location = New System.Drawing.Point(32, 71)
        Me.TextBoxF.Name = "ConductivityInletInput"
        Me.TextBoxF.Size = New System.Drawing.Size(72, 20)
        Me.TextBoxF.TabIndex = 2
        '
        'LabelH
        '
        Me.LabelH.AutoSize = True
        Me.LabelH.BackColor = System.Drawing.Color.Transparent
        Me.LabelH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelH.ForeColor = System.Drawing.Color.Blue
        Me.LabelH.Location = New System.Drawing.Point(110, 74)
        Me.LabelH.Name = "cmdCreateCustomSlit"
        Me.LabelH.Size = New System.Drawing.Size(59, 13)
        Me.LabelH.TabIndex = 3
        Me.LabelH.Tag = StringTable.GetString(-1645765916)
        Me.LabelH.Text = "Create-New"
        '
        'TextBoxG
        '
        Me.TextBoxG.Location = New System.Drawing.Point(32, 103)
        Me.TextBoxG.Name = "SpecificHeatInletInput"
        Me.TextBoxG.Size = New System.Drawing.Size(72, 20)
        Me.TextBoxG.TabIndex = 4
        '
        'LabelI
        '
        Me.LabelI.AutoSize = True
        Me.LabelI.BackColor = System.Drawing.Color.Transparent
        Me.LabelI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelI.ForeColor = System.Drawing.Color.Blue
        Me.LabelI.Location = New System.Drawing.Point(110, 42)
        Me.LabelI.Name = "LabelI"
        Me.LabelI.Size = New System.Drawing.Size(43, 13)
        Me.LabelI.TabIndex = 1
        Me.LabelI.Tag = StringTable.GetString(-1645765819)
        Me.LabelI.Text = "Lock/edit"
        '
        'TextBoxH
        '
        Me.TextBoxH.Location = New System.Drawing.Point(32, 131)
        Me.TextBoxH.Name = "FluidViscosityInletInput"
        Me.TextBoxH.Size = New System.Drawing.Size(72, 20)
        Me.TextBoxH.TabIndex = 6
        '
        'GroupBoxC
        '
        Me.GroupBoxC.Controls.Add(Me.LabelJ)
        Me.GroupBoxC.Controls.Add(Me.LabelK)
        Me.GroupBoxC.Controls.Add(Me.TextBoxI)
        Me.GroupBoxC.Controls.Add(Me.TextBoxJ)
        Me.GroupBoxC.Controls.Add(Me.LabelL)
        Me.GroupBoxC.Controls.Add(Me.RadioButtonA)
        Me.GroupBoxC.Controls.Add(Me.RadioButtonB)
        Me.GroupBoxC.Location = New System.Drawing.Point(24, 270)
        Me.GroupBoxC.Name = "GroupBoxC"
        Me.GroupBoxC.Size = New System.Drawing.Size(546, 75)
        Me.GroupBoxC.TabIndex = 6
        Me.GroupBoxC.TabStop = False
        Me.GroupBoxC.Text = ""
        '
        'LabelJ
        '
        Me.LabelJ.AutoSize = True
        Me.LabelJ.BackColor = System.Drawing.Color.Transparent
        Me.LabelJ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJ.ForeColor = System.Drawing.Color.Blue
        Me.LabelJ.Location = New System.Drawing.Point(423, 48)
        Me.LabelJ.Name = "LabelJ"
        Me.LabelJ.Size = New System.Drawing.Size(37, 13)
        Me.LabelJ.TabIndex = 6
        Me.LabelJ.Tag = StringTable.GetString(-1645766106)
        Me.LabelJ.Text = "View>"
        '
        'LabelK
        '
        Me.LabelK.AutoSize = True
        Me.LabelK.BackColor = System.Drawing.Color.Transparent
        Me.LabelK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelK.ForeColor = System.Drawing.Color.Blue
        Me.LabelK.Location = New System.Drawing.Point(214, 48)
        Me.LabelK.Name = "LabelK"
        Me.LabelK.Size = New System.Drawing.Size(37, 13)
        Me.LabelK.TabIndex = 4
        Me.LabelK.Tag = StringTable.GetString(-1645766106)
        Me.LabelK.Text = "View>"
        '
        'TextBoxI
        '
        Me.TextBoxI.Location = New System.Drawing.Point(331, 45)
        Me.TextBoxI.Name = "FluidViscoWallOutletInput"
        Me.TextBoxI.Size = New System.Drawing.Size(86, 20)
        Me.TextBoxI.TabIndex = 5
        '
        'TextBoxJ
        '
        Me.TextBoxJ.Location = New System.Drawing.Point(122, 45)
        Me.TextBoxJ.Name = "FluidViscoWallInletInput"
        Me.TextBoxJ.Size = New System.Drawing.Size(86, 20)
        Me.TextBoxJ.TabIndex = 3
        '
        'LabelL
        '
        Me.LabelL.AutoSize = True
        Me.LabelL.Location = New System.Drawing.Point(9, 48)
        Me.LabelL.Name = "LabelL"
        Me.LabelL.Size = New System.Drawing.Size(97, 13)
        Me.LabelL.TabIndex = 2
        Me.LabelL.Text = ""
        '
        'RadioButtonA
        '
        Me.RadioButtonA.AutoSize = True
        Me.RadioButtonA.Location = New System.Drawing.Point(105, 19)
        Me.RadioButtonA.Name = "RadioButtonA"
        Me.RadioButtonA.Size = New System.Drawing.Size(66, 17)
        Me.RadioButtonA.TabIndex = 1
        Me.RadioButtonA.Text = "User-set"
        Me.RadioButtonA.UseVisualStyleBackColor = True
        '
        'RadioButtonB
        '
        Me.RadioButtonB.AutoSize = True
        Me.RadioButtonB.Checked = True
        Me.RadioButtonB.Location = New System.Drawing.Point(16, 19)
        Me.RadioButtonB.Name = "RadioButtonB"
        Me.RadioButtonB.Size = New System.Drawing.Size(83, 17)
        Me.RadioButtonB.TabIndex = 0
        Me.RadioButtonB.TabStop = True
        Me.RadioButtonB.Text = "Program-set"
        Me.RadioButtonB.UseVisualStyleBackColor = True
        '
        'LabelM
        '
        Me.LabelM.AutoSize = True
        Me.LabelM.Location = New System.Drawing.Point(6, 197)
        Me.LabelM.Name = "LabelM"
        Me.LabelM.Size = New System.Drawing.Size(99, 13)
        Me.LabelM.TabIndex = 4
        Me.LabelM.Text = ""
        '
        'LabelN
        '
        Me.LabelN.AutoSize = True
        Me.LabelN.Location = New System.Drawing.Point(31, 169)
        Me.LabelN.Name = "LabelN"
        Me.LabelN.Size = New System.Drawing.Size(74, 13)
        Me.LabelN.TabIndex = 3
        Me.LabelN.Text = ""
        '
        'LabelO
        '
        Me.LabelO.AutoSize = True
        Me.LabelO.Location = New System.Drawing.Point(37, 137)
        Me.LabelO.Name = "LabelO"
        Me.LabelO.Size = New System.Drawing.Size(68, 13)
        Me.LabelO.TabIndex = 2
        Me.LabelO.Text = ""
        '
        'LabelP
        '
        Me.LabelP.AutoSize = True
        Me.LabelP.Location = New System.Drawing.Point(60, 105)
        Me.LabelP.Name = "LabelP"
        Me.LabelP.Size = New System.Drawing.Size(45, 13)
        Me.LabelP.TabIndex = 0
        Me.LabelP.Text = ""
        '
        'PictureBoxA
        '
        Me.PictureBoxA.Image = CType(resources.GetObject("PictureBoxA.Image"), System.Drawing.Image)
        Me.PictureBoxA.Location = New System.Drawing.Point(6, 3)
        Me.PictureBoxA.Name = "PictureBoxA"
        Me.PictureBoxA.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxA.TabIndex = 17
        Me.PictureBoxA.TabStop = False
        '
        'LabelQ
        '
        Me.LabelQ.AutoSize = True
        Me.LabelQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQ.Location = New System.Drawing.Point(44, 3)
        Me.LabelQ.Name = "lblHITRANbandName"
        Me.LabelQ.Size = New System.Drawing.Size(86, 13)
        Me.LabelQ.TabIndex = 0
        Me.LabelQ.Text = "Fluid properties"
        '
        'TabPageB
        '
        Me.TabPageB.AutoScroll = True
        Me.TabPageB.BackColor = System.Drawing.SystemColors.Window
        Me.TabPageB.Controls.Add(Me.GetRedoButton)
        Me.TabPageB.Controls.Add(Me.GetHelpButton)
        Me.TabPageB.Controls.Add(Me.ButtonA)
        Me.TabPageB.Controls.Add(Me.RichTextBoxA)
        Me.TabPageB.Controls.Add(Me.PictureBoxB)
        Me.TabPageB.Controls.Add(Me.LabelR)
        Me.TabPageB.ImageIndex = 8
        Me.TabPageB.Location = New System.Drawing.Point(4, 22)
        Me.TabPageB.Name = StringTable.GetString(-1645764911)
        Me.TabPageB.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageB.Size = New System.Drawing.Size(593, 571)
        Me.TabPageB.TabIndex = 5
        Me.TabPageB.Text = ""
        '
        'GetRedoButton
        '
        Me.GetRedoButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetRedoButton.BackColor = System.Drawing.SystemColors.Control
        Me.GetRedoButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GetRedoButton.Location = New System.Drawing.Point(477, 550)
        Me.GetRedoButton.Name = "GetRedoButton"
        Me.GetRedoButton.Size = New System.Drawing.Size(55, 20)
        Me.GetRedoButton.TabIndex = 20
        Me.GetRedoButton.Text = "< Previous"
        Me.GetRedoButton.UseVisualStyleBackColor = False
        '
        'GetHelpButton
        '
        Me.GetHelpButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetHelpButton.BackColor = System.Drawing.SystemColors.Control
        Me.GetHelpButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GetHelpButton.Location = New System.Drawing.Point(537, 550)
        Me.GetHelpButton.Name = "GetHelpButton"
        Me.GetHelpButton.Size = New System.Drawing.Size(55, 20)
        Me.GetHelpButton.TabIndex = 19
        Me.GetHelpButton.Text = "Next >"
        Me.GetHelpButton.UseVisualStyleBackColor = False
        '
        'ButtonA
        '
        Me.ButtonA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonA.Location = New System.Drawing.Point(523, 4)
        Me.ButtonA.Name = "ButtonA"
        Me.ButtonA.Size = New System.Drawing.Size(68, 34)
        Me.ButtonA.TabIndex = 1
        Me.ButtonA.Text = ""
        Me.ButtonA.UseVisualStyleBackColor = True
        '
        'RichTextBoxA
        '
        Me.RichTextBoxA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxA.BackColor = System.Drawing.SystemColors.Window
        Me.RichTextBoxA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxA.Location = New System.Drawing.Point(8, 44)
        Me.RichTextBoxA.Name = "RichTextBoxA"
        Me.RichTextBoxA.ReadOnly = True
        Me.RichTextBoxA.Size = New System.Drawing.Size(583, 496)
        Me.RichTextBoxA.TabIndex = 2
        Me.RichTextBoxA.Text = String.Empty
        '
        'PictureBoxB
        '
        Me.PictureBoxB.Image = CType(resources.GetObject("PictureBoxB.Image"), System.Drawing.Image)
        Me.PictureBoxB.Location = New System.Drawing.Point(6, 6)
        Me.PictureBoxB.Name = "PictureBoxB"
        Me.PictureBoxB.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxB.TabIndex = 17
        Me.PictureBoxB.TabStop = False
        '
        'LabelR
        '
        Me.LabelR.AutoSize = True
        Me.LabelR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelR.Location = New System.Drawing.Point(44, 20)
        Me.LabelR.Name = "Label67"
        Me.LabelR.Size = New System.Drawing.Size(218, 16)
        Me.LabelR.TabIndex = 0
        Me.LabelR.Text = "Results"
        '
        'TabPageC
        '
        Me.TabPageC.AutoScroll = True
        Me.TabPageC.BackColor = System.Drawing.SystemColors.Window
        Me.TabPageC.Controls.Add(Me.GetCloseButton)
        Me.TabPageC.Controls.Add(Me.LabelS)
        Me.TabPageC.Controls.Add(Me.LabelT)
        Me.TabPageC.Controls.Add(Me.LabelU)
        Me.TabPageC.Controls.Add(Me.LabelV)
        Me.TabPageC.Controls.Add(Me.LabelW)
        Me.TabPageC.Controls.Add(Me.TextBoxK)
        Me.TabPageC.Controls.Add(Me.TextBoxL)
        Me.TabPageC.Controls.Add(Me.TextBoxM)
        Me.TabPageC.Controls.Add(Me.LabelX)
        Me.TabPageC.Controls.Add(Me.ButtonB)
        Me.TabPageC.Controls.Add(Me.LabelY)
        Me.TabPageC.Controls.Add(Me.LabelZ)
        Me.TabPageC.Controls.Add(Me.PictureBoxC)
        Me.TabPageC.Location = New System.Drawing.Point(4, 22)
        Me.TabPageC.Name = StringTable.GetString(-1645764647)
        Me.TabPageC.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageC.Size = New System.Drawing.Size(593, 571)
        Me.TabPageC.TabIndex = 7
        Me.TabPageC.Text = "Enquiry"
        '
        'GetCloseButton
        '
        Me.GetCloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetCloseButton.BackColor = System.Drawing.SystemColors.Control
        Me.GetCloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GetCloseButton.Location = New System.Drawing.Point(537, 550)
        Me.GetCloseButton.Name = "GetCloseButton"
        Me.GetCloseButton.Size = New System.Drawing.Size(55, 20)
        Me.GetCloseButton.TabIndex = 22
        Me.GetCloseButton.Text = "< Previous"
        Me.GetCloseButton.UseVisualStyleBackColor = False
        '
        'LabelS
        '
        Me.LabelS.AutoSize = True
        Me.LabelS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelS.ForeColor = System.Drawing.Color.Red
        Me.LabelS.Location = New System.Drawing.Point(420, 181)
        Me.LabelS.Name = "LabelS"
        Me.LabelS.Size = New System.Drawing.Size(16, 20)
        Me.LabelS.TabIndex = 20
        Me.LabelS.Text = ""
        '
        'LabelT
        '
        Me.LabelT.AutoSize = True
        Me.LabelT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelT.ForeColor = System.Drawing.Color.Red
        Me.LabelT.Location = New System.Drawing.Point(420, 155)
        Me.LabelT.Name = "LabelT"
        Me.LabelT.Size = New System.Drawing.Size(16, 20)
        Me.LabelT.TabIndex = 19
        Me.LabelT.Text = ""
        '
        'LabelU
        '
        Me.LabelU.AutoSize = True
        Me.LabelU.Location = New System.Drawing.Point(129, 213)
        Me.LabelU.Name = "LabelU"
        Me.LabelU.Size = New System.Drawing.Size(163, 13)
        Me.LabelU.TabIndex = 6
        Me.LabelU.Text = ""
        '
        'LabelV
        '
        Me.LabelV.AutoSize = True
        Me.LabelV.Location = New System.Drawing.Point(157, 186)
        Me.LabelV.Name = "LabelV"
        Me.LabelV.Size = New System.Drawing.Size(76, 13)
        Me.LabelV.TabIndex = 4
        Me.LabelV.Text = ""
        '
        'LabelW
        '
        Me.LabelW.AutoSize = True
        Me.LabelW.Location = New System.Drawing.Point(155, 160)
        Me.LabelW.Name = "LabelW"
        Me.LabelW.Size = New System.Drawing.Size(78, 13)
        Me.LabelW.TabIndex = 2
        Me.LabelW.Text = "Contact name:"
        '
        'TextBoxK
        '
        Me.TextBoxK.Location = New System.Drawing.Point(239, 157)
        Me.TextBoxK.Name = "TextBoxK"
        Me.TextBoxK.Size = New System.Drawing.Size(175, 20)
        Me.TextBoxK.TabIndex = 3
        '
        'TextBoxL
        '
        Me.TextBoxL.Location = New System.Drawing.Point(239, 183)
        Me.TextBoxL.Name = "TextBoxL"
        Me.TextBoxL.Size = New System.Drawing.Size(175, 20)
        Me.TextBoxL.TabIndex = 5
        '
        'TextBoxM
        '
        Me.TextBoxM.Location = New System.Drawing.Point(132, 229)
        Me.TextBoxM.Multiline = True
        Me.TextBoxM.Name = "TextBoxM"
        Me.TextBoxM.Size = New System.Drawing.Size(336, 76)
        Me.TextBoxM.TabIndex = 7
        '
        'LabelX
        '
        Me.LabelX.BackColor = System.Drawing.SystemColors.Control
        Me.LabelX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX.Location = New System.Drawing.Point(34, 350)
        Me.LabelX.Name = "LabelX"
        Me.LabelX.Size = New System.Drawing.Size(525, 197)
        Me.LabelX.TabIndex = 9
        Me.LabelX.Text = resources.GetString("LabelX.Text")
        '
        'ButtonB
        '
        Me.ButtonB.Location = New System.Drawing.Point(231, 311)
        Me.ButtonB.Name = "ButtonB"
        Me.ButtonB.Size = New System.Drawing.Size(112, 35)
        Me.ButtonB.TabIndex = 8
        Me.ButtonB.Text = ""
        Me.ButtonB.UseVisualStyleBackColor = True
        '
        'LabelY
        '
        Me.LabelY.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelY.Location = New System.Drawing.Point(43, 48)
        Me.LabelY.Name = "ExportsdhagarCalcs"
        Me.LabelY.Size = New System.Drawing.Size(480, 106)
        Me.LabelY.TabIndex = 1
        Me.LabelY.Text = resources.GetString("ExportsdhagarCalcs.Text")
        '
        'LabelZ
        '
        Me.LabelZ.AutoSize = True
        Me.LabelZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZ.Location = New System.Drawing.Point(44, 22)
        Me.LabelZ.Name = "LabelZ"
        Me.LabelZ.Size = New System.Drawing.Size(152, 16)
        Me.LabelZ.TabIndex = 0
        Me.LabelZ.Text = ""
        '
        'PictureBoxC
        '
        Me.PictureBoxC.Image = CType(resources.GetObject("PictureBoxC.Image"), System.Drawing.Image)
        Me.PictureBoxC.Location = New System.Drawing.Point(6, 6)
        Me.PictureBoxC.Name = "PictureBoxC"
        Me.PictureBoxC.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxC.TabIndex = 18
        Me.PictureBoxC.TabStop = False
        '
        'TabPageD
        '
        Me.TabPageD.BackColor = System.Drawing.SystemColors.Window
        Me.TabPageD.Controls.Add(Me.RichTextBoxB)
        Me.TabPageD.Location = New System.Drawing.Point(4, 22)
        Me.TabPageD.Name = StringTable.GetString(-1645765271)
        Me.TabPageD.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageD.Size = New System.Drawing.Size(593, 571)
        Me.TabPageD.TabIndex = 8
        Me.TabPageD.Text = "Licence"
        '
        'RichTextBoxB
        '
        Me.RichTextBoxB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxB.BackColor = System.Drawing.Color.White
        Me.RichTextBoxB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBoxB.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBoxB.Name = "RichTextBox1"
        Me.RichTextBoxB.ReadOnly = True
        Me.RichTextBoxB.Size = New System.Drawing.Size(588, 564)
        Me.RichTextBoxB.TabIndex = 1
        Me.RichTextBoxB.Text = ""
        '
        'calcform
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(843, 599)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.SplitContainer1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "calcform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Calculation"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.salesweb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPageAdvFilters.ResumeLayout(False)
        Me.TabPageAdvFilters.PerformLayout()
        CType(Me.HelpPic4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageMolecularSpecies.ResumeLayout(False)
        Me.TabPageMolecularSpecies.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageAbsCoef.ResumeLayout(False)
        Me.TabPageAbsCoef.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Group3.ResumeLayout(False)
        Me.Group3.PerformLayout()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab6.ResumeLayout(False)
        Me.Tab6.PerformLayout()
        Me.Group8.ResumeLayout(False)
        Me.Group8.PerformLayout()
        Me.Group16.ResumeLayout(False)
        Me.Group16.PerformLayout()
        Me.Group20.ResumeLayout(False)
        Me.Group20.PerformLayout()
        Me.Group42.ResumeLayout(False)
        Me.Group42.PerformLayout()
        CType(Me.Picture49, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group51.ResumeLayout(False)
        Me.Group51.PerformLayout()
        Me.TabPageA.ResumeLayout(False)
        Me.TabPageA.PerformLayout()
        Me.GroupBoxA.ResumeLayout(False)
        Me.GroupBoxA.PerformLayout()
        Me.GroupBoxB.ResumeLayout(False)
        Me.GroupBoxB.PerformLayout()
        Me.GroupBoxC.ResumeLayout(False)
        Me.GroupBoxC.PerformLayout()
        CType(Me.PictureBoxA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageB.ResumeLayout(False)
        Me.TabPageB.PerformLayout()
        CType(Me.PictureBoxB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageC.ResumeLayout(False)
        Me.TabPageC.PerformLayout()
        CType(Me.PictureBoxC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageD.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
