' Declares the program's main window: its menus, toolbar, status bar, dialogs and printing
' component are held as WithEvents fields, so event handlers elsewhere in the class can bind to
' them with Handles clauses. The constructor builds the controls through InitializeComponent
' before anything else touches them, while field initializers such as the splash screen run just
' before that call. Public fields hold customer, authorisation, version and remaining-days values
' that other code writes and reads. Object-typed fields hold case-reading and spreadsheet-export
' objects, and Dispose releases the component container before handing over to the base form.
Partial Public Class mainform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for non-visual components; it stays Nothing unless something assigns it, which is
    ''' why Dispose checks it before releasing it.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new object to one moves every Handles-bound
    ''' handler onto the new instance, and setting one to Nothing detaches them.
    ''' </summary>
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenCaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NewCalculationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveCalculationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents NewBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents CalcBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintForm As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UnitsCaptionLbl As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RunCalculationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecentDocumentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnitMainTxt As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' The toolbar drop-down's unit items are separate objects from the menu unit items declared
    ''' further down, so a check mark or state set on one set does not carry over to the other.
    ''' </summary>
    Friend WithEvents UnitMainCombo As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents USToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MKHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustNameLbl As System.Windows.Forms.ToolStripLabel
    Friend WithEvents CustNumberLbl As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ProgramPreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportFileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTRIXchangerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AspentechFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpIndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcelDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviousStepBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents NextStepBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectUnitsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SIUnitsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents USUnitsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MKHUnitsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' The splash screen is created as soon as a mainform is constructed, because field
    ''' initializers run before the constructor body calls InitializeComponent.
    ''' </summary>
    Friend WithEvents mySplashScreen As SplashScreen1 = New SplashScreen1()
    ''' <summary>
    ''' Starts as False and stays so until other code in the class sets it.
    ''' </summary>
    Private _isInitialized As Boolean
    ''' <summary>
    ''' No initializer, so this is Nothing until assigned, and any use before then fails.
    ''' </summary>
    Friend WithEvents RecentFilesList As RecentFilesMenu

    ''' <summary>
    ''' These public fields can be written by any code that holds the form; the numeric ones start
    ''' at zero and the strings at Nothing until set.
    ''' </summary>
    Public My_DLLCustomerNumber As Long
    Public My_DLLCustomerName As String
    Public My_DLLAuthorisationLevel As Integer
    Public My_DLLVersion As String
    Public My_DLLPath As String
    Public My_DaysLeft As Integer
    Public My_DemoDaysLeft As Integer

    ''' <summary>
    ''' Declared As Object, so any member call on these is late-bound, resolved only at run time,
    ''' and needs Option Strict Off in the file that makes it.
    ''' </summary>
    Private _caseFileReader As Object
    Private _readerCase As Object
    Private _excelApplication As Object
    Private _exportWorksheet As Object

    ''' <summary>
    ''' Marked so the debugger steps over this code rather than into it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is True only on an explicit Dispose call; on the finalizer path
        ' managed objects are left alone, and AndAlso skips the call when no container was
        ' created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Called unconditionally so the base form still releases its window handle and child
        ' controls, whichever branch ran above.
        MyBase.Dispose(disposing)
    End Sub
End Class
