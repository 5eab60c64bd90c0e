' Declares the state of a Windows Forms window and nothing else: its controls, private flags and
' tree nodes, public data fields, and a private set of cached calculation numbers. The controls
' include a tree view, a split container, a tab control with its pages, text boxes, combo boxes,
' labels, Prev/Next buttons, a ProEssentials Pesgo chart, a print document, an error provider and
' a tooltip. Most public numeric fields are paired with a String field of the same name ending in
' _Units, so a value and its unit travel together as two separate fields. No methods are declared,
' so no call order is imposed here.
Partial Public Class calcform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as the IContainer interface, so any component container can be stored here; it stays
    ''' Nothing until assigned.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend WithEvents fields let handlers bind through Handles clauses. Assigning a new control
    ''' to one of these fields moves those handlers to the new object automatically, so replace
    ''' controls by assignment rather than by editing only the Controls collection.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents CGLogoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents hitranpartnumTxt As System.Windows.Forms.TextBox
    Friend WithEvents hitranpartlbl As System.Windows.Forms.Label
    Friend WithEvents RatingModeChk As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' An ErrorProvider shows an error icon next to any control whose error text is set to a
    ''' non-empty string. Setting that text back to an empty string hides the icon again.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' A PrintDocument only draws something when its PrintPage event is handled, which the
    ''' WithEvents declaration makes possible.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents hspLogoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ShrinkMenuCmd As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents HitranTab As System.Windows.Forms.TabPage
    Friend WithEvents HitranRichtextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents RevampTab As System.Windows.Forms.TabPage
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents IconRevamp As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CalcTab As System.Windows.Forms.TabPage
    Friend WithEvents PassesPerBundleCalcTxt As System.Windows.Forms.TextBox
    Friend WithEvents AllowPresDropCalcTxt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TotalPDCalcUnitsLbl As System.Windows.Forms.Label
    Friend WithEvents NozzlePDCalcUnitsLbl As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents NozzlePDCalcTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TotalPDCalcTxt As System.Windows.Forms.TextBox

    Friend WithEvents TubesideHTCCalcUnitsLbl As System.Windows.Forms.Label
    Friend WithEvents RecommendationsTxt As System.Windows.Forms.TextBox
    Friend WithEvents RecommendLbl As System.Windows.Forms.Label

    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PressureDropCalcTxt As System.Windows.Forms.TextBox
    Friend WithEvents TubesideHTCCalcTxt As System.Windows.Forms.TextBox
    Friend WithEvents PressureDropCalcUnitsLbl As System.Windows.Forms.Label
    Friend WithEvents AllowPresDropCalcUnitsLbl As System.Windows.Forms.Label

    Friend WithEvents MaxDisplayedPresLbl As System.Windows.Forms.Label
    Friend WithEvents TubesidePresDropBundleLbl As System.Windows.Forms.Label
    Friend WithEvents PassesPerBundleLbll As System.Windows.Forms.Label
    Friend WithEvents MaxDisplayedPresCombo As System.Windows.Forms.ComboBox
    Friend WithEvents IconCalc As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GraphInvisibleLbl As System.Windows.Forms.Label
    Friend WithEvents GeometryTab As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BundleTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents BundleTypeLbl As System.Windows.Forms.Label
    Friend WithEvents TotalTubesPerBundleTxt As System.Windows.Forms.TextBox
    Friend WithEvents NoTubePassesBundleLbl As System.Windows.Forms.Label
    Friend WithEvents WallThickLbl As System.Windows.Forms.Label
    Friend WithEvents TubeLengthUnitsLbl As System.Windows.Forms.Label
    Friend WithEvents WallThicknessTxt As System.Windows.Forms.TextBox
    Friend WithEvents TubeLengthTxt As System.Windows.Forms.TextBox
    Friend WithEvents TubeODUnitsLbl As System.Windows.Forms.Label
    Friend WithEvents TubeODLbl As System.Windows.Forms.Label
    Friend WithEvents TubesPerBundleLbl As System.Windows.Forms.Label
    Friend WithEvents NoTubePassPerBundleTxt As System.Windows.Forms.TextBox
    Friend WithEvents TubeODTxt As System.Windows.Forms.TextBox

    Friend WithEvents RemarksTxt As System.Windows.Forms.TextBox
    Friend WithEvents RemarksLbl As System.Windows.Forms.Label

    ''' <summary>
    ''' Pesgo is the ProEssentials scientific-graph control. Declaring it WithEvents lets its chart
    ''' events be handled in the same way as those of the standard controls.
    ''' </summary>
    Friend WithEvents Pego1 As Gigasoft.ProEssentials.Pesgo
    Friend WithEvents NextHitranBtn As System.Windows.Forms.Button
    Friend WithEvents PrevCalcBtn As System.Windows.Forms.Button
    Friend WithEvents NextCalcBtn As System.Windows.Forms.Button
    Friend WithEvents PrevGeometryBtn As System.Windows.Forms.Button
    Friend WithEvents NextGeometryBtn As System.Windows.Forms.Button
    Friend WithEvents PrevProcessBtn As System.Windows.Forms.Button
    Friend WithEvents NextProcessBtn As System.Windows.Forms.Button
    Friend WithEvents PrevPropertiesBtn As System.Windows.Forms.Button
    Friend WithEvents NextPropertiesBtn As System.Windows.Forms.Button
    Friend WithEvents PrevResultsBtn As System.Windows.Forms.Button
    Friend WithEvents NextResultsBtn As System.Windows.Forms.Button
    Friend WithEvents PrevEnquiryBtn As System.Windows.Forms.Button

    ''' <summary>
    ''' These three flags start as False because Boolean fields default to False.
    ''' </summary>
    Private _isInitialized As Boolean
    Private _isLoading As Boolean
    Private _isDirty As Boolean
    ''' <summary>
    ''' The array is Nothing until it is sized or assigned, so indexing into it before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Private _tabPages() As System.Windows.Forms.TabPage
    ''' <summary>
    ''' These TreeNode fields start as Nothing. They hold references to nodes, so any change made
    ''' through a field shows up in TreeView1 once that node has been added to it.
    ''' </summary>
    Private _rootNode As System.Windows.Forms.TreeNode
    Private _geometryNode As System.Windows.Forms.TreeNode
    Private _processNode As System.Windows.Forms.TreeNode
    Private _propertiesNode As System.Windows.Forms.TreeNode
    Private _resultsNode As System.Windows.Forms.TreeNode
    Private _enquiryNode As System.Windows.Forms.TreeNode
    Private _licenseNode As System.Windows.Forms.TreeNode
    Private _calcNode As System.Windows.Forms.TreeNode
    Private _hitranNode As System.Windows.Forms.TreeNode
    Private _wallTempNode As System.Windows.Forms.TreeNode
    Private _fluidNode As System.Windows.Forms.TreeNode
    Private _selectedNode As System.Windows.Forms.TreeNode
    ''' <summary>
    ''' String fields default to Nothing rather than an empty string, so comparisons and method
    ''' calls must allow for Nothing.
    ''' </summary>
    Private _unitSystem As String
    Private _attachmentPath As String

    ''' <summary>
    ''' These are public fields, not properties, so assignments to them bypass any validation and
    ''' raise no change notification.
    ''' </summary>
    Public HitranPartNum As String
    Public CaseDescription As String
    Public JobRunNumber As String
    Public ItemNumber As String
    Public AppNameOutput As String
    Public UnitType As Integer
    Public RemarksSpec As String
    Public BundleType As String
    ''' <summary>
    ''' Single holds about 7 significant digits. A length such as 12345.678 is stored as roughly
    ''' 12345.68, which is enough precision for display values but not for exact equality tests.
    ''' </summary>
    Public TubeOD As Single
    Public TubeOD_Units As String
    Public WallThickness As Single
    Public WallThickness_Units As String
    Public TubeLength As Single
    Public TubeLength_Units As String
    ''' <summary>
    ''' Integer fields default to 0. Any division by these counts needs a guard against zero.
    ''' </summary>
    Public NumTubePassesBundle As Integer
    Public TotalTubesBundle As Integer
    Public GeometryOptTubeside As Boolean
    Public MaterialRequired As String
    Public FluidName As String
    Public FlowDirectionFirstPass As String
    Public TotalFlowRate As Single
    Public TotalFlowRate_Units As String
    Public PDTotaltubePlainImported As Single
    Public TubesideHTC As Single
    Public TubesideHTC_Units As String
    Public ShellsideFlowDirection As String
    Public ShellsideHTC As Single
    Public ShellsideHTC_Units As String
    Public FoulingResistShell As Single
    Public FoulingResistTube As Single
    Public FoulingResistTube_Units As String
    Public FoulingTendency As String
    Public FoulingType As String
    Public TubesideMeanTempInlet As Single
    Public TubesideMeanTempOutlet As Single
    Public TubeWallResistance As Single
    Public InletTempTubeside As Single
    Public InletTempTubeside_Units As String
    Public ProcessOptWalltempProgramSet As Boolean
    Public InletWallTemp As Single
    Public InletWallTemp_Units As String
    Public InletTempShellside As Single
    Public InletTempShellside_Units As String
    Public OutletTempTubeside As Single
    Public OutletTempTubeside_Units As String
    Public OutletTempWall As Single
    Public OutletTempWall_Units As String
    Public OutletTempShellside As Single
    Public OutletTempShellside_Units As String
    Public AllowTubesidePresDrop As Single
    Public AllowTubesidePresDrop_Units As String
    Public NozzlePresDrop As Single
    Public NozzlePresDrop_Units As String
    Public NumShellsParallel As Integer
    Public NumShellsSeries As Integer
    Public TubePitch As Single
    Public AreaRatioFinBare As Single
    Public FinEfficiency As Single
    Public UnheatedUnfinnedLength As Single
    Public NoBundlesinBay As Integer
    Public NoBaysinParallel As Integer
    Public DensityInlet As Single
    Public DensityInlet_Units As String
    Public DensityOutlet As Single
    Public DensityOutlet_Units As String
    Public ConductivityInlet As Single
    Public ConductivityInlet_Units As String
    Public ConductivityOutlet As Single
    Public ConductivityOutlet_Units As String
    Public SpecificHeatInlet As Single
    Public SpecificHeatInlet_Units As String
    Public SpecificHeatOutlet As Single
    Public SpecificHeatOutlet_Units As String
    Public FluidViscosityInlet As Single
    Public FluidViscosityInlet_Units As String
    Public FluidViscosityOutlet As Single
    Public FluidViscosityOutlet_Units As String
    Public PropOptWallViscoProgramset As Boolean
    Public FluidViscoWallInlet As Single
    Public FluidViscoWallInlet_Units As String
    Public FluidViscoWallOutlet As Single
    Public FluidViscoWallOutlet_Units As String
    ''' <summary>
    ''' These Reynolds and Prandtl values are Single, while the private Reynolds fields further down
    ''' are Integer.
    ''' </summary>
    Public ReynoldsInlet As Single
    Public ReynoldsOutlet As Single
    Public PrandtlInlet As Single
    Public PrandtlOutlet As Single
    ''' <summary>
    ''' Defaults to False, like every Boolean field here.
    ''' </summary>
    Public RatingEnabled As Boolean
    Public TubesideHTChiTRAN As Single
    Public TotalPresDrophiTRAN As Single
    Public HeatingOrCoolingCase As String

    ''' <summary>
    ''' Assigning a Single to one of these Integer fields rounds half to even, so 2300.5 becomes
    ''' 2300 and 2301.5 becomes 2302. A value outside the Integer range throws an OverflowException
    ''' under the default overflow checking.
    ''' </summary>
    Private _inletReynolds As Integer
    Private _outletReynolds As Integer
    Private _meanReynolds As Integer
    ''' <summary>
    ''' These private pressure-drop and coefficient Singles start at 0. Reading one before it is
    ''' assigned yields 0, not an error.
    ''' </summary>
    Private _inletPresDrop As Single
    Private _outletPresDrop As Single
    Private _totalPressureDrop As Single
    Private _nozzlePressureDrop As Single
    Private _outletCoefficient As Single
    Private _combinedPressureDrop As Single
    ''' <summary>
    ''' A separate TreeNode reference from _selectedNode, so the two can point to different nodes at
    ''' the same time.
    ''' </summary>
    Private _activeNode As System.Windows.Forms.TreeNode
    ''' <summary>
    ''' Both fields are Integer and start at 0 until assigned.
    ''' </summary>
    Private _normalWidth As Integer
    Private _normalHeight As Integer
    ''' <summary>
    ''' Point is a structure, so assigning it copies the X and Y values. It defaults to (0, 0), and
    ''' later changes to the source point do not affect the stored copy.
    ''' </summary>
    Private _dragOrigin As System.Drawing.Point
    ''' <summary>
    ''' As a WithEvents field, any object assigned here can have its events handled with Handles
    ''' clauses. The field is Nothing until an instance is assigned.
    ''' </summary>
    Friend WithEvents mycalc As TubesideEngine

End Class
