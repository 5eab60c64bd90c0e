' Handles the field-and-unit side of calcform: it toggles the wall-temperature inputs, opens a
' unit converter when a unit label is clicked, relabels and converts tagged controls for the
' current unit system, and reparses field text on key-up and leave. A unit label and its value
' control are paired by name: the label's name with Prefix removed and "_" appended is looked up
' across the whole form tree by FindControlByName. The _awaitingOperand flag links the handlers. A
' confirmed conversion sets it, the next key-up clears it, and while it is set leaving a field
' does not reparse that field. UnitsPerCalc and SavedFilename keep _unitSystem and _attachmentPath
' in step with the text shown on the main form and in this form's caption.
Partial Public Class calcform
    Inherits System.Windows.Forms.Form

    Private Sub ToggleInputFields(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wallTempProgSetOpt.CheckedChanged
        ' With the option on, the wallTempPanel1 fields become editable and the two load fields
        ' read-only. With it off, the reverse holds.
        If Me.wallTempProgSetOpt.Checked = True Then
            Me.wallTempPanel1.Enabled = True
            Me.wallTempPanel2.Enabled = True
            ' Focus moves to the heat-transfer coefficient field only when the panels are switched
            ' on; switching off leaves focus where it was.
            Me.tubesideHTCTxt.Focus()
            Me.inletWallTempTxt.ReadOnly = True
            Me.outletWallTempTxt.ReadOnly = True
        Else
            Me.wallTempPanel1.Enabled = False
            Me.wallTempPanel2.Enabled = False
            Me.inletWallTempTxt.ReadOnly = False
            Me.outletWallTempTxt.ReadOnly = False
        End If
        ' Any change of the option, in either direction, sets _isDirty.
        _isDirty = True
    End Sub
    Private Sub InitTabPages()
        ' ReDim with upper bound 9 gives slots 0 to 9; slot 0 stays Nothing, so the pages are
        ' addressed with 1-based indexes 1 to 9.
        ReDim _tabPages(9)
        _tabPages(1) = HitranTab
        _tabPages(2) = RevampTab
        _tabPages(3) = CalcTab
        _tabPages(4) = GeometryTab
        _tabPages(5) = processTab
        _tabPages(6) = propertiesTab
        _tabPages(7) = resultsTab
        _tabPages(8) = enquiryTab
        _tabPages(9) = licenseTab

    End Sub
    Private Sub EditLabelValue(ByVal e As Object, ByVal args As System.EventArgs) Handles TubeODUnitsLbl.Click, wallThicknessUnitsLbl.Click, TubeLengthUnitsLbl.Click, totalFlowRateUnitsLbl.Click, tubesideHTCUnitsLbl.Click, shellsideHTCUnitsLbl.Click, inletTempUnitsLbl.Click, inletWallTempUnitsLbl.Click, inletTempShellUnitsLbl.Click, outletTempUnitsLbl.Click, outletWallTempUnitsLbl.Click, outletTempShellUnitsLbl.Click, allowedPresDropTubesideUnitsLbl.Click, nozzlePresDropTubesideUnitsLbl.Click, tubesideInletDensityUnitsLbl.Click, tubesideOutletDensityUnitsLbl.Click, tubesideInletConductUnitsLbl.Click, tubesideOutletConductUnitsLbl.Click, tubesideInletSpecHeatUnitsLbl.Click, tubesideOutletSpecHeatUnitsLbl.Click, tubesideInletFluidViscUnitsLbl.Click, tubesideOutletFluidViscUnitsLbl.Click, fluidViscWallInletUnitsLbl.Click, fluidViscWallOutletUnitsLbl.Click, foulingResistanceUnitsLbl.Click, TubesideHTCCalcUnitsLbl.Click, PressureDropCalcUnitsLbl.Click, AllowPresDropCalcUnitsLbl.Click
        Dim sender As Label = CType(e, Label)
        Dim ClickedOneName As String
        Dim clickedOne As Control
        Dim f As New UnitConverterDialog(Me)
        Try
            ' The value control is found from the label alone, so a label and its field must share
            ' a name apart from Prefix and the trailing "_".
            ClickedOneName = sender.Name.Replace(Prefix, String.Empty) + "_"
            With f
                clickedOne = FindControlByName(ClickedOneName, Me)
                ' If no control matches the derived name, the user sees a message and the dialog
                ' is never shown.
                If clickedOne Is Nothing Then
                    MessageBox.Show("An internal component is missing. Reinstall the software")
                    Exit Sub
                End If
                Dim old As Single
                If IsNumeric(clickedOne.Text) Then
                    old = CType(clickedOne.Text, Single)
                End If
                ' Non-numeric field text is handed to the converter as 0. The converter also
                ' receives the field name, the unit currently shown on the label and the quantity
                ' name stored in the label's Tag.
                f.InitializeUnits(clickedOne.Name, sender.Text, CStr(sender.Tag), CSng(IIf(IsNumeric(clickedOne.Text), clickedOne.Text, 0)))

                ' Centres the dialog on the cursor by placing its corner at the mouse position,
                ' then shifting it back by half its width and half its height.
                .Location = Control.MousePosition
                .Left -= .Width / 2
                .Top -= .Height / 2
                f.ShowDialog()
                If (f.DialogResult = Windows.Forms.DialogResult.OK) Then
                    ' The result is stored in _awaitingOperand so that OnFieldLeave skips
                    ' reparsing a value the converter has just written.
                    _awaitingOperand = f.IsConfirmed()
                    If _awaitingOperand Then
                        clickedOne.Text = CType(.GetResultValue(), String)
                    End If
                    ' The label takes the chosen unit whenever the dialog returns OK, even when
                    ' the value itself was not confirmed.
                    sender.Text = f.GetSelectedUnitText()
                    SyncDisplayedUnits()
                End If
                .Close()
                .Dispose()
            End With
            f = Nothing
        Catch ex As Exception
            MessageBox.Show("Error. " & ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Depth-first search that tests the parent itself first, then each child before descending
    ''' into that child's subtree. The first match in Controls order wins, and the function returns
    ''' Nothing when no control has that name or when an exception is caught.
    ''' </summary>
    Private Function FindControlByName(ByVal sName As String, ByVal parent As Control) As Control
        Dim child As Control
        Dim found As Control
        Try
            ' Check if clickedone is at the same level
            If parent.Name = sName Then
                FindControlByName = parent
                Exit Function
            End If
            For Each child In parent.Controls
                If child.Name = sName Then
                    FindControlByName = child
                    Exit Function
                End If
                ' Check children, if any
                If child.Controls.Count > 0 Then
                    found = FindControlByName(sName, child)
                    If Not found Is Nothing Then
                        FindControlByName = found
                        Exit Function
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Error. " & ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FindControlByName = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Gives every tagged control in the tree the unit symbol for its quantity in _unitSystem. Each
    ''' call returns Nothing on every path, so the check on found never exits early and the whole
    ''' tree is always walked.
    ''' </summary>
    Private Function LocalizeControls(ByVal e As Control) As Control
        Dim child As Control
        Dim found As Control
        Try
            For Each child In e.Controls
                ' Late-bound comparison treats a Nothing Tag as an empty string, so controls
                ' without a Tag are skipped.
                If (child.Tag <> String.Empty) Then
                    'chuyen don vi cho label
                    child.Text = UnitConversion.ResolveUnitSymbolByName(CStr(child.Tag), _unitSystem)
                End If
                ' Check children, if any
                If child.Controls.Count > 0 Then
                    found = LocalizeControls(child)
                    If Not found Is Nothing Then
                        LocalizeControls = found
                        Exit Function
                    End If
                End If
            Next
            LocalizeControls = Nothing

        Catch ex As Exception
            MessageBox.Show("Error. " & ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LocalizeControls = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Like LocalizeControls, but for each tagged label it first converts the value in the paired
    ''' field, then relabels the label. The conversion therefore reads the field's value before the
    ''' label changes.
    ''' </summary>
    Private Function FormatTaggedControls(ByVal e As Control) As Control
        Dim child As Control
        Dim found As Control
        Dim _labelcontrol As Control
        Try
            For Each child In e.Controls
                If (child.Tag <> String.Empty) Then
                    ' If no field matches, the following line throws. This call's Catch then shows
                    ' the error and returns, so the remaining siblings at this level are skipped
                    ' while the caller carries on.
                    _labelcontrol = FindControlByName((child.Name.Replace(Prefix, String.Empty) + "_"), Me)
                    ' The field value is converted from this quantity's unit in the system the form
                    ' stores its values in (the first of UnitSystemNames) to its unit in
                    ' _unitSystem. The Tag holds the quantity name used in both lookups.
                    _labelcontrol.Text = CStr(UnitConversion.ConvertUnitValueByName(UnitConversion.ResolveUnitSymbolByName(CStr(child.Tag), UnitConversion.UnitSystemNames(0)), UnitConversion.ResolveUnitSymbolByName(CStr(child.Tag), _unitSystem), CSng(UnitConversion.ReadCalcFormValue(_labelcontrol.Name, Me)), CStr(child.Tag)))
                    child.Text = UnitConversion.ResolveUnitSymbolByName(CStr(child.Tag), _unitSystem)
                End If
                ' Check children, if any
                If child.Controls.Count > 0 Then
                    found = FormatTaggedControls(child)
                    If Not found Is Nothing Then
                        FormatTaggedControls = found
                        Exit Function
                    End If
                End If
            Next
            FormatTaggedControls = Nothing
        Catch ex As Exception
            MessageBox.Show("Error. " & ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FormatTaggedControls = Nothing
        End Try
    End Function

    Private Sub OnControlAdded(ByVal e As Object, ByVal args As System.Windows.Forms.ControlEventArgs)
    End Sub
    ''' <summary>
    ''' Validation runs only when a node was already selected, so the first selection in the tree
    ''' skips it; e.Cancel is never set here.
    ''' </summary>
    Private Sub OnBeforeNodeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeView1.BeforeSelect
        If _selectedNode IsNot Nothing Then
            PerformValidation()
        End If
    End Sub
    Public Property UnitsPerCalc As String
        Get
            Return _unitSystem
        End Get
        Set(ByVal value As String)
            _unitSystem = value
            ' Setting the unit system also mirrors it into the main form's unit text box; tagged
            ' controls are not relabelled here.
            My.Forms.mainform.UnitMainTxt.Text = _unitSystem
        End Set
    End Property
    Public Property SavedFilename As String
        Get
            Return _attachmentPath
        End Get
        Set(ByVal value As String)
            _attachmentPath = value
            ' The caption shows only the bare file name, so "runs\case1.dat" becomes "case1".
            Me.Text = System.IO.Path.GetFileNameWithoutExtension(_attachmentPath)
        End Set
    End Property
    Private Sub OnValueKeyUp(ByVal e As Object, ByVal args As System.Windows.Forms.KeyEventArgs) Handles TubeODTxt.KeyUp, WallThicknessTxt.KeyUp, TubeLengthTxt.KeyUp, totalFlowRateTxt.KeyUp, tubesideHTCTxt.KeyUp, shellsideHTCTxt.KeyUp, inletTempTxt.KeyUp, inletWallTempTxt.KeyUp, inletTempShellTxt.KeyUp, outletTempTxt.KeyUp, outletWallTempTxt.KeyUp, outletTempShellTxt.KeyUp, allowedPresDropTubesideTxt.KeyUp, nozzlePresDropTubesideTxt.KeyUp, tubesideInletDensityTxt.KeyUp, tubesideOutletDensityTxt.KeyUp, tubesideInletConductTxt.KeyUp, tubesideOutletConductTxt.KeyUp, tubesideInletSpecHeatTxt.KeyUp, tubesideOutletSpecHeatTxt.KeyUp, tubesideInletFluidViscTxt.KeyUp, tubesideOutletFluidViscTxt.KeyUp, fluidViscWallInletTxt.KeyUp, fluidViscWallOutletTxt.KeyUp, foulingResistanceTxt.KeyUp
        ' Typing clears the flag left by a confirmed conversion, so the next Leave reparses the
        ' field again.
        _awaitingOperand = False
        ' Key-up parses the text box that raised the event. OnFieldLeave instead parses the
        ' control found by the "_" name mapping.
        ParseInputValues(e)
        SyncDisplayedUnits()
        PerformValidation()
    End Sub
    Private Sub OnFieldLeave(ByVal e As Object, ByVal args As System.EventArgs) Handles TubeODTxt.Leave, WallThicknessTxt.Leave, TubeLengthTxt.Leave, totalFlowRateTxt.Leave, tubesideHTCTxt.Leave, shellsideHTCTxt.Leave, inletTempTxt.Leave, inletWallTempTxt.Leave, inletTempShellTxt.Leave, outletTempTxt.Leave, outletWallTempTxt.Leave, outletTempShellTxt.Leave, allowedPresDropTubesideTxt.Leave, nozzlePresDropTubesideTxt.Leave, tubesideInletDensityTxt.Leave, tubesideOutletDensityTxt.Leave, tubesideInletConductTxt.Leave, tubesideOutletConductTxt.Leave, tubesideInletSpecHeatTxt.Leave, tubesideOutletSpecHeatTxt.Leave, tubesideInletFluidViscTxt.Leave, tubesideOutletFluidViscTxt.Leave, fluidViscWallInletTxt.Leave, fluidViscWallOutletTxt.Leave, foulingResistanceTxt.Leave
        If Not _awaitingOperand Then
            ' Applies the same Prefix-to-"_" name mapping used for unit labels, here to the text
            ' box being left.
            Dim namefindform As String = e.Name.Replace(Prefix, String.Empty) & "_"
            Dim field As Control = FindControlByName(namefindform, Me)
            If (field IsNot Nothing) Then
                ParseInputValues(field)
            End If
        End If
        ' _isDirty is set on every leave, whether or not the field was reparsed.
        _isDirty = True
    End Sub

End Class
