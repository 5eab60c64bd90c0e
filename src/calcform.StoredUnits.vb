Imports Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Math
Imports Microsoft.VisualBasic.Strings
Imports System.Management
Imports System.Windows.Forms.VisualStyles
Imports Microsoft.VisualBasic.PowerPacks
Imports Gigasoft.ProEssentials


Partial Public Class calcform
    Inherits System.Windows.Forms.Form

#Region " Declarations and properties "

    'form variables that are to follow the JobRun

    Dim valueChangedFlag As Boolean

    ''' <summary>
    ''' This loads a case from the older file format. Every unit field is first forced to the
    ''' default symbol for UnitsPerCalc, and only then are the controls filled. The order matters
    ''' because each conversion and each label below reads these unit fields.
    ''' </summary>
    Public Sub RetrieveFieldsUnits_OldHITFile()
        Try
            TotalFlowRate_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Massflow, UnitsPerCalc)
            AllowTubesidePresDrop_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Pressure, UnitsPerCalc)
            NozzlePresDrop_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Pressure, UnitsPerCalc)
            FoulingResistTube_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Fouling, UnitsPerCalc)
            InletTempShellside_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Temperature, UnitsPerCalc)
            OutletTempShellside_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Temperature, UnitsPerCalc)
            InletTempTubeside_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Temperature, UnitsPerCalc)
            OutletTempTubeside_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Temperature, UnitsPerCalc)
            InletWallTemp_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Temperature, UnitsPerCalc)
            OutletTempWall_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Temperature, UnitsPerCalc)
            ShellsideHTC_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.HeatTransferCoefficient, UnitsPerCalc)
            TubesideHTC_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.HeatTransferCoefficient, UnitsPerCalc)
            TubeOD_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.ShortLength, UnitsPerCalc)
            WallThickness_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.ShortLength, UnitsPerCalc)
            TubeLength_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.LongLength, UnitsPerCalc)
            DensityInlet_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Density, UnitsPerCalc)
            SpecificHeatInlet_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.SpecificHeat, UnitsPerCalc)
            FluidViscosityInlet_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.DynamicViscosity, UnitsPerCalc)
            ConductivityInlet_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Conductivity, UnitsPerCalc)
            DensityOutlet_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Density, UnitsPerCalc)
            SpecificHeatOutlet_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.SpecificHeat, UnitsPerCalc)
            FluidViscosityOutlet_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.DynamicViscosity, UnitsPerCalc)
            ConductivityOutlet_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Conductivity, UnitsPerCalc)
            FluidViscoWallInlet_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.DynamicViscosity, UnitsPerCalc)
            FluidViscoWallOutlet_Units = UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.DynamicViscosity, UnitsPerCalc)

            'populate the form fields and controls with the stored values
            txtImportASPI.Text = Utilities.RemoveSeparators(HitranPartNum)
            ' These plain text fields are copied unconverted and get no parsing step.
            TextBoxN.Text = CaseDescription
            ChangeTextBox55.Text = FluidName
            TextBoxO.Text = JobRunNumber
            TextBoxP.Text = ItemNumber
            GetInputBox.Text = RemarksSpec
            cmbLineShape7.Text = BundleType
            ComboBoxA.Text = MaterialRequired

            ' The source and target unit names are the same field, which was set to the default
            ' symbol just above.
            KeyTextBox53.Text = CStr(UnitConversion.ConvertUnitValueByNames(TotalFlowRate_Units, TotalFlowRate_Units, TotalFlowRate, UnitConversion.UnitKind.Massflow))
            ' An empty symbol leaves the label's current text in place rather than blanking it.
            ' The same rule applies to every value/label pair below.
            If Not String.IsNullOrEmpty(TotalFlowRate_Units) Then
                EventLabel52.Text = TotalFlowRate_Units
            End If
            ' Each value box is followed by its own ParseInputValues call, so that step runs once
            ' per field after the text is set.
            ParseInputValues(KeyTextBox53)

            KeyTextBox39.Text = CStr(UnitConversion.ConvertUnitValueByNames(AllowTubesidePresDrop_Units, AllowTubesidePresDrop_Units, AllowTubesidePresDrop, UnitConversion.UnitKind.Pressure))
            If Not String.IsNullOrEmpty(AllowTubesidePresDrop_Units) Then
                EventLabel34.Text = AllowTubesidePresDrop_Units
            End If
            ParseInputValues(KeyTextBox39)

            ptc_nozzle_pressure_drop.Text = UnitConversion.ConvertUnitValueByNames(NozzlePresDrop_Units, NozzlePresDrop_Units, NozzlePresDrop, UnitConversion.UnitKind.Pressure)
            If Not String.IsNullOrEmpty(NozzlePresDrop_Units) Then
                EventLabel33.Text = NozzlePresDrop_Units
            End If
            ParseInputValues(ptc_nozzle_pressure_drop)

            KeyTextBox32.Text = UnitConversion.ConvertUnitValueByNames(InletTempShellside_Units, InletTempShellside_Units, InletTempShellside, UnitConversion.UnitKind.Temperature)
            If Not String.IsNullOrEmpty(InletTempShellside_Units) Then
                EventLabel28.Text = InletTempShellside_Units
            End If
            ParseInputValues(KeyTextBox32)

            KeyTextBox30.Text = CStr(UnitConversion.ConvertUnitValueByNames(OutletTempShellside_Units, OutletTempShellside_Units, OutletTempShellside, UnitConversion.UnitKind.Temperature))
            If Not String.IsNullOrEmpty(OutletTempShellside_Units) Then
                EventLabel26.Text = OutletTempShellside_Units
            End If
            ParseInputValues(KeyTextBox30)


            KeyTextBox41.Text = UnitConversion.ConvertUnitValueByNames(InletTempTubeside_Units, InletTempTubeside_Units, InletTempTubeside, UnitConversion.UnitKind.Temperature)
            If Not String.IsNullOrEmpty(InletTempTubeside_Units) Then
                EventLabel36.Text = InletTempTubeside_Units
            End If
            ParseInputValues(KeyTextBox41)

            KeyTextBox40.Text = CStr(UnitConversion.ConvertUnitValueByNames(OutletTempTubeside_Units, OutletTempTubeside_Units, OutletTempTubeside, UnitConversion.UnitKind.Temperature))
            If Not String.IsNullOrEmpty(OutletTempTubeside_Units) Then
                EventLabel35.Text = OutletTempTubeside_Units
            End If
            ParseInputValues(KeyTextBox40)


            KeyTextBox46.Text = CStr(UnitConversion.ConvertUnitValueByNames(InletWallTemp_Units, InletWallTemp_Units, InletWallTemp, UnitConversion.UnitKind.Temperature))
            If Not String.IsNullOrEmpty(InletWallTemp_Units) Then
                EventLabel44.Text = InletWallTemp_Units
            End If
            ParseInputValues(KeyTextBox46)

            KeyTextBox45.Text = CStr(UnitConversion.ConvertUnitValueByNames(OutletTempWall_Units, OutletTempWall_Units, OutletTempWall, UnitConversion.UnitKind.Temperature))
            If Not String.IsNullOrEmpty(OutletTempWall_Units) Then
                EventLabel43.Text = OutletTempWall_Units
            End If
            ParseInputValues(KeyTextBox45)

            KeyTextBox31.Text = CStr(UnitConversion.ConvertUnitValueByNames(ShellsideHTC_Units, ShellsideHTC_Units, ShellsideHTC, UnitConversion.UnitKind.HeatTransferCoefficient))
            If Not String.IsNullOrEmpty(ShellsideHTC_Units) Then
                EventLabel27.Text = ShellsideHTC_Units
            End If
            ParseInputValues(KeyTextBox31)

            KeyTextBox18.Text = UnitConversion.ConvertUnitValueByNames(TubesideHTC_Units, TubesideHTC_Units, TubesideHTC, UnitConversion.UnitKind.HeatTransferCoefficient)
            If Not String.IsNullOrEmpty(TubesideHTC_Units) Then
                EventLabel17.Text = TubesideHTC_Units
            End If
            ParseInputValues(KeyTextBox18)

            ChoiceCombo15.Text = FoulingTendency

            KeyTextBox14.Text = UnitConversion.ConvertUnitValueByNames(FoulingResistTube_Units, FoulingResistTube_Units, FoulingResistTube, UnitConversion.UnitKind.Fouling)
            If Not String.IsNullOrEmpty(FoulingResistTube_Units) Then
                EventLabel9.Text = FoulingResistTube_Units
            End If
            ParseInputValues(KeyTextBox14)

            ChangeTextBox13.Text = FoulingType

            ' The integer counts are assigned straight to the text boxes. They get no unit label
            ' and no ParseInputValues call.
            ptc_num_passes.Text = NumTubePassesBundle

            ptc_tube_od.Text = UnitConversion.ConvertUnitValueByNames(TubeOD_Units, TubeOD_Units, TubeOD, UnitConversion.UnitKind.ShortLength)
            If Not String.IsNullOrEmpty(TubeOD_Units) Then
                ptc_units_tube_od.Text = TubeOD_Units
            End If
            ParseInputValues(ptc_tube_od)

            ptc_tube_thk.Text = UnitConversion.ConvertUnitValueByNames(WallThickness_Units, WallThickness_Units, WallThickness, UnitConversion.UnitKind.ShortLength)
            If Not String.IsNullOrEmpty(WallThickness_Units) Then
                EventLabel1.Text = WallThickness_Units
            End If
            ParseInputValues(ptc_tube_thk)

            ptc_number_tubes_bundle.Text = TotalTubesBundle

            ptc_tube_length.Text = UnitConversion.ConvertUnitValueByNames(TubeLength_Units, TubeLength_Units, TubeLength, UnitConversion.UnitKind.LongLength)
            If Not String.IsNullOrEmpty(TubeLength_Units) Then
                Label75.Text = TubeLength_Units
            End If
            ParseInputValues(ptc_tube_length)

            TextBoxE.Text = UnitConversion.ConvertUnitValueByNames(DensityInlet_Units, DensityInlet_Units, DensityInlet, UnitConversion.UnitKind.Density)
            If Not String.IsNullOrEmpty(DensityInlet_Units) Then
                LabelI.Text = DensityInlet_Units
            End If
            ParseInputValues(TextBoxE)

            TextBoxG.Text = UnitConversion.ConvertUnitValueByNames(SpecificHeatInlet_Units, SpecificHeatInlet_Units, SpecificHeatInlet, UnitConversion.UnitKind.SpecificHeat)
            If Not String.IsNullOrEmpty(SpecificHeatInlet_Units) Then
                LabelG.Text = SpecificHeatInlet_Units
            End If
            ParseInputValues(TextBoxG)

            TextBoxH.Text = UnitConversion.ConvertUnitValueByNames(FluidViscosityInlet_Units, FluidViscosityInlet_Units, FluidViscosityInlet, UnitConversion.UnitKind.DynamicViscosity)
            If Not String.IsNullOrEmpty(FluidViscosityInlet_Units) Then
                LabelF.Text = FluidViscosityInlet_Units
            End If
            ParseInputValues(TextBoxH)

            TextBoxF.Text = CStr(UnitConversion.ConvertUnitValueByNames(ConductivityInlet_Units, ConductivityInlet_Units, ConductivityInlet, UnitConversion.UnitKind.Conductivity))
            If Not String.IsNullOrEmpty(ConductivityInlet_Units) Then
                LabelH.Text = ConductivityInlet_Units
            End If
            ParseInputValues(TextBoxF)

            TextBoxA.Text = UnitConversion.ConvertUnitValueByNames(DensityOutlet_Units, DensityOutlet_Units, DensityOutlet, UnitConversion.UnitKind.Density)
            If Not String.IsNullOrEmpty(DensityOutlet_Units) Then
                LabelE.Text = DensityOutlet_Units
            End If
            ParseInputValues(TextBoxA)

            TextBoxC.Text = UnitConversion.ConvertUnitValueByNames(SpecificHeatOutlet_Units, SpecificHeatOutlet_Units, SpecificHeatOutlet, UnitConversion.UnitKind.SpecificHeat)
            If Not String.IsNullOrEmpty(SpecificHeatOutlet_Units) Then
                LabelC.Text = SpecificHeatOutlet_Units
            End If
            ParseInputValues(TextBoxC)

            TextBoxD.Text = UnitConversion.ConvertUnitValueByNames(FluidViscosityOutlet_Units, FluidViscosityOutlet_Units, FluidViscosityOutlet, UnitConversion.UnitKind.DynamicViscosity)
            If Not String.IsNullOrEmpty(FluidViscosityOutlet_Units) Then
                LabelB.Text = FluidViscosityOutlet_Units
            End If
            ParseInputValues(TextBoxD)

            TextBoxB.Text = UnitConversion.ConvertUnitValueByNames(ConductivityOutlet_Units, ConductivityOutlet_Units, ConductivityOutlet, UnitConversion.UnitKind.Conductivity)
            If Not String.IsNullOrEmpty(ConductivityOutlet_Units) Then
                LabelD.Text = ConductivityOutlet_Units
            End If
            ParseInputValues(TextBoxB)


            TextBoxJ.Text = UnitConversion.ConvertUnitValueByNames(FluidViscoWallInlet_Units, FluidViscoWallInlet_Units, FluidViscoWallInlet, UnitConversion.UnitKind.DynamicViscosity)
            If Not String.IsNullOrEmpty(FluidViscoWallInlet_Units) Then
                LabelK.Text = FluidViscoWallInlet_Units
            End If
            ParseInputValues(TextBoxJ)


            TextBoxI.Text = CStr(UnitConversion.ConvertUnitValueByNames(FluidViscoWallOutlet_Units, FluidViscoWallOutlet_Units, FluidViscoWallOutlet, UnitConversion.UnitKind.DynamicViscosity))
            If Not String.IsNullOrEmpty(FluidViscoWallOutlet_Units) Then
                LabelJ.Text = FluidViscoWallOutlet_Units
            End If
            ParseInputValues(TextBoxI)


            ' Exactly one button of each radio pair is checked, and the stored flag picks which
            ' one.
            If ProcessOptWalltempProgramSet Then
                CheckRadio48.Checked = True
            Else
                OptionRadio47.Checked = True
            End If

            If PropOptWallViscoProgramset Then
                RadioButtonB.Checked = True
            Else
                RadioButtonA.Checked = True
            End If

            ' SyncDisplayedUnits copies text from controls filled above, so it must run after all
            ' of them are set.
            SyncDisplayedUnits()

            ' Validation runs last so that it sees the fully populated form. This is also what
            ' sets the main form's calculation buttons.
            PerformValidation()

            ' The completion message is shown only when Utilities.HasRun is set.
            If Utilities.HasRun Then
                MessageBox.Show("Conversion Complete")
            End If
        Catch ex As Exception
            ' Any exception skips every remaining step, including SyncDisplayedUnits and
            ' PerformValidation. Fields already written keep their new values, and the calculation
            ' buttons keep their previous state.
            MessageBox.Show("Problem during actual conversion: " & ex.Message & vbCrLf & "Check all fields on all forms before proceeding", "Import Failure", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each target box is overwritten with the current text of the listed control. Any earlier
    ''' content in those boxes is lost.
    ''' </summary>
    Private Sub SyncDisplayedUnits()
        lblMaxPercent.Text = EventLabel34.Text
        txtMaxP2.Text = KeyTextBox39.Text
        TextBox1.Text = ptc_num_passes.Text
        Label15.Text = EventLabel34.Text
        txtQ3.Text = ptc_nozzle_pressure_drop.Text
        Label27.Text = EventLabel33.Text
        Label36.Text = EventLabel34.Text
    End Sub

    ''' <summary>
    ''' This is the reverse of the label mapping in RetrieveFieldsUnits_OldHITFile. Each unit field
    ''' must read back from the same label it was written to there, for example
    ''' AllowTubesidePresDrop_Units and EventLabel34. If a pair changes in one place, it must change
    ''' in the other.
    ''' </summary>
    Public Sub StoreAllUnitFields()
        Try

            ' Label text is stored as it stands, with no empty check. Whatever a label shows,
            ' including its designer text, becomes the stored unit.
            TubeOD_Units = ptc_units_tube_od.Text
            WallThickness_Units = EventLabel1.Text
            TubeLength_Units = Label75.Text
            TotalFlowRate_Units = EventLabel52.Text
            TubesideHTC_Units = EventLabel17.Text
            ShellsideHTC_Units = EventLabel27.Text
            InletTempShellside_Units = EventLabel28.Text
            OutletTempShellside_Units = EventLabel26.Text
            InletTempTubeside_Units = EventLabel36.Text
            OutletTempTubeside_Units = EventLabel35.Text
            InletWallTemp_Units = EventLabel44.Text
            OutletTempWall_Units = EventLabel43.Text
            AllowTubesidePresDrop_Units = EventLabel34.Text
            NozzlePresDrop_Units = EventLabel33.Text
            DensityInlet_Units = LabelI.Text
            ConductivityInlet_Units = LabelH.Text
            SpecificHeatInlet_Units = LabelG.Text
            FluidViscosityInlet_Units = LabelF.Text
            FluidViscoWallInlet_Units = LabelK.Text
            DensityOutlet_Units = LabelE.Text
            ConductivityOutlet_Units = LabelD.Text
            SpecificHeatOutlet_Units = LabelC.Text
            FluidViscosityOutlet_Units = LabelB.Text
            FluidViscoWallOutlet_Units = LabelJ.Text
            FoulingResistTube_Units = EventLabel9.Text

        Catch ex As Exception
            ' Any failure stops the copy partway through. Unit fields already assigned keep their
            ' new values, and the rest keep their old ones.
            MessageBox.Show("Problem during storing of units fields: " & ex.Message & vbCrLf & "Check all fields on all forms before proceeding", "Import Failure", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region " Control Validation and Data Entry Throttling  "
    ''' <summary>
    ''' The signature matches a KeyPress handler. Both flags are set together on every key press,
    ''' including keys that do not change the text.
    ''' </summary>
    Private Sub MarkChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTemper7.KeyPress, txtPress7.KeyPress, txtFactor7.KeyPress, KeyTextBox53.KeyPress, KeyTextBox18.KeyPress, KeyTextBox31.KeyPress, KeyTextBox41.KeyPress, KeyTextBox46.KeyPress, KeyTextBox32.KeyPress, KeyTextBox40.KeyPress, KeyTextBox45.KeyPress, KeyTextBox30.KeyPress, KeyTextBox39.KeyPress, KeyTextBox38.KeyPress, TextBoxE.KeyPress, TextBoxA.KeyPress, TextBoxF.KeyPress, TextBoxB.KeyPress, TextBoxG.KeyPress, TextBoxC.KeyPress, TextBoxH.KeyPress, TextBoxD.KeyPress, TextBoxJ.KeyPress, TextBoxI.KeyPress, KeyTextBox14.KeyPress, TextBoxN.KeyPress, TextBoxO.KeyPress, TextBoxP.KeyPress, GetInputBox.KeyPress, Label69.KeyPress, txtStrCont7.KeyPress, ChangeTextBox55.KeyPress, ComboBoxA.KeyPress, ChangeTextBox13.KeyPress
        _changesMade = True
        _isDirty = True
    End Sub

    Public Sub PerformValidation()

        ' And is used rather than AndAlso, so all three validators always run even after one
        ' fails. Each one can then mark its own controls in the same pass, and the calculation
        ' buttons are enabled only when all three return True.
        If ValidateInputs() And _
           ValidateAndComputeTubeside() And _
           ValidateFluidProperties() Then
            ' The buttons live on the main form, so this page's validity decides whether
            ' calculations can start.
            My.Forms.mainform.CalculationButtonsEnabled = True
        Else
            My.Forms.mainform.CalculationButtonsEnabled = False
        End If

    End Sub

    Private Function ValidateInputs() As Boolean
        Dim failure As Boolean = False
        Dim shellidlower, ODmin, ODmax As Single

        ' A failed check only sets the flag and the remaining checks still run, so every invalid
        ' control on this page gets its error provider mark at once instead of only the first one.
        If Not Utilities.ValidateAboveZero(cmbLineShape7, ptc_error_provider) Then failure = True

        ' These are the 6 mm and 42 mm tube OD limits, converted into whatever unit the tube OD
        ' label shows. With millimetres selected they stay 6 and 42.
        ODmin = UnitConversion.ConvertUnitValueFromName(UnitConversion.UnitCodeToName(UnitConversion.UnitCode.Millimeter), UnitConversion.ParseUnitCode(ptc_units_tube_od.Text), 6.0F, UnitConversion.UnitKind.ShortLength)
        ODmax = UnitConversion.ConvertUnitValueFromName(UnitConversion.UnitCodeToName(UnitConversion.UnitCode.Millimeter), UnitConversion.ParseUnitCode(ptc_units_tube_od.Text), 42.0F, UnitConversion.UnitKind.ShortLength)

        If Not Utilities.ValidateAboveZero(ptc_tube_od, ptc_error_provider) Then failure = True

        ' This is the bore, taken as outside diameter minus two walls. For example, 25.4 - 2 *
        ' 2.11 = 21.18. It uses the stored TubeOD and WallThickness fields, not the text currently
        ' in the boxes, so it reflects the last values written to those fields.
        shellidlower = TubeOD - 2 * WallThickness
        ' This goes through the same millimetre-to-label conversion as the OD limits above, so the
        ' bore is handed to the range check along with them.
        shellidlower = UnitConversion.ConvertUnitValueFromName(UnitConversion.UnitCodeToName(UnitConversion.UnitCode.Millimeter), UnitConversion.ParseUnitCode(ptc_units_tube_od.Text), shellidlower, UnitConversion.UnitKind.ShortLength)

        ' This must come after the bore and both limits are computed, because all three are passed
        ' into this single range check.
        If Not Utilities.ValidateRange(ptc_tube_od, shellidlower, ODmin, ODmax, ptc_units_tube_od.Text, ptc_error_provider) Then failure = True

        If Not Utilities.ValidateAboveZero(ptc_tube_thk, ptc_error_provider) Then failure = True
        ' The thickness is checked both for being above zero and for being numeric. The results
        ' are combined into the same failure flag.
        If Not Utilities.ValidateNumeric(ptc_tube_thk, ptc_error_provider) Then failure = True

        If Not Utilities.ValidateAboveZero(ptc_tube_length, ptc_error_provider) Then failure = True
        ' This check is given the stored TubeLength field as well as the text box, so it can
        ' reject a value even when the box text passes the check above. The same pattern is used
        ' for the pass and tube counts below.
        If Not Utilities.ValidatePositive(ptc_tube_length, TubeLength, ptc_error_provider) Then failure = True

        If Not Utilities.ValidateAboveZero(ptc_num_passes, ptc_error_provider) Then failure = True
        If Not Utilities.ValidatePositive(ptc_num_passes, NumTubePassesBundle, ptc_error_provider) Then failure = True

        If Not Utilities.ValidateAboveZero(ptc_number_tubes_bundle, ptc_error_provider) Then failure = True
        If Not Utilities.ValidatePositive(ptc_number_tubes_bundle, TotalTubesBundle, ptc_error_provider) Then failure = True

        ' The material selection is checked last but counts toward the same failure flag as the
        ' tube inputs.
        If Not Utilities.ValidateAboveZero(ComboBoxA, ptc_error_provider) Then failure = True

        ' The node image reflects only this function's checks. The tubeside and fluid property
        ' validators do not change it here.
        If failure Then
            Utilities.ToggleNodeImage(_resultsNode, False)
            Return False
        Else
            Utilities.ToggleNodeImage(_resultsNode, True)
            Return True
        End If

    End Function

#End Region

End Class
