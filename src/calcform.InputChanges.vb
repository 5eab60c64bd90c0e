' Keeps the form's stored case fields and its input controls in step, in both directions.
' OnInputChanged receives change events from text boxes and combo boxes, copies the changed
' control's text into its matching field, parses the two tube counts to integers, then reruns
' validation and marks the case as changed. RetrieveAllFieldsandUnits goes the other way: it
' writes every stored field back into its control, formats measured quantities through
' UnitConversion with their stored unit names, refreshes unit labels, and then syncs displayed
' units and validates. OnAdvancedToggled switches the wall temperature button and the tubeside HTC
' controls according to the program-set option.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Partial Public Class calcform
    Inherits System.Windows.Forms.Form

    'holds whether data in form was changed by user or not


    Private Sub OnInputChanged(ByVal e As Object, ByVal args As EventArgs) Handles caseDescTxt.TextChanged, jobNoTxt.TextChanged, itemNoTxt.TextChanged, RemarksTxt.TextChanged, BundleTypeCombo.SelectedIndexChanged, NoTubePassPerBundleTxt.TextChanged, TotalTubesPerBundleTxt.TextChanged, fluidNameTxt.TextChanged, materialCombobox.TextChanged, shellsideFlowCombobox.SelectedIndexChanged, foulingTendencyCombobox.SelectedIndexChanged, foulingTypeTxt.TextChanged
        'save the change in what ever variable the control is linked to
        Select Case e.Name
            ' The sender is passed as Object, so e.Name is resolved late-bound, which Option
            ' Strict Off permits. Dispatch goes by the sender's Name property string, not by the
            ' variable it is declared as. A sender whose Name matches no case changes no field,
            ' but it still falls through to validation and the dirty flag below.
            Case "TextBox_HitNum_CaseDes"
                CaseDescription = Me.caseDescTxt.Text
            Case "TextBox_Job_Run_Num"
                JobRunNumber = Me.jobNoTxt.Text
            Case "TextBox_Item_Num"
                ItemNumber = Me.itemNoTxt.Text
            Case "TextBox_HitNum_RemarksSpec"
                RemarksSpec = Me.RemarksTxt.Text
            Case "TextBox_BundleType"
                BundleType = Me.BundleTypeCombo.Text
                'numeric variable case checking update
            Case "NumberComboBox_TubePassBundle"
                ' Any text that IsNumeric rejects, including an empty box, stores 0 rather than
                ' keeping the previous count. CInt rounds fractions to even, so "2.5" gives 2 and
                ' "3.5" gives 4. A numeric string beyond Integer range, such as "1e10", makes CInt
                ' raise an overflow exception, and this handler does not catch it.
                If IsNumeric(Me.NoTubePassPerBundleTxt.Text) Then
                    NumTubePassesBundle = CInt(Me.NoTubePassPerBundleTxt.Text)
                Else
                    NumTubePassesBundle = 0
                End If
                ' The raw text is mirrored into the calculation display, whether or not it parsed,
                ' so a non-numeric entry shows there even though the stored value is 0.
                Me.PassesPerBundleCalcTxt.Text = Me.NoTubePassPerBundleTxt.Text
            Case "ComboBox_Normal_Total_Tubes_Bundle"
                ' Follows the same parse-or-zero rule as the tube pass count. No display field is
                ' mirrored for this value.
                If IsNumeric(Me.TotalTubesPerBundleTxt.Text) Then
                    TotalTubesBundle = CInt(Me.TotalTubesPerBundleTxt.Text)
                Else
                    TotalTubesBundle = 0
                End If
                'update of text values 
            Case "TextBox_HitNum_FluidName"
                FluidName = Me.fluidNameTxt.Text
            Case "TextBox_MaterialRequired"
                MaterialRequired = Me.materialCombobox.Text
            Case "TextBox_Shellside_FlowDirection"
                ShellsideFlowDirection = Me.shellsideFlowCombobox.Text
            Case "TextBox_Fouling_Tendency"
                FoulingTendency = Me.foulingTendencyCombobox.Text
            Case "TextBox_FoulingType"
                FoulingType = Me.foulingTypeTxt.Text
        End Select

        'cause a save and revaldiation
        PerformValidation()
        ' Validation runs on every handled change before the flag is set. Programmatic text
        ' assignments that raise these same events also pass through here, so they set the flag
        ' too.
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Nothing is read or stored here. This method only changes appearance and visibility, based on
    ''' the current state of wallTempProgSetOpt.
    ''' </summary>
    Private Sub OnAdvancedToggled(ByVal e As Object, ByVal args As EventArgs)
        'user selects to go to HiTRAN with wall tube program to get the tubw wall 
        '  temperature or not to go to the tube wall program
        If wallTempProgSetOpt.Checked Then
            ' When the program sets the wall temperature, the button drops to the plain control
            ' colour and the inlet/outlet tubeside HTC choice is hidden. The else branch
            ' highlights the button and shows that choice again.
            Me.ButtonInstr_Wall_Temp.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
            Me.Label_Inlet_Outlet_Tubeside.Visible = False
            Me.CheckBox_InOut_TubesideHTC.Visible = False
        Else
            Me.ButtonInstr_Wall_Temp.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ButtonHighlight)
            Me.Label_Inlet_Outlet_Tubeside.Visible = True
            Me.CheckBox_InOut_TubesideHTC.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Pushes every stored value into its control, so it should be called after the fields have
    ''' been loaded or changed in code. Setting a control's Text raises its change event when the
    ''' text differs, so controls handled by OnInputChanged can write the value straight back into
    ''' the field.
    ''' </summary>
    Public Sub RetrieveAllFieldsandUnits()
        Try
            ' update all the fields
            ' labels and textboxes

            Me.hitranpartnumTxt.Text = Utilities.RemoveSeparators(HitranPartNum)

            ' Plain text fields are copied as they are. Combo boxes receive text rather than a
            ' selected index, so a value that is not in the list still shows.
            Me.caseDescTxt.Text = CaseDescription

            Me.fluidNameTxt.Text = FluidName

            Me.jobNoTxt.Text = JobRunNumber

            Me.itemNoTxt.Text = ItemNumber

            Me.RemarksTxt.Text = RemarksSpec

            Me.BundleTypeCombo.Text = BundleType

            Me.materialCombobox.Text = MaterialRequired

            'unit changes
            Me.totalFlowRateTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(5, TotalFlowRate_Units, TotalFlowRate, UnitConversion.UnitKind.Massflow))

            ' A unit label is overwritten only when a unit name is stored. With an empty or null
            ' unit string, the label keeps whatever it already showed. The same guard follows
            ' every converted quantity below.
            If Not String.IsNullOrEmpty(TotalFlowRate_Units) Then Me.totalFlowRateUnitsLbl.Text = TotalFlowRate_Units
            '  allow presure drop in tubes
            Me.allowedPresDropTubesideTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(15, AllowTubesidePresDrop_Units, AllowTubesidePresDrop, UnitConversion.UnitKind.Pressure))

            ' Tubeside allowed pressure drop and nozzle pressure drop both use UnitKind.Pressure
            ' with the same first argument, 15, so they are formatted alike.
            If Not String.IsNullOrEmpty(AllowTubesidePresDrop_Units) Then Me.allowedPresDropTubesideUnitsLbl.Text = AllowTubesidePresDrop_Units
            ' allowed presure drop
            Me.nozzlePresDropTubesideTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(15, NozzlePresDrop_Units, NozzlePresDrop, UnitConversion.UnitKind.Pressure))

            If Not String.IsNullOrEmpty(NozzlePresDrop_Units) Then Me.nozzlePresDropTubesideUnitsLbl.Text = NozzlePresDrop_Units
            ' inlet shell temp
            Me.inletTempShellTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(10, InletTempShellside_Units, InletTempShellside, UnitConversion.UnitKind.Temperature))

            ' All six temperatures, shellside, tubeside and wall, inlet and outlet, share the
            ' first argument 10 and UnitKind.Temperature.
            If Not String.IsNullOrEmpty(InletTempShellside_Units) Then Me.inletTempShellUnitsLbl.Text = InletTempShellside_Units
            ' outlet shellside temp
            Me.outletTempShellTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(10, OutletTempShellside_Units, OutletTempShellside, UnitConversion.UnitKind.Temperature))

            If Not String.IsNullOrEmpty(OutletTempShellside_Units) Then Me.outletTempShellUnitsLbl.Text = OutletTempShellside_Units
            'inlet tubeside temp
            Me.inletTempTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(10, InletTempTubeside_Units, InletTempTubeside, UnitConversion.UnitKind.Temperature))

            If Not String.IsNullOrEmpty(InletTempTubeside_Units) Then Me.inletTempUnitsLbl.Text = InletTempTubeside_Units
            'outlet tubeside temp
            Me.outletTempTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(10, OutletTempTubeside_Units, OutletTempTubeside, UnitConversion.UnitKind.Temperature))

            If Not String.IsNullOrEmpty(OutletTempTubeside_Units) Then Me.outletTempUnitsLbl.Text = OutletTempTubeside_Units
            ' inlet wall temp
            Me.inletWallTempTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(10, InletWallTemp_Units, InletWallTemp, UnitConversion.UnitKind.Temperature))

            If Not String.IsNullOrEmpty(InletWallTemp_Units) Then Me.inletWallTempUnitsLbl.Text = InletWallTemp_Units
            'outlet wall temp
            Me.outletWallTempTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(10, OutletTempWall_Units, OutletTempWall, UnitConversion.UnitKind.Temperature))

            If Not String.IsNullOrEmpty(OutletTempWall_Units) Then Me.outletWallTempUnitsLbl.Text = OutletTempWall_Units
            'flow direction 
            Me.shellsideFlowCombobox.Text = ShellsideFlowDirection
            ' shell side htc
            Me.shellsideHTCTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(30, ShellsideHTC_Units, ShellsideHTC, UnitConversion.UnitKind.HeatTransferCoefficient))

            ' The shellside and tubeside heat transfer coefficients share the first argument 30.
            If Not String.IsNullOrEmpty(ShellsideHTC_Units) Then Me.shellsideHTCUnitsLbl.Text = ShellsideHTC_Units
            'tubeside htc
            Me.tubesideHTCTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(30, TubesideHTC_Units, TubesideHTC, UnitConversion.UnitKind.HeatTransferCoefficient))

            If Not String.IsNullOrEmpty(TubesideHTC_Units) Then Me.tubesideHTCUnitsLbl.Text = TubesideHTC_Units
            ' tubepasses bundle
            Me.NoTubePassPerBundleTxt.Text = CStr(NumTubePassesBundle)
            'tube od
            Me.TubeODTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(1, TubeOD_Units, TubeOD, UnitConversion.UnitKind.ShortLength))

            ' Tube outside diameter and wall thickness use ShortLength, while tube length below
            ' uses LongLength with a different first argument.
            If Not String.IsNullOrEmpty(TubeOD_Units) Then Me.TubeODUnitsLbl.Text = TubeOD_Units
            'wall thickness
            Me.WallThicknessTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(1, WallThickness_Units, WallThickness, UnitConversion.UnitKind.ShortLength))

            If Not String.IsNullOrEmpty(WallThickness_Units) Then Me.wallThicknessUnitsLbl.Text = WallThickness_Units
            'total tubes bundle
            Me.TotalTubesPerBundleTxt.Text = CStr(TotalTubesBundle)
            'tubes lengths
            Me.TubeLengthTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(4, TubeLength_Units, TubeLength, UnitConversion.UnitKind.LongLength))

            If Not String.IsNullOrEmpty(TubeLength_Units) Then Me.TubeLengthUnitsLbl.Text = TubeLength_Units
            'tubeside density inlet
            Me.tubesideInletDensityTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(18, DensityInlet_Units, DensityInlet, UnitConversion.UnitKind.Density))

            ' Inlet and outlet fluid properties are written in matching pairs, with density,
            ' specific heat, viscosity and conductivity each using one shared first argument and
            ' unit kind.
            If Not String.IsNullOrEmpty(DensityInlet_Units) Then Me.tubesideInletDensityUnitsLbl.Text = DensityInlet_Units
            'tubeside specific heat inlet
            Me.tubesideInletSpecHeatTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(23, SpecificHeatInlet_Units, SpecificHeatInlet, UnitConversion.UnitKind.SpecificHeat))

            If Not String.IsNullOrEmpty(SpecificHeatInlet_Units) Then Me.tubesideInletSpecHeatUnitsLbl.Text = SpecificHeatInlet_Units
            'tubeside viscosity inlet
            Me.tubesideInletFluidViscTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(27, FluidViscosityInlet_Units, FluidViscosityInlet, UnitConversion.UnitKind.DynamicViscosity))

            If Not String.IsNullOrEmpty(FluidViscosityInlet_Units) Then Me.tubesideInletFluidViscUnitsLbl.Text = FluidViscosityInlet_Units
            ' tubeside conductivity inlet
            Me.tubesideInletConductTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(20, ConductivityInlet_Units, ConductivityInlet, UnitConversion.UnitKind.Conductivity))

            If Not String.IsNullOrEmpty(ConductivityInlet_Units) Then Me.tubesideInletConductUnitsLbl.Text = ConductivityInlet_Units
            'tubeside density outlet
            Me.tubesideOutletDensityTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(18, DensityOutlet_Units, DensityOutlet, UnitConversion.UnitKind.Density))

            If Not String.IsNullOrEmpty(DensityOutlet_Units) Then Me.tubesideOutletDensityUnitsLbl.Text = DensityOutlet_Units
            'tubeside specific heat outlet
            Me.tubesideOutletSpecHeatTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(23, SpecificHeatOutlet_Units, SpecificHeatOutlet, UnitConversion.UnitKind.SpecificHeat))

            If Not String.IsNullOrEmpty(SpecificHeatOutlet_Units) Then Me.tubesideOutletSpecHeatUnitsLbl.Text = SpecificHeatOutlet_Units

            'tubeside viscosity outlet

            Me.tubesideOutletFluidViscTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(27, FluidViscosityOutlet_Units, FluidViscosityOutlet, UnitConversion.UnitKind.DynamicViscosity))

            If Not String.IsNullOrEmpty(FluidViscosityOutlet_Units) Then Me.tubesideOutletFluidViscUnitsLbl.Text = FluidViscosityOutlet_Units
            'tubeside conductivity outlet
            Me.tubesideOutletConductTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(20, ConductivityOutlet_Units, ConductivityOutlet, UnitConversion.UnitKind.Conductivity))

            If Not String.IsNullOrEmpty(ConductivityOutlet_Units) Then Me.tubesideOutletConductUnitsLbl.Text = ConductivityOutlet_Units
            'wall viscosity inlet
            Me.fluidViscWallInletTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(27, FluidViscoWallInlet_Units, FluidViscoWallInlet, UnitConversion.UnitKind.DynamicViscosity))

            ' Wall viscosities use the same DynamicViscosity formatting as the bulk fluid
            ' viscosities above.
            If Not String.IsNullOrEmpty(FluidViscoWallInlet_Units) Then Me.fluidViscWallInletUnitsLbl.Text = FluidViscoWallInlet_Units
            'wall viscosity outlet
            Me.fluidViscWallOutletTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(27, FluidViscoWallOutlet_Units, FluidViscoWallOutlet, UnitConversion.UnitKind.DynamicViscosity))

            If Not String.IsNullOrEmpty(FluidViscoWallOutlet_Units) Then Me.fluidViscWallOutletUnitsLbl.Text = FluidViscoWallOutlet_Units
            'update fouling tendency
            Me.foulingTendencyCombobox.Text = FoulingTendency
            ' tubeside fouling resistance
            Me.foulingResistanceTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(33, FoulingResistTube_Units, FoulingResistTube, UnitConversion.UnitKind.Fouling))

            ' Fouling resistance uses its own unit kind, Fouling, with the first argument 33.
            If Not String.IsNullOrEmpty(FoulingResistTube_Units) Then Me.foulingResistanceUnitsLbl.Text = FoulingResistTube_Units

            Me.foulingTypeTxt.Text = FoulingType

            ' Exactly one option of each pair is checked. Checking one radio button clears the
            ' others in its container, so the stored booleans decide the visible choice.
            If ProcessOptWalltempProgramSet Then
                Me.wallTempProgSetOpt.Checked = True
            Else
                Me.wallTempUserSetOpt.Checked = True
            End If
            ' radio buttons

            If PropOptWallViscoProgramset Then
                ' Wall viscosity uses the same program-set versus user-set pattern as wall
                ' temperature, driven by its own stored flag.
                Me.wallViscoProgSetOpt.Checked = True
            Else
                Me.wallViscoUserSetOpt.Checked = True
            End If

            'simply a diplay not input
            SyncDisplayedUnits()
            ' redo validation
            PerformValidation()
            ' set menu buttons
            Me.TubesideHTCCalcUnitsLbl.Text = Me.tubesideHTCUnitsLbl.Text
            ' These copies must come after the unit labels above have been refreshed. Otherwise
            ' the calculation labels would show the previous units.
            Me.PressureDropCalcUnitsLbl.Text = Me.allowedPresDropTubesideUnitsLbl.Text

            ' The completion message appears only when Utilities.HasRun is true. A normal
            ' retrieval finishes silently.
            If Utilities.HasRun Then MessageBox.Show("End Retrieval")
        Catch ex As Exception
            ' Any exception stops the remaining assignments. Controls filled before the failure
            ' keep their new values, and the rest keep their old ones, so the form can be left
            ' partly updated.
            MessageBox.Show("HiTran Retrieve Update Fields " & ex.Message & "", "Program Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
