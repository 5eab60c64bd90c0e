' Page navigation for the calculation form: a tree of fixed nodes decides which single page from
' _tabPages is shown in TabControl1, and ShowTab maps each node key to one array slot and selects
' the matching node. Loading builds the tree, fills the combo boxes and sets control visibility
' from mainform's DLLAuthorisationLevel. A unit change puts every page back into TabControl1 so
' the localize or format pass reaches all controls, then returns to one page. Closing offers to
' save when _changesMade is set. Previous and next movement follows the order of
' Utilities.KeyNames.
Option Explicit On
Imports System.Security
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Drawing.Printing
Imports Gigasoft.ProEssentials.Enums
Imports System.ComponentModel
Imports System.Drawing.Imaging

Partial Public Class calcform
    Inherits System.Windows.Forms.Form

#Region "Class Level Variables"
    ''' <summary>
    ''' Released in OnFormClosed; WithEvents lets handlers in this class subscribe to the engine's
    ''' events.
    ''' </summary>
    Private WithEvents calc As TubesideEngine
#End Region

    ''' <summary>
    ''' Builds a tree with a root holding two groups of three children each, plus two more top-level
    ''' nodes beside the root. Each node's key (Name) is the string that ShowTab and OnHelpRequested
    ''' match on, so keys here must stay in step with those Select Case branches. ImageList1 is
    ''' assigned first so the image indices resolve to icons, and clearing first makes a repeat call
    ''' rebuild rather than duplicate.
    ''' </summary>
    Private Sub PopulateTree()

        TreeView1.ImageList = ImageList1
        TreeView1.Nodes.Clear()

        With TreeView1.Nodes
            _rootNode = .Add(StringTable.GetString(-1645770796), StringTable.GetString(-1645764066), 0, 0)
            With _rootNode.Nodes
                _propertiesNode = .Add(StringTable.GetString(-1645764096), StringTable.GetString(-1645764096), 3, 3)
                With _propertiesNode.Nodes
                    _resultsNode = .Add(StringTable.GetString(-1645770432), StringTable.GetString(-1645770382), 4, 4)
                    _enquiryNode = .Add(StringTable.GetString(-1645769332), StringTable.GetString(-1645769283), 5, 5)
                    _licenseNode = .Add(StringTable.GetString(-1645767291), StringTable.GetString(-1645767255), 6, 6)
                End With
                _calcNode = .Add(StringTable.GetString(-1645764036), StringTable.GetString(-1645764036), 7, 7)
                With _calcNode.Nodes
                    _processNode = .Add(StringTable.GetString(-1645771552), StringTable.GetString(-1645771490), 2, 2)
                    _geometryNode = .Add(StringTable.GetString(-1645771704), StringTable.GetString(-1645771114), 1, 1)
                    _hitranNode = .Add(StringTable.GetString(-1645764911), StringTable.GetString(-1645764926), 8, 8)
                End With
            End With
            _wallTempNode = .Add(StringTable.GetString(-1645764647), StringTable.GetString(-1645764055), 10, 10)
            _fluidNode = .Add(StringTable.GetString(-1645765271), StringTable.GetString(-1645765222), 12, 12)
        End With
        ' Opens every level so the nested nodes are visible without clicking.
        TreeView1.ExpandAll()

    End Sub

    Private Sub OnActivated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    ''' <summary>
    ''' Runs only once a close has gone ahead, so a close cancelled in OnFormClosing never drops the
    ''' engine.
    ''' </summary>
    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        calc = Nothing
        GC.Collect()
    End Sub

    Private Sub OnFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Yes saves through mainform and lets the form close, No closes without saving, and Cancel
        ' sets e.Cancel so the form stays open.
        If _changesMade Then
            Dim answer As DialogResult = MessageBox.Show(StringTable.GetString(-1645764015) & Text & StringTable.GetString(-1645763975), StringTable.GetString(-1645763997), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If answer = DialogResult.Yes Then
                My.Forms.mainform.SaveCalc(False)
            ElseIf answer = DialogResult.Cancel Then
                e.Cancel = True
            End If
        End If
        ' Checking e.Cancel keeps mainform's calculation buttons enabled when the close is
        ' cancelled.
        If Not e.Cancel Then My.Forms.mainform.CalculationButtonsEnabled = False
    End Sub

    Private Sub OnHelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Maps the selected node's key to a help topic, and some nodes share a topic. A key with
        ' no branch, such as the fluid node's, shows no help.
        Select Case TreeView1.SelectedNode.Name
            Case StringTable.GetString(-1645770796)
                Help.ShowHelp(Me.ActiveControl, StringTable.GetString(-1645763946))
            Case StringTable.GetString(-1645764096)
                Help.ShowHelp(Me.ActiveControl, StringTable.GetString(-1645763862))
            Case StringTable.GetString(-1645770432)
                Help.ShowHelp(Me.ActiveControl, StringTable.GetString(-1645763862))
            Case StringTable.GetString(-1645769332)
                Help.ShowHelp(Me.ActiveControl, StringTable.GetString(-1645763774))
            Case StringTable.GetString(-1645767291)
                Help.ShowHelp(Me.ActiveControl, StringTable.GetString(-1645763623))
            Case StringTable.GetString(-1645764036)
                Help.ShowHelp(Me.ActiveControl, StringTable.GetString(-1645764557))
            Case StringTable.GetString(-1645771552)
                Help.ShowHelp(Me.ActiveControl, StringTable.GetString(-1645764557))
            Case StringTable.GetString(-1645771704)
                Help.ShowHelp(Me.ActiveControl, StringTable.GetString(-1645764466))
            Case StringTable.GetString(-1645764911)
                Help.ShowHelp(Me.ActiveControl, StringTable.GetString(-1645764387))
            Case StringTable.GetString(-1645764647)
                Help.ShowHelp(Me.ActiveControl, StringTable.GetString(-1645764299))
        End Select
    End Sub

    ''' <summary>
    ''' PopulateTree runs first because ShowTab reads the node fields it sets. ShowTab also reads
    ''' _tabPages, so it comes after InitTabPages.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateTree()
        HitranRichtextBox.Rtf = CalcformResources.GetIntroductionRtf()
        licenseRichtextBox.Rtf = CalcformResources.GetLicenceRtf()
        InitTabPages()
        ShowTab(StringTable.GetString(-1645770796))
        BundleTypeCombo.Items.Add(StringTable.GetString(-1645764215))
        BundleTypeCombo.Items.Add(StringTable.GetString(-1645764168))
        With materialCombobox.Items
            .Add(StringTable.GetString(-1645764171))
            .Add(StringTable.GetString(-1645764191))
            .Add(StringTable.GetString(-1645764131))
            .Add(StringTable.GetString(-1645764138))
            .Add(StringTable.GetString(-1645764157))
            .Add(StringTable.GetString(-1645764110))
        End With
        With shellsideFlowCombobox.Items
            .Add(StringTable.GetString(-1645763045))
            .Add(StringTable.GetString(-1645763071))
            .Add(StringTable.GetString(-1645763022))
        End With
        With foulingTendencyCombobox.Items
            .Add(StringTable.GetString(-1645763037))
            .Add(StringTable.GetString(-1645762978))
            .Add(StringTable.GetString(-1645763000))
        End With

        ' An empty colour in settings leaves the designer colour in place.
        If Not My.Settings.FormColour.IsEmpty Then Me.BackColor = My.Settings.FormColour
        If Not My.Settings.TreeViewColour.IsEmpty Then Me.TreeView1.BackColor = My.Settings.TreeViewColour

        ' Lower levels grant more. Levels 1 to 3 get the test-run strip, and only level 1 also
        ' gets showGraphCmd, an editable TAN box and the calc tool strip.
        If My.Forms.mainform.DLLAuthorisationLevel <= 3 Then
            TESTRUN_ToolStrip.Visible = True
        Else
            TESTRUN_ToolStrip.Visible = False
        End If


        ' Both branches remove _geometryNode, so after load that node is not in the tree. Its page
        ' can still be reached through ShowTab by name or by stepping through KeyNames.
        If My.Forms.mainform.DLLAuthorisationLevel = 1 Then
            showGraphCmd.Visible = True

            _geometryNode.Remove()

            hitranpartnumTxt.ReadOnly = False

            My.Forms.mainform.CalcToolStrip.Visible = True

            ' allow advanced debugging mode
            Utilities.HasRun = My.Settings.DebuggingMode

        Else
            showGraphCmd.Visible = False

            _geometryNode.Remove()

            hitranpartnumTxt.ReadOnly = True

            My.Forms.mainform.CalcToolStrip.Visible = False

        End If

        ' save the current width and height 
        _normalWidth = Me.Pego1.Width
        _normalHeight = Me.Pego1.Height
        _dragOrigin = Me.Pego1.Location

        ' When Utilities.IsDirty is set, the form opens maximized.
        If Utilities.IsDirty = True Then
            Me.WindowState = FormWindowState.Maximized
        End If

        ' When Utilities.HasChecked is set, mainform's toolbar is hidden and its menu check
        ' cleared. AutoSize is turned off on each item so the fixed 44-pixel height is not
        ' recalculated away.
        If Utilities.HasChecked = True Then
            My.Forms.mainform.ToolStrip.Visible = False
            My.Forms.mainform.ToolbarsToolStripMenuItem.Checked = False
            For Each Item As ToolStripItem In My.Forms.mainform.ToolStrip.Items
                Item.AutoSize = False
                Item.Height = 44
            Next
        End If

    End Sub

    ''' <summary>
    ''' Hides TabControl1 while every page is re-added, so LocalizeControls reaches controls on all
    ''' pages and not only the visible one. It then shows the page that was on screen. This path
    ''' leaves _awaitingOperand False, while ConvertAllUnitFields leaves it True.
    ''' </summary>
    Public Sub InitializeDefaultUnits()

        _awaitingOperand = False
        If Utilities.HasRun = True Then MessageBox.Show(StringTable.GetString(-1645763005) & _unitSystem)

        ' Taken before AddTabPages. Since ShowTab leaves a single page in TabControl1, the last
        ' page name is the page currently shown.
        Dim lastTabName = GetLastTabName()

        TabControl1.Visible = False
        AddTabPages()
        LocalizeControls(Me.TabControl1)

        ShowTab(lastTabName)

        TabControl1.Visible = True

    End Sub

    ''' <summary>
    ''' Same sequence as InitializeDefaultUnits, but it runs FormatTaggedControls over every page
    ''' instead of LocalizeControls.
    ''' </summary>
    Public Sub ConvertAllUnitFields()

        _awaitingOperand = True

        Dim lastTabName = GetLastTabName()

        TabControl1.Visible = False
        AddTabPages()

        FormatTaggedControls(Me.TabControl1)

        ShowTab(lastTabName)

        TabControl1.Visible = True

    End Sub
    ''' <summary>
    ''' Reads and writes _isInitialized.
    ''' </summary>
    Public Property SavedYet As Boolean
        Get
            Return _isInitialized
        End Get
        Set(ByVal TF As Boolean)
            _isInitialized = TF
        End Set
    End Property
    ''' <summary>
    ''' Backs the unsaved-changes prompt in OnFormClosing.
    ''' </summary>
    Public Property ChangesMadeSinceSaved As Boolean
        Get
            Return _changesMade
        End Get
        Set(ByVal TF As Boolean)
            _changesMade = TF
        End Set
    End Property

    ''' <summary>
    ''' ShowTab does the page switch and node selection. Focus goes back to the tree so keyboard
    ''' navigation carries on from the chosen node.
    ''' </summary>
    Private Sub OnTreeNodeSelected(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        ShowTab(TreeView1.SelectedNode.Name.ToString)

        _selectedNode = e.Node
        TreeView1.Focus()

    End Sub

    ''' <summary>
    ''' Exited handler for a Process. When Utilities.HasRun is set, it reports the exit time and
    ''' exit code. The Process is then closed to release its resources.
    ''' </summary>
    Friend Sub OnProcessExited(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim proc As Process
        proc = CType(sender, Process)
        If proc Is Nothing = False Then
            If Utilities.HasRun = True Then MessageBox.Show(StringTable.GetString(-1645762919) & CStr(proc.ExitTime) + StringTable.GetString(-1645762911) & Environment.NewLine() & StringTable.GetString(-1645762855) & proc.ExitCode)
        End If
        proc.Close()
    End Sub

    ''' <summary>
    ''' Walks every page and keeps each name, so the result is the last page's name, or an empty
    ''' string when TabControl1 has no pages. For example, pages named A then B give "B".
    ''' </summary>
    Private Function GetLastTabName() As String

        Dim currenttext As String = String.Empty
        Dim j As Integer = 0
        While j <= TabControl1.TabPages.Count - 1
            currenttext = TabControl1.TabPages(j).Name
            j = j + 1
        End While
        GetLastTabName = currenttext

    End Function

    ''' <summary>
    ''' Linear scan of Utilities.KeyNames. If a name appears more than once, the last match wins,
    ''' and a name that is absent returns Nothing. With no declared return type, the result is an
    ''' Object.
    ''' </summary>
    Private Function FindTabIndex(ByVal strl As String)

        Dim found As Boolean
        Dim i As Integer

        For i = 0 To Utilities.KeyNames.GetUpperBound(0)

            If Utilities.KeyNames(i) = strl Then
                found = True
                FindTabIndex = i
            End If
        Next
        If found = False Then
            FindTabIndex = Nothing
        End If

    End Function

    ''' <summary>
    ''' Trace: a current tab at KeyNames index 2 gives j = 2, and KeyNames(3) is shown if the upper
    ''' bound is above 2. For a name not in KeyNames, or at index 0, j stays 0 and KeyNames(1) is
    ''' shown.
    ''' </summary>
    Public Sub MoveNextTab()

        Dim currentTab = TabControl1.SelectedTab.Name
        Dim j As Integer
        If FindTabIndex(currentTab) <> Nothing Then
            j = FindTabIndex(currentTab)
        End If

        ' On the last KeyNames entry nothing changes, so movement stops at the end rather than
        ' wrapping.
        If j < Utilities.KeyNames.GetUpperBound(0) Then
            j = j + 1
            ShowTab(CStr(Utilities.KeyNames(j)))
        End If

    End Sub

    Public Sub MovePreviousTab()

        Dim currentTab = TabControl1.SelectedTab.Name
        Dim j As Integer
        If FindTabIndex(currentTab) <> Nothing Then
            j = FindTabIndex(currentTab)
        End If

        ' At index 0, or for a name not in KeyNames, j is 0 and nothing changes, so movement stops
        ' at the start.
        If j > 0 Then
            j = j - 1
            ShowTab(CStr(Utilities.KeyNames(j)))
        End If

    End Sub

    ''' <summary>
    ''' Each branch clears TabControl1 and adds one fixed slot of _tabPages (1 to 9, never slot 0),
    ''' then selects the matching node. When HasChecked is set, the helper process is switched on
    ''' for the results, enquiry, license and wall-temperature pages and off for the rest. An
    ''' unknown name changes nothing, and any exception is shown in an error box.
    ''' </summary>
    Private Sub ShowTab(ByVal sname As String)
        Try
            Select Case sname

                Case StringTable.GetString(-1645770796)
                    TabControl1.TabPages.Clear()
                    TabControl1.TabPages.Add(_tabPages(1))
                    TreeView1.SelectedNode = _rootNode
                    If Utilities.HasChecked = True Then ProcessMonitor.ToggleHelperProcess(False)

                Case StringTable.GetString(-1645771704)
                    TabControl1.TabPages.Clear()
                    TabControl1.TabPages.Add(_tabPages(2))
                    TreeView1.SelectedNode = _geometryNode
                    If Utilities.HasChecked = True Then ProcessMonitor.ToggleHelperProcess(False)


                Case StringTable.GetString(-1645771552)
                    TabControl1.TabPages.Clear()
                    TabControl1.TabPages.Add(_tabPages(3))
                    TreeView1.SelectedNode = _processNode
                    ' When inputs are marked dirty and mainform's calculation buttons are enabled,
                    ' the user is warned and the calculation reruns before the process page is
                    ' used.
                    If _isDirty And My.Forms.mainform.CalculationButtonsEnabled Then
                        MessageBox.Show(StringTable.GetString(-1645762869), StringTable.GetString(-1645762753), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        RunCalculation()
                    End If
                    If Utilities.HasChecked = True Then ProcessMonitor.ToggleHelperProcess(False)

                Case StringTable.GetString(-1645770432)
                    TabControl1.TabPages.Clear()
                    TabControl1.TabPages.Add(_tabPages(4))
                    TreeView1.SelectedNode = _resultsNode
                    If Utilities.HasChecked = True Then ProcessMonitor.ToggleHelperProcess(True)

                Case StringTable.GetString(-1645769332)
                    TabControl1.TabPages.Clear()
                    TabControl1.TabPages.Add(_tabPages(5))
                    TreeView1.SelectedNode = _enquiryNode
                    If Utilities.HasChecked = True Then ProcessMonitor.ToggleHelperProcess(True)

                Case StringTable.GetString(-1645767291)
                    TabControl1.TabPages.Clear()
                    TabControl1.TabPages.Add(_tabPages(6))
                    TreeView1.SelectedNode = _licenseNode
                    If Utilities.HasChecked = True Then ProcessMonitor.ToggleHelperProcess(True)

                Case StringTable.GetString(-1645764911)
                    TabControl1.TabPages.Clear()
                    TabControl1.TabPages.Add(_tabPages(7))
                    TreeView1.SelectedNode = _hitranNode
                    ' Same dirty check as the process page, so the calculation reruns before this
                    ' page is used.
                    If _isDirty And My.Forms.mainform.CalculationButtonsEnabled Then
                        MessageBox.Show(StringTable.GetString(-1645762869), StringTable.GetString(-1645762753), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        RunCalculation()
                    End If
                    If Utilities.HasChecked = True Then ProcessMonitor.ToggleHelperProcess(False)

                Case StringTable.GetString(-1645764647)
                    TabControl1.TabPages.Clear()
                    TabControl1.TabPages.Add(_tabPages(8))
                    TreeView1.SelectedNode = _wallTempNode
                    If Utilities.HasChecked = True Then ProcessMonitor.ToggleHelperProcess(True)

                Case StringTable.GetString(-1645765271)
                    TabControl1.TabPages.Clear()
                    TabControl1.TabPages.Add(_tabPages(9))
                    TreeView1.SelectedNode = _fluidNode
                    If Utilities.HasChecked = True Then ProcessMonitor.ToggleHelperProcess(False)


                Case Else

            End Select

        Catch ex As Exception
            MessageBox.Show(StringTable.GetString(-1645762783) + ex.Message + StringTable.GetString(-1645762692), StringTable.GetString(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Adds slots 1 to the last one in array order, skipping slot 0. All pages are left in place
    ''' until the caller's ShowTab narrows TabControl1 back to one.
    ''' </summary>
    Private Sub AddTabPages()
        Try
            TabControl1.TabPages.Clear()

            Dim intj As Integer
            For intj = 1 To _tabPages.Length - 1
                TabControl1.TabPages.Add(_tabPages(intj))
            Next


        Catch ex As Exception
            MessageBox.Show(StringTable.GetString(-1645762601) + ex.Message + StringTable.GetString(-1645762692), StringTable.GetString(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
