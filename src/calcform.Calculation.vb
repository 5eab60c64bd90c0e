Option Strict On
Option Explicit On
Imports System.math

Partial Public Class calcform
    Inherits System.Windows.Forms.Form

#Region "Fields - Geometry"
#End Region

#Region "Fields - Flow related data"

#End Region

#Region "Fields - Process Option"

#End Region

#Region "Fields - Physical Data Inlet Temperature"

#End Region

#Region "Private Function ValidateAndComputeTubeside()"
    ''' <summary>
    ''' Checks the tubeside process inputs and fills in wall temperatures when set to do so. Returns
    ''' True only when every check passed.
    ''' </summary>
    Private Function ValidateAndComputeTubeside() As Boolean
        Dim flagGeometryWrongData As Boolean = False

        ' Every check runs even after one fails, so each bad box gets its own error mark. The flag
        ' only collects the result.
        If Utilities.ValidateAboveZero(Me.ChangeTextBox55, Me.ErrProvInputData) = False Then
            flagGeometryWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.KeyTextBox53, Me.ErrProvInputData) = False Then
            flagGeometryWrongData = True
        End If
        If Utilities.ValidatePositive(Me.KeyTextBox53, Me.TotalFlowRate, Me.ErrProvInputData) = False Then
            flagGeometryWrongData = True
        End If

        If Utilities.ValidateAboveZero(Me.KeyTextBox41, Me.ErrProvInputData) = False Then
            flagGeometryWrongData = True
        End If
        If Utilities.ValidateNumeric(Me.KeyTextBox41, Me.ErrProvInputData) = False Then
            flagGeometryWrongData = True
        End If

        If Utilities.ValidateAboveZero(Me.KeyTextBox40, Me.ErrProvInputData) = False Then
            flagGeometryWrongData = True
        End If
        If Utilities.ValidateNumeric(Me.KeyTextBox40, Me.ErrProvInputData) = False Then
            flagGeometryWrongData = True
        End If

        If ProcessOptWalltempProgramSet = True Then
            If Utilities.ValidateAboveZero(Me.KeyTextBox18, Me.ErrProvInputData) = False Then
                flagGeometryWrongData = True
            End If
            If Utilities.ValidatePositive(Me.KeyTextBox18, Me.TubesideHTC, Me.ErrProvInputData) = False Then
                flagGeometryWrongData = True
            End If

            If Utilities.ValidateAboveZero(Me.KeyTextBox31, Me.ErrProvInputData) = False Then
                flagGeometryWrongData = True
            End If
            If Utilities.ValidatePositive(Me.KeyTextBox31, Me.ShellsideHTC, Me.ErrProvInputData) = False Then
                flagGeometryWrongData = True
            End If

            If Utilities.ValidateAboveZero(Me.KeyTextBox14, Me.ErrProvInputData) = False Then
                flagGeometryWrongData = True
            End If

            If Utilities.ValidateAboveZero(Me.KeyTextBox32, Me.ErrProvInputData) = False Then
                flagGeometryWrongData = True
            End If
            If Utilities.ValidateNumeric(Me.KeyTextBox32, Me.ErrProvInputData) = False Then
                flagGeometryWrongData = True
            End If

            If Utilities.ValidateAboveZero(Me.KeyTextBox30, Me.ErrProvInputData) = False Then
                flagGeometryWrongData = True
            End If
            If Utilities.ValidateNumeric(Me.KeyTextBox30, Me.ErrProvInputData) = False Then
                flagGeometryWrongData = True
            End If

            ' This flag also holds the flow rate and box checks made above, so any earlier error
            ' stops the wall-temperature calculation, not just a bad HTC.
            If flagGeometryWrongData = False Then
                Select Case Me.ShellsideFlowDirection
                    Case "Parallel Flow"
                        Dim walltempinlet As Single
                        walltempinlet = CSng(Utilities.GetPropertyAt(Me.InletTempTubeside, Me.InletTempShellside, Me.TubesideHTC, Me.ShellsideHTC, UnitConversion.ParseUnitCode(Me.EventLabel44.Text)))
                        Dim walltempoutlet As Single
                        walltempoutlet = CSng(Utilities.GetPropertyAt(Me.OutletTempTubeside, Me.OutletTempShellside, Me.TubesideHTC, Me.ShellsideHTC, UnitConversion.ParseUnitCode(Me.EventLabel43.Text)))
                        ' The boxes are the hand-off: the OptionRadio47 checks further down
                        ' validate these same two boxes, so this must come before them.
                        Me.KeyTextBox46.Text = CStr(walltempinlet)
                        Me.txbxProcessOptOutletWallTemp.Text = CStr(walltempoutlet)
                        ParseInputValues(Me.KeyTextBox46)
                        ParseInputValues(Me.txbxProcessOptOutletWallTemp)
                    Case "Counter-Current Flow"
                        Dim walltempinlet As Single
                        walltempinlet = CSng(Utilities.GetPropertyAt(Me.InletTempTubeside, Me.OutletTempShellside, Me.TubesideHTC, Me.ShellsideHTC, UnitConversion.ParseUnitCode(Me.EventLabel44.Text)))
                        Dim walltempoutlet As Single
                        walltempoutlet = CSng(Utilities.GetPropertyAt(Me.OutletTempTubeside, Me.InletTempShellside, Me.TubesideHTC, Me.ShellsideHTC, UnitConversion.ParseUnitCode(Me.EventLabel43.Text)))
                        Me.KeyTextBox46.Text = CStr(walltempinlet)
                        Me.txbxProcessOptOutletWallTemp.Text = CStr(walltempoutlet)
                        ParseInputValues(Me.KeyTextBox46)
                        ParseInputValues(Me.txbxProcessOptOutletWallTemp)
                    Case "Crossflow"
                        Dim temp As Single
                        ' Crossflow uses the mean shellside temperature at both ends: 80 and 60
                        ' give 70.
                        temp = CSng(Me.InletTempShellside + Me.OutletTempShellside) / 2
                        Dim walltempinlet As Single
                        walltempinlet = CSng(Utilities.GetPropertyAt(Me.InletTempTubeside, temp, Me.TubesideHTC, Me.ShellsideHTC, UnitConversion.ParseUnitCode(Me.EventLabel44.Text)))
                        Dim walltempoutlet As Single
                        walltempoutlet = CSng(Utilities.GetPropertyAt(Me.OutletTempTubeside, temp, Me.TubesideHTC, Me.ShellsideHTC, UnitConversion.ParseUnitCode(Me.EventLabel43.Text)))
                        Me.KeyTextBox46.Text = CStr(walltempinlet)
                        Me.txbxProcessOptOutletWallTemp.Text = CStr(walltempoutlet)
                        ParseInputValues(Me.KeyTextBox46)
                        ParseInputValues(Me.txbxProcessOptOutletWallTemp)
                    ' An unrecognised flow direction leaves both wall temperature boxes as they
                    ' were.
                    Case Else
                        'do nothing
                End Select
            Else
                ' Clear the boxes rather than keep wall temperatures worked out from earlier
                ' inputs.
                Me.KeyTextBox46.Text = Nothing
                Me.txbxProcessOptOutletWallTemp.Text = Nothing
                ParseInputValues(Me.KeyTextBox46)
                ParseInputValues(Me.txbxProcessOptOutletWallTemp)
            End If
        Else
            ' These five inputs only feed the wall temperature calculation, so error marks from an
            ' earlier program-set pass are cleared.
            Me.ErrProvInputData.SetError(KeyTextBox18, String.Empty)
            Me.ErrProvInputData.SetError(KeyTextBox31, String.Empty)
            Me.ErrProvInputData.SetError(KeyTextBox14, String.Empty)
            Me.ErrProvInputData.SetError(KeyTextBox32, String.Empty)
            Me.ErrProvInputData.SetError(KeyTextBox30, String.Empty)
        End If

        ' Wall temperatures are checked only when OptionRadio47 is selected; otherwise their error
        ' marks are cleared.
        If Me.OptionRadio47.Checked = True Then
            If Utilities.ValidateAboveZero(Me.KeyTextBox46, Me.ErrProvInputData) = False Then
                flagGeometryWrongData = True
            End If
            If Utilities.ValidateNumeric(Me.KeyTextBox46, Me.ErrProvInputData) = False Then
                flagGeometryWrongData = True
            End If
            If Utilities.ValidateAboveZero(Me.txbxProcessOptOutletWallTemp, Me.ErrProvInputData) = False Then
                flagGeometryWrongData = True
            End If
            If Utilities.ValidateNumeric(Me.txbxProcessOptOutletWallTemp, Me.ErrProvInputData) = False Then
                flagGeometryWrongData = True
            End If
        Else
            ErrProvInputData.SetError(KeyTextBox46, String.Empty)
            ErrProvInputData.SetError(txbxProcessOptOutletWallTemp, String.Empty)
        End If

        If Utilities.ValidateAboveZero(Me.KeyTextBox39, Me.ErrProvInputData) = False Then
            flagGeometryWrongData = True
        End If
        If Utilities.ValidatePositive(Me.KeyTextBox39, Me.AllowTubesidePresDrop, Me.ErrProvInputData) = False Then
            flagGeometryWrongData = True
        End If

        If Utilities.ValidateAboveZero(Me.ChoiceCombo15, Me.ErrProvInputData) = False Then
            flagGeometryWrongData = True
        End If

        ' The enquiry tree node shows the same pass or fail state as the return value.
        If flagGeometryWrongData = True Then
            Utilities.ToggleNodeImage(_enquiryNode, False)
        Else
            Utilities.ToggleNodeImage(_enquiryNode, True)
        End If

        Return Not flagGeometryWrongData
    End Function
#End Region

#Region "Private Function ValidateFluidProperties()"
    ''' <summary>
    ''' Checks inlet and outlet fluid properties and fills in wall viscosities when set to do so.
    ''' Returns True only when every check passed.
    ''' </summary>
    Private Function ValidateFluidProperties() As Boolean
        '---------------------------------------------------------------------
        Dim flagPhysicalWrongData As Boolean = False
        If Utilities.ValidateAboveZero(Me.TextBoxE, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.TextBoxE, Me.DensityInlet, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.TextBoxF, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.TextBoxF, Me.ConductivityInlet, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.TextBoxG, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.TextBoxG, Me.SpecificHeatInlet, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.TextBoxH, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.TextBoxH, Me.FluidViscosityInlet, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.TextBoxA, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.TextBoxA, Me.DensityOutlet, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.TextBoxB, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.TextBoxB, Me.ConductivityOutlet, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.TextBoxC, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.TextBoxC, Me.SpecificHeatOutlet, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.TextBoxD, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.TextBoxD, Me.FluidViscosityOutlet, Me.ErrProvInputData) = False Then
            flagPhysicalWrongData = True
        End If
        ' Wall viscosities are computed only when all eight property checks passed and both wall
        ' temperatures are numbers. Otherwise the two boxes are emptied.
        If Me.PropOptWallViscoProgramset = True Then
            ' The numeric test is on the box text, but the call reads InletWallTemp and
            ' OutletTempWall. Those fields need to hold the same values as the boxes.
            If flagPhysicalWrongData = False And IsNumeric(Me.KeyTextBox46.Text) And IsNumeric(Me.txbxProcessOptOutletWallTemp.Text) Then
                Me.TextBoxJ.Text = CStr(Utilities.GetViscosityByFluidCode(Me.FluidViscosityInlet, Me.FluidViscosityOutlet, Me.InletTempTubeside, Me.OutletTempTubeside, Me.InletWallTemp, LabelK.Text))

                Me.TextBoxI.Text = CStr(Utilities.GetViscosityByFluidCode(Me.FluidViscosityInlet, Me.FluidViscosityOutlet, Me.InletTempTubeside, Me.OutletTempTubeside, Me.OutletTempWall, LabelJ.Text))
                ParseInputValues(Me.TextBoxJ)
                ParseInputValues(Me.TextBoxI)
            Else
                Me.TextBoxJ.Text = Nothing
                Me.TextBoxI.Text = Nothing
            End If
        End If
        ' Typed wall viscosities are checked; computed ones are not, and their error marks are
        ' cleared instead.
        If Me.PropOptWallViscoProgramset = False Then
            If Utilities.ValidateAboveZero(Me.TextBoxJ, Me.ErrProvInputData) = False Then
                flagPhysicalWrongData = True
            End If
            If Utilities.ValidatePositive(Me.TextBoxJ, Me.FluidViscoWallInlet, Me.ErrProvInputData) = False Then
                flagPhysicalWrongData = True
            End If

            If Utilities.ValidateAboveZero(Me.TextBoxI, Me.ErrProvInputData) = False Then
                flagPhysicalWrongData = True
            End If
            If Utilities.ValidatePositive(Me.TextBoxI, Me.FluidViscoWallOutlet, Me.ErrProvInputData) = False Then
                flagPhysicalWrongData = True
            End If
        Else
            Me.ErrProvInputData.SetError(TextBoxJ, String.Empty)
            Me.ErrProvInputData.SetError(TextBoxI, String.Empty)
        End If

        ' The license tree node shows the same pass or fail state as the return value.
        If flagPhysicalWrongData = True Then
            Utilities.ToggleNodeImage(_licenseNode, False)
        Else
            Utilities.ToggleNodeImage(_licenseNode, True)
        End If

        Return Not flagPhysicalWrongData
    End Function
#End Region

    ''' <summary>
    ''' RadioButtonB locks the two wall-viscosity boxes against typing. Any change of option marks
    ''' the form dirty.
    ''' </summary>
    Private Sub OnWallViscosityCheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonB.CheckedChanged
        If RadioButtonB.Checked = True Then
            Me.TextBoxJ.ReadOnly = True
            Me.TextBoxI.ReadOnly = True
        Else
            Me.TextBoxJ.ReadOnly = False
            Me.TextBoxI.ReadOnly = False
        End If
        _isDirty = True
    End Sub

    Private Sub OnCalculateClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Nothing is validated here; the call goes ahead only on the main window's enable flag.
        If My.Forms.mainform.CalculationButtonsEnabled = True Then

            ' The bore is passed, not the outside diameter: 25 and 2 give (25 - 2*2)/1000 = 0.021.
            Dim UsedTubeOD As Single = (TubeOD - 2 * WallThickness) / 1000
            ' The nozzle loss is taken out of the allowance before scaling: 50 allowed and 10
            ' nozzle give (50 - 10)*1000 = 40000.
            Dim UsedAllowTubesidePresDrop As Single = (AllowTubesidePresDrop - NozzlePresDrop) * 1000
            ' Viscosities are divided by 1000 and specific heats multiplied by 1000: 1.2 becomes
            ' 0.0012 and 4.18 becomes 4180.
            Dim U_FluidViscosityInlet As Single = FluidViscosityInlet / 1000
            Dim U_FluidViscosityOutlet As Single = FluidViscosityOutlet / 1000
            Dim U_FluidViscoWallInlet As Single = FluidViscoWallInlet / 1000
            Dim U_FluidViscoWallOutlet As Single = FluidViscoWallOutlet / 1000
            Dim U_SpecificHeatInlet As Single = SpecificHeatInlet * 1000
            Dim U_SpecificHeatOutlet As Single = SpecificHeatOutlet * 1000

            ' Unlike RunCalculation, the text goes through unpadded, HeatingOrCoolingCase is not
            ' refreshed, and ShowResults is called instead of UpdateResults.
            Me.GetImageListProvider.SetInputData(Me.TotalTubesBundle, Me.NumTubePassesBundle, Me.TubeLength, UsedTubeOD, UsedAllowTubesidePresDrop,
                        Me.TotalFlowRate,
                        U_FluidViscosityInlet, U_FluidViscosityOutlet, U_FluidViscoWallInlet, U_FluidViscoWallOutlet,
                        Me.DensityInlet, Me.DensityOutlet, Me.FoulingResistTube,
                        U_SpecificHeatInlet, U_SpecificHeatOutlet, Me.ConductivityInlet,
                        Me.ConductivityOutlet, Me.NozzlePresDrop,
                        Me.rbtnSI.Checked, Me.txbxReynPrandtlNusselt.Text,
                        Me.InletTempTubeside, Me.OutletTempTubeside, Me.InletWallTemp, Me.OutletTempWall, My.Forms.mainform.My_DLLAuthorisationLevel, My.Settings.DataValuesInGraphDisplay, Me.BundleType)
            Me.GetImageListProvider.ShowResults()

        Else
            MessageBox.Show("Calculation not allowed due to Error" & vbNewLine &
                            "Please correct all wrong input data.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub
    Public Sub RunCalculation()
        ' The dirty mark is cleared first, so it is set again only by changes made after this run
        ' starts.
        _isDirty = False
        ' These converted values are worked out once, before the loop further down. Later passes
        ' reuse them, so only fields passed directly, such as InletWallTemp and OutletTempWall,
        ' can change between passes.
        Dim UsedTubeOD As Single = (TubeOD - 2 * WallThickness) / 1000
        Dim UsedAllowTubesidePresDrop As Single = (AllowTubesidePresDrop - NozzlePresDrop) * 1000
        Dim U_FluidViscosityInlet As Single = FluidViscosityInlet / 1000
        Dim U_FluidViscosityOutlet As Single = FluidViscosityOutlet / 1000
        Dim U_FluidViscoWallInlet As Single = FluidViscoWallInlet / 1000
        Dim U_FluidViscoWallOutlet As Single = FluidViscoWallOutlet / 1000
        Dim U_SpecificHeatInlet As Single = SpecificHeatInlet * 1000
        Dim U_SpecificHeatOutlet As Single = SpecificHeatOutlet * 1000

        ' Equal inlet and outlet temperatures give "T equalizer" rather than heating or cooling.
        If InletTempTubeside < OutletTempTubeside Then
            HeatingOrCoolingCase = "Heating (Simulating Condensing)"
        ElseIf InletTempTubeside > OutletTempTubeside Then
            HeatingOrCoolingCase = "Cooling (Simulating Evaporating)"
        Else
            HeatingOrCoolingCase = "T equalizer"
        End If
        Me.GetImageListProvider.SetInputData(Me.TotalTubesBundle, Me.NumTubePassesBundle, Me.TubeLength, UsedTubeOD, UsedAllowTubesidePresDrop,
                Me.TotalFlowRate,
                U_FluidViscosityInlet, U_FluidViscosityOutlet, U_FluidViscoWallInlet, U_FluidViscoWallOutlet,
                Me.DensityInlet, Me.DensityOutlet, Me.FoulingResistTube,
                U_SpecificHeatInlet, U_SpecificHeatOutlet, Me.ConductivityInlet,
                Me.ConductivityOutlet, Me.NozzlePresDrop,
                Me.rbtnSI.Checked, Utilities.PadToFiftyChars(Me.txbxReynPrandtlNusselt.Text),
                Me.InletTempTubeside, Me.OutletTempTubeside, Me.InletWallTemp, Me.OutletTempWall, My.Forms.mainform.My_DLLAuthorisationLevel, My.Settings.DataValuesInGraphDisplay, Me.BundleType)
        Me.GetImageListProvider.UpdateResults()

        ' With CheckRadio48 set, the case is run two more times. Each pass recomputes the wall
        ' temperatures through ValidateAndComputeTubeside and submits again. Both passes submit
        ' whatever that validation returns.
        If Me.CheckRadio48.Checked = True Then
            Dim flagindexcheckinput As Integer = 1
            While flagindexcheckinput <= 2
                ValidateAndComputeTubeside()
                Me.GetImageListProvider.SetInputData(Me.TotalTubesBundle, Me.NumTubePassesBundle, Me.TubeLength, UsedTubeOD, UsedAllowTubesidePresDrop, Me.TotalFlowRate, U_FluidViscosityInlet, U_FluidViscosityOutlet, U_FluidViscoWallInlet, U_FluidViscoWallOutlet, Me.DensityInlet, Me.DensityOutlet, Me.FoulingResistTube, U_SpecificHeatInlet, U_SpecificHeatOutlet, Me.ConductivityInlet, Me.ConductivityOutlet, Me.NozzlePresDrop, Me.rbtnSI.Checked, Utilities.PadToFiftyChars(Me.txbxReynPrandtlNusselt.Text), Me.InletTempTubeside, Me.OutletTempTubeside, Me.InletWallTemp, Me.OutletTempWall, My.Forms.mainform.My_DLLAuthorisationLevel, My.Settings.DataValuesInGraphDisplay, Me.BundleType)
                Me.GetImageListProvider.UpdateResults()
                flagindexcheckinput = flagindexcheckinput + 1
            End While

        End If

    End Sub
End Class
