' Validates the tubeside and fluid-property inputs on this form, then converts the stored values
' and hands them to CalculationEngine. Each check goes through a Utilities validator that marks a
' bad box on ErrorProvider1, and the combined result switches the image on a tree node. When the
' program sets wall temperatures, ValidateAndComputeTubeside computes them from the stream
' temperatures and heat-transfer coefficients and writes them into the wall-temperature boxes.
' ValidateFluidProperties uses those boxes as its signal that wall viscosities can be computed, so
' it relies on the tubeside pass having run first. RunCalculation submits the case once, then
' twice more with refreshed wall temperatures when wallTempProgSetOpt is checked.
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
    ''' Returns True only when no check failed. There is no early exit, so every bad box is marked
    ''' in one call. The process option decides which boxes are checked.
    ''' </summary>
    Private Function ValidateAndComputeTubeside() As Boolean
        ' Any failing check sets this flag, and nothing resets it, so one failure decides the
        ' whole result.
        Dim flagGeometryWrongData As Boolean = False

        If Utilities.ValidateAboveZero(Me.fluidNameTxt, Me.ErrorProvider1) = False Then
            flagGeometryWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.totalFlowRateTxt, Me.ErrorProvider1) = False Then
            flagGeometryWrongData = True
        End If
        ' The same box goes through both ValidateAboveZero and ValidatePositive, and failing
        ' either one flags the data.
        If Utilities.ValidatePositive(Me.totalFlowRateTxt, Me.TotalFlowRate, Me.ErrorProvider1) = False Then
            flagGeometryWrongData = True
        End If

        If Utilities.ValidateAboveZero(Me.inletTempTxt, Me.ErrorProvider1) = False Then
            flagGeometryWrongData = True
        End If
        ' Temperatures are checked with ValidateNumeric rather than ValidatePositive.
        If Utilities.ValidateNumeric(Me.inletTempTxt, Me.ErrorProvider1) = False Then
            flagGeometryWrongData = True
        End If

        If Utilities.ValidateAboveZero(Me.outletTempTxt, Me.ErrorProvider1) = False Then
            flagGeometryWrongData = True
        End If
        If Utilities.ValidateNumeric(Me.outletTempTxt, Me.ErrorProvider1) = False Then
            flagGeometryWrongData = True
        End If

        ' When this option is off, the heat-transfer coefficient, fouling and shellside
        ' temperature boxes are skipped, and their error marks are cleared further down.
        If ProcessOptWalltempProgramSet = True Then
            If Utilities.ValidateAboveZero(Me.tubesideHTCTxt, Me.ErrorProvider1) = False Then
                flagGeometryWrongData = True
            End If
            If Utilities.ValidatePositive(Me.tubesideHTCTxt, Me.TubesideHTC, Me.ErrorProvider1) = False Then
                flagGeometryWrongData = True
            End If

            If Utilities.ValidateAboveZero(Me.shellsideHTCTxt, Me.ErrorProvider1) = False Then
                flagGeometryWrongData = True
            End If
            If Utilities.ValidatePositive(Me.shellsideHTCTxt, Me.ShellsideHTC, Me.ErrorProvider1) = False Then
                flagGeometryWrongData = True
            End If

            If Utilities.ValidateAboveZero(Me.foulingResistanceTxt, Me.ErrorProvider1) = False Then
                flagGeometryWrongData = True
            End If

            If Utilities.ValidateAboveZero(Me.inletTempShellTxt, Me.ErrorProvider1) = False Then
                flagGeometryWrongData = True
            End If
            If Utilities.ValidateNumeric(Me.inletTempShellTxt, Me.ErrorProvider1) = False Then
                flagGeometryWrongData = True
            End If

            If Utilities.ValidateAboveZero(Me.outletTempShellTxt, Me.ErrorProvider1) = False Then
                flagGeometryWrongData = True
            End If
            If Utilities.ValidateNumeric(Me.outletTempShellTxt, Me.ErrorProvider1) = False Then
                flagGeometryWrongData = True
            End If

            ' The flag holds every check so far, including flow rate and tubeside temperatures, so
            ' one bad box anywhere above stops the wall-temperature computation.
            If flagGeometryWrongData = False Then
                ' The flow direction decides which shellside temperature is paired with each
                ' tubeside end. Any text other than the three cases leaves the wall-temperature
                ' boxes as they were.
                Select Case Me.ShellsideFlowDirection
                    Case "Parallel Flow"
                        Dim walltempinlet As Single
                        ' Parallel flow pairs inlet with inlet and outlet with outlet. The unit
                        ' code comes from each box's units label, so the result matches the unit
                        ' that label shows.
                        walltempinlet = CSng(Utilities.GetPropertyAt(Me.InletTempTubeside, Me.InletTempShellside, Me.TubesideHTC, Me.ShellsideHTC, UnitConversion.ParseUnitCode(Me.inletWallTempUnitsLbl.Text)))
                        Dim walltempoutlet As Single
                        walltempoutlet = CSng(Utilities.GetPropertyAt(Me.OutletTempTubeside, Me.OutletTempShellside, Me.TubesideHTC, Me.ShellsideHTC, UnitConversion.ParseUnitCode(Me.outletWallTempUnitsLbl.Text)))
                        ' The boxes are the hand-off: the wallTempUserSetOpt checks further down
                        ' validate these same two boxes, so this must come before them.
                        Me.inletWallTempTxt.Text = CStr(walltempinlet)
                        Me.outletWallTempTxt.Text = CStr(walltempoutlet)
                        ' The Single values are written as text first and then passed through
                        ' ParseInputValues, so that parse sees the text form of the computed
                        ' numbers.
                        ParseInputValues(Me.inletWallTempTxt)
                        ParseInputValues(Me.outletWallTempTxt)
                    Case "Counter-Current Flow"
                        Dim walltempinlet As Single
                        ' Counter-current flow pairs the tubeside inlet with the shellside outlet
                        ' and the tubeside outlet with the shellside inlet.
                        walltempinlet = CSng(Utilities.GetPropertyAt(Me.InletTempTubeside, Me.OutletTempShellside, Me.TubesideHTC, Me.ShellsideHTC, UnitConversion.ParseUnitCode(Me.inletWallTempUnitsLbl.Text)))
                        Dim walltempoutlet As Single
                        walltempoutlet = CSng(Utilities.GetPropertyAt(Me.OutletTempTubeside, Me.InletTempShellside, Me.TubesideHTC, Me.ShellsideHTC, UnitConversion.ParseUnitCode(Me.outletWallTempUnitsLbl.Text)))
                        Me.inletWallTempTxt.Text = CStr(walltempinlet)
                        Me.outletWallTempTxt.Text = CStr(walltempoutlet)
                        ParseInputValues(Me.inletWallTempTxt)
                        ParseInputValues(Me.outletWallTempTxt)
                    Case "Crossflow"
                        Dim temp As Single
                        ' Both ends use the mean shellside temperature. For example, a shellside
                        ' inlet of 80 and an outlet of 60 give 70 for both the inlet and the
                        ' outlet wall temperature.
                        temp = CSng(Me.InletTempShellside + Me.OutletTempShellside) / 2
                        Dim walltempinlet As Single
                        walltempinlet = CSng(Utilities.GetPropertyAt(Me.InletTempTubeside, temp, Me.TubesideHTC, Me.ShellsideHTC, UnitConversion.ParseUnitCode(Me.inletWallTempUnitsLbl.Text)))
                        Dim walltempoutlet As Single
                        walltempoutlet = CSng(Utilities.GetPropertyAt(Me.OutletTempTubeside, temp, Me.TubesideHTC, Me.ShellsideHTC, UnitConversion.ParseUnitCode(Me.outletWallTempUnitsLbl.Text)))
                        Me.inletWallTempTxt.Text = CStr(walltempinlet)
                        Me.outletWallTempTxt.Text = CStr(walltempoutlet)
                        ParseInputValues(Me.inletWallTempTxt)
                        ParseInputValues(Me.outletWallTempTxt)
                    Case Else
                        'do nothing
                End Select
            Else
                ' With invalid data the boxes are blanked, so no stale wall temperature stays
                ' behind. ValidateFluidProperties then sees non-numeric text and does not compute
                ' wall viscosities.
                Me.inletWallTempTxt.Text = Nothing
                Me.outletWallTempTxt.Text = Nothing
                ParseInputValues(Me.inletWallTempTxt)
                ParseInputValues(Me.outletWallTempTxt)
            End If
        Else
            ' Clears any marks left from an earlier run while the wall-temperature option was on,
            ' because those boxes are not checked now.
            Me.ErrorProvider1.SetError(tubesideHTCTxt, String.Empty)
            Me.ErrorProvider1.SetError(shellsideHTCTxt, String.Empty)
            Me.ErrorProvider1.SetError(foulingResistanceTxt, String.Empty)
            Me.ErrorProvider1.SetError(inletTempShellTxt, String.Empty)
            Me.ErrorProvider1.SetError(outletTempShellTxt, String.Empty)
        End If

        ' Wall temperatures are checked only when wallTempUserSetOpt is selected; otherwise their error
        ' marks are cleared.
        If Me.wallTempUserSetOpt.Checked = True Then
            If Utilities.ValidateAboveZero(Me.inletWallTempTxt, Me.ErrorProvider1) = False Then
                flagGeometryWrongData = True
            End If
            If Utilities.ValidateNumeric(Me.inletWallTempTxt, Me.ErrorProvider1) = False Then
                flagGeometryWrongData = True
            End If
            If Utilities.ValidateAboveZero(Me.outletWallTempTxt, Me.ErrorProvider1) = False Then
                flagGeometryWrongData = True
            End If
            If Utilities.ValidateNumeric(Me.outletWallTempTxt, Me.ErrorProvider1) = False Then
                flagGeometryWrongData = True
            End If
        Else
            ErrorProvider1.SetError(inletWallTempTxt, String.Empty)
            ErrorProvider1.SetError(outletWallTempTxt, String.Empty)
        End If

        ' The allowed tubeside pressure drop is checked in every mode. It later has the nozzle
        ' pressure drop subtracted before it is submitted.
        If Utilities.ValidateAboveZero(Me.allowedPresDropTubesideTxt, Me.ErrorProvider1) = False Then
            flagGeometryWrongData = True
        End If
        If Utilities.ValidatePositive(Me.allowedPresDropTubesideTxt, Me.AllowTubesidePresDrop, Me.ErrorProvider1) = False Then
            flagGeometryWrongData = True
        End If

        If Utilities.ValidateAboveZero(Me.foulingTendencyCombobox, Me.ErrorProvider1) = False Then
            flagGeometryWrongData = True
        End If

        ' The image on _enquiryNode mirrors the returned result, so the tree shows whether this
        ' section is valid.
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
    ''' Each inlet and outlet property goes through both ValidateAboveZero and ValidatePositive.
    ''' Wall viscosities are either computed, when PropOptWallViscoProgramset is True, or checked as
    ''' typed input. Returns True only when nothing failed, and switches the image on _licenseNode
    ''' to match.
    ''' </summary>
    Private Function ValidateFluidProperties() As Boolean
        '---------------------------------------------------------------------
        Dim flagPhysicalWrongData As Boolean = False
        If Utilities.ValidateAboveZero(Me.tubesideInletDensityTxt, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.tubesideInletDensityTxt, Me.DensityInlet, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.tubesideInletConductTxt, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.tubesideInletConductTxt, Me.ConductivityInlet, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.tubesideInletSpecHeatTxt, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.tubesideInletSpecHeatTxt, Me.SpecificHeatInlet, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.tubesideInletFluidViscTxt, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.tubesideInletFluidViscTxt, Me.FluidViscosityInlet, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.tubesideOutletDensityTxt, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.tubesideOutletDensityTxt, Me.DensityOutlet, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.tubesideOutletConductTxt, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.tubesideOutletConductTxt, Me.ConductivityOutlet, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.tubesideOutletSpecHeatTxt, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.tubesideOutletSpecHeatTxt, Me.SpecificHeatOutlet, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidateAboveZero(Me.tubesideOutletFluidViscTxt, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Utilities.ValidatePositive(Me.tubesideOutletFluidViscTxt, Me.FluidViscosityOutlet, Me.ErrorProvider1) = False Then
            flagPhysicalWrongData = True
        End If
        If Me.PropOptWallViscoProgramset = True Then
            ' Uses And, so all three tests are evaluated. The IsNumeric tests only confirm that
            ' the wall-temperature boxes hold numbers. The values actually used are the
            ' InletWallTemp and OutletTempWall members.
            If flagPhysicalWrongData = False And IsNumeric(Me.inletWallTempTxt.Text) And IsNumeric(Me.outletWallTempTxt.Text) Then
                ' The viscosity at the wall is derived from the inlet and outlet viscosities and
                ' temperatures plus the wall temperature. The units label text of each box is
                ' passed along with them.
                Me.fluidViscWallInletTxt.Text = CStr(Utilities.GetViscosityByFluidCode(Me.FluidViscosityInlet, Me.FluidViscosityOutlet, Me.InletTempTubeside, Me.OutletTempTubeside, Me.InletWallTemp, fluidViscWallInletUnitsLbl.Text))

                Me.fluidViscWallOutletTxt.Text = CStr(Utilities.GetViscosityByFluidCode(Me.FluidViscosityInlet, Me.FluidViscosityOutlet, Me.InletTempTubeside, Me.OutletTempTubeside, Me.OutletTempWall, fluidViscWallOutletUnitsLbl.Text))
                ParseInputValues(Me.fluidViscWallInletTxt)
                ParseInputValues(Me.fluidViscWallOutletTxt)
            Else
                ' When the inputs are not ready, the computed boxes are blanked, so no earlier
                ' viscosity is left looking current.
                Me.fluidViscWallInletTxt.Text = Nothing
                Me.fluidViscWallOutletTxt.Text = Nothing
            End If
        End If
        ' This is a separate test of the same option. When the program sets the wall viscosities,
        ' the computed boxes are not validated and their marks are cleared. When it does not, the
        ' typed values must pass both checks.
        If Me.PropOptWallViscoProgramset = False Then
            If Utilities.ValidateAboveZero(Me.fluidViscWallInletTxt, Me.ErrorProvider1) = False Then
                flagPhysicalWrongData = True
            End If
            If Utilities.ValidatePositive(Me.fluidViscWallInletTxt, Me.FluidViscoWallInlet, Me.ErrorProvider1) = False Then
                flagPhysicalWrongData = True
            End If

            If Utilities.ValidateAboveZero(Me.fluidViscWallOutletTxt, Me.ErrorProvider1) = False Then
                flagPhysicalWrongData = True
            End If
            If Utilities.ValidatePositive(Me.fluidViscWallOutletTxt, Me.FluidViscoWallOutlet, Me.ErrorProvider1) = False Then
                flagPhysicalWrongData = True
            End If
        Else
            Me.ErrorProvider1.SetError(fluidViscWallInletTxt, String.Empty)
            Me.ErrorProvider1.SetError(fluidViscWallOutletTxt, String.Empty)
        End If

        ' The image on _licenseNode reflects only the fluid-property checks made in this method.
        If flagPhysicalWrongData = True Then
            Utilities.ToggleNodeImage(_licenseNode, False)
        Else
            Utilities.ToggleNodeImage(_licenseNode, True)
        End If

        Return Not flagPhysicalWrongData
    End Function
#End Region

    ''' <summary>
    ''' wallViscoProgSetOpt locks the two wall-viscosity boxes against typing. Any change of option marks
    ''' the form dirty.
    ''' </summary>
    Private Sub OnWallViscosityCheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wallViscoProgSetOpt.CheckedChanged
        If wallViscoProgSetOpt.Checked = True Then
            Me.fluidViscWallInletTxt.ReadOnly = True
            Me.fluidViscWallOutletTxt.ReadOnly = True
        Else
            Me.fluidViscWallInletTxt.ReadOnly = False
            Me.fluidViscWallOutletTxt.ReadOnly = False
        End If
        ' The form is marked dirty on every toggle, in either direction. RunCalculation clears it
        ' again.
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Builds the same converted inputs as RunCalculation, but passes the part number text without
    ''' padding. It does not set HeatingOrCoolingCase or clear _isDirty, and it calls ShowResults
    ''' instead of UpdateResults.
    ''' </summary>
    Private Sub OnCalculateClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Nothing is validated here; the call goes ahead only on the main window's enable flag.
        If My.Forms.mainform.CalculationButtonsEnabled = True Then

            ' The outer diameter minus twice the wall thickness, divided by 1000. For example,
            ' TubeOD 25 and WallThickness 2 give 21 / 1000 = 0.021.
            Dim UsedTubeOD As Single = (TubeOD - 2 * WallThickness) / 1000
            ' The nozzle pressure drop is taken out of the allowance before scaling. For example,
            ' 0.5 - 0.1 = 0.4, times 1000 gives 400.
            Dim UsedAllowTubesidePresDrop As Single = (AllowTubesidePresDrop - NozzlePresDrop) * 1000
            ' The four viscosities are divided by 1000 and the two specific heats are multiplied
            ' by 1000. Every other value is passed as stored.
            Dim U_FluidViscosityInlet As Single = FluidViscosityInlet / 1000
            Dim U_FluidViscosityOutlet As Single = FluidViscosityOutlet / 1000
            Dim U_FluidViscoWallInlet As Single = FluidViscoWallInlet / 1000
            Dim U_FluidViscoWallOutlet As Single = FluidViscoWallOutlet / 1000
            Dim U_SpecificHeatInlet As Single = SpecificHeatInlet * 1000
            Dim U_SpecificHeatOutlet As Single = SpecificHeatOutlet * 1000

            ' The arguments are positional, so their order must match SetInputData's parameter
            ' list. Swapping the inlet and outlet values would compile without any error.
            Me.CalculationEngine.SetInputData(Me.TotalTubesBundle, Me.NumTubePassesBundle, Me.TubeLength, UsedTubeOD, UsedAllowTubesidePresDrop,
                        Me.TotalFlowRate,
                        U_FluidViscosityInlet, U_FluidViscosityOutlet, U_FluidViscoWallInlet, U_FluidViscoWallOutlet,
                        Me.DensityInlet, Me.DensityOutlet, Me.FoulingResistTube,
                        U_SpecificHeatInlet, U_SpecificHeatOutlet, Me.ConductivityInlet,
                        Me.ConductivityOutlet, Me.NozzlePresDrop,
                        Me.RatingModeChk.Checked, Me.hitranpartnumTxt.Text,
                        Me.InletTempTubeside, Me.OutletTempTubeside, Me.InletWallTemp, Me.OutletTempWall, My.Forms.mainform.My_DLLAuthorisationLevel, My.Settings.DataValuesInGraphDisplay, Me.BundleType)
            Me.CalculationEngine.ShowResults()

        Else
            ' Shown whenever the main window's flag is off, whatever this form's own boxes
            ' contain.
            MessageBox.Show("Calculation not allowed due to Error" & vbNewLine &
                            "Please correct all wrong input data.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub
    ''' <summary>
    ''' Clears _isDirty first, then submits the current inputs. The converted locals are computed
    ''' once and reused unchanged in every later pass, so only members read directly in each call
    ''' pick up new values.
    ''' </summary>
    Public Sub RunCalculation()
        _isDirty = False
        Dim UsedTubeOD As Single = (TubeOD - 2 * WallThickness) / 1000
        Dim UsedAllowTubesidePresDrop As Single = (AllowTubesidePresDrop - NozzlePresDrop) * 1000
        Dim U_FluidViscosityInlet As Single = FluidViscosityInlet / 1000
        Dim U_FluidViscosityOutlet As Single = FluidViscosityOutlet / 1000
        Dim U_FluidViscoWallInlet As Single = FluidViscoWallInlet / 1000
        Dim U_FluidViscoWallOutlet As Single = FluidViscoWallOutlet / 1000
        Dim U_SpecificHeatInlet As Single = SpecificHeatInlet * 1000
        Dim U_SpecificHeatOutlet As Single = SpecificHeatOutlet * 1000

        ' Classifies the case from the tubeside temperatures. For example, an inlet of 20 and an
        ' outlet of 80 give the heating label, 80 to 20 gives the cooling label, and equal
        ' temperatures give "T equalizer".
        If InletTempTubeside < OutletTempTubeside Then
            HeatingOrCoolingCase = "Heating (Simulating Condensing)"
        ElseIf InletTempTubeside > OutletTempTubeside Then
            HeatingOrCoolingCase = "Cooling (Simulating Evaporating)"
        Else
            HeatingOrCoolingCase = "T equalizer"
        End If
        Me.CalculationEngine.SetInputData(Me.TotalTubesBundle, Me.NumTubePassesBundle, Me.TubeLength, UsedTubeOD, UsedAllowTubesidePresDrop,
                Me.TotalFlowRate,
                U_FluidViscosityInlet, U_FluidViscosityOutlet, U_FluidViscoWallInlet, U_FluidViscoWallOutlet,
                Me.DensityInlet, Me.DensityOutlet, Me.FoulingResistTube,
                U_SpecificHeatInlet, U_SpecificHeatOutlet, Me.ConductivityInlet,
                Me.ConductivityOutlet, Me.NozzlePresDrop,
                Me.RatingModeChk.Checked, Utilities.PadToFiftyChars(Me.hitranpartnumTxt.Text),
                Me.InletTempTubeside, Me.OutletTempTubeside, Me.InletWallTemp, Me.OutletTempWall, My.Forms.mainform.My_DLLAuthorisationLevel, My.Settings.DataValuesInGraphDisplay, Me.BundleType)
        ' UpdateResults is called after each submission, so the engine's results follow the latest
        ' inputs.
        Me.CalculationEngine.UpdateResults()

        ' With wallTempProgSetOpt set, the case is run two more times. Each pass recomputes the wall
        ' temperatures through ValidateAndComputeTubeside and submits again. Both passes submit
        ' whatever that validation returns.
        If Me.wallTempProgSetOpt.Checked = True Then
            ' The counter runs from 1 to 2, giving exactly two extra submissions after the first.
            Dim flagindexcheckinput As Integer = 1
            While flagindexcheckinput <= 2
                ' The wall temperatures are recomputed only when ProcessOptWalltempProgramSet is
                ' True, which this loop does not check itself. Each call also refreshes the error
                ' marks and the _enquiryNode image.
                ValidateAndComputeTubeside()
                Me.CalculationEngine.SetInputData(Me.TotalTubesBundle, Me.NumTubePassesBundle, Me.TubeLength, UsedTubeOD, UsedAllowTubesidePresDrop, Me.TotalFlowRate, U_FluidViscosityInlet, U_FluidViscosityOutlet, U_FluidViscoWallInlet, U_FluidViscoWallOutlet, Me.DensityInlet, Me.DensityOutlet, Me.FoulingResistTube, U_SpecificHeatInlet, U_SpecificHeatOutlet, Me.ConductivityInlet, Me.ConductivityOutlet, Me.NozzlePresDrop, Me.RatingModeChk.Checked, Utilities.PadToFiftyChars(Me.hitranpartnumTxt.Text), Me.InletTempTubeside, Me.OutletTempTubeside, Me.InletWallTemp, Me.OutletTempWall, My.Forms.mainform.My_DLLAuthorisationLevel, My.Settings.DataValuesInGraphDisplay, Me.BundleType)
                Me.CalculationEngine.UpdateResults()
                flagindexcheckinput = flagindexcheckinput + 1
            End While

        End If

    End Sub
End Class
