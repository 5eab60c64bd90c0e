' Loads a stored job's values into this form, reads the unit labels back into the stored unit
' fields, and checks the inputs before calculation is allowed. RetrieveFieldsUnits_OldHITFile
' first sets every unit field from UnitsPerCalc. It then writes each value and its unit label to
' the form and passes each box to ParseInputValues. Next it copies the pressure-drop and pass
' values to the calculation controls through SyncDisplayedUnits, and finally calls
' PerformValidation. PerformValidation turns the main form's calculation buttons on or off from
' three checks, one of which is ValidateInputs. The key-press handler raises the change flags that
' other code reads.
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
    ''' Runs in a fixed order: the unit fields first, then the controls, then the copy to the
    ''' calculation controls, then validation. Every conversion below reads the unit field that the
    ''' first block has just set, so moving those assignments after the conversions would convert
    ''' with the earlier, unrelated unit text.
    ''' </summary>
    Public Sub RetrieveFieldsUnits_OldHITFile()
        Try
            ' Each unit field gets the symbol for its quantity kind in the single unit system
            ' UnitsPerCalc. Fields of the same kind therefore always share one symbol. For
            ' example, all six temperature fields get the same Temperature symbol, whatever unit
            ' they held before.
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
            ' Tube OD and wall thickness use the ShortLength kind, while tube length uses
            ' LongLength. In the same unit system, a tube's diameter and its length can therefore
            ' show different symbols.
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
            hitranpartnumTxt.Text = Utilities.RemoveSeparators(HitranPartNum)
            ' Descriptive strings and combo selections are copied as they are, with no unit
            ' handling and no parsing step.
            caseDescTxt.Text = CaseDescription
            fluidNameTxt.Text = FluidName
            jobNoTxt.Text = JobRunNumber
            itemNoTxt.Text = ItemNumber
            RemarksTxt.Text = RemarksSpec
            BundleTypeCombo.Text = BundleType
            materialCombobox.Text = MaterialRequired

            ' Every unit-bearing value follows the same three steps. First the value is converted
            ' with its own unit field as both source and target unit, and the result is written as
            ' text. Next the label is updated. Then the box is handed to ParseInputValues.
            totalFlowRateTxt.Text = CStr(UnitConversion.ConvertUnitValueByNames(TotalFlowRate_Units, TotalFlowRate_Units, TotalFlowRate, UnitConversion.UnitKind.Massflow))
            ' The label changes only when the unit symbol is non-empty; otherwise it keeps its
            ' existing text. StoreAllUnitFields later reads the labels back, so in that case the
            ' unit field takes whatever text the label already had.
            If Not String.IsNullOrEmpty(TotalFlowRate_Units) Then
                totalFlowRateUnitsLbl.Text = TotalFlowRate_Units
            End If
            ParseInputValues(totalFlowRateTxt)

            allowedPresDropTubesideTxt.Text = CStr(UnitConversion.ConvertUnitValueByNames(AllowTubesidePresDrop_Units, AllowTubesidePresDrop_Units, AllowTubesidePresDrop, UnitConversion.UnitKind.Pressure))
            If Not String.IsNullOrEmpty(AllowTubesidePresDrop_Units) Then
                allowedPresDropTubesideUnitsLbl.Text = AllowTubesidePresDrop_Units
            End If
            ParseInputValues(allowedPresDropTubesideTxt)

            ' Unlike the lines around it, the converted result is assigned to Text with no CStr
            ' call, so the conversion from number to string is implicit. The same happens for
            ' several fields further down.
            nozzlePresDropTubesideTxt.Text = UnitConversion.ConvertUnitValueByNames(NozzlePresDrop_Units, NozzlePresDrop_Units, NozzlePresDrop, UnitConversion.UnitKind.Pressure)
            If Not String.IsNullOrEmpty(NozzlePresDrop_Units) Then
                nozzlePresDropTubesideUnitsLbl.Text = NozzlePresDrop_Units
            End If
            ParseInputValues(nozzlePresDropTubesideTxt)

            inletTempShellTxt.Text = UnitConversion.ConvertUnitValueByNames(InletTempShellside_Units, InletTempShellside_Units, InletTempShellside, UnitConversion.UnitKind.Temperature)
            If Not String.IsNullOrEmpty(InletTempShellside_Units) Then
                inletTempShellUnitsLbl.Text = InletTempShellside_Units
            End If
            ParseInputValues(inletTempShellTxt)

            outletTempShellTxt.Text = CStr(UnitConversion.ConvertUnitValueByNames(OutletTempShellside_Units, OutletTempShellside_Units, OutletTempShellside, UnitConversion.UnitKind.Temperature))
            If Not String.IsNullOrEmpty(OutletTempShellside_Units) Then
                outletTempShellUnitsLbl.Text = OutletTempShellside_Units
            End If
            ParseInputValues(outletTempShellTxt)


            ' The tubeside inlet and outlet temperatures use inletTempTxt and outletTempTxt,
            ' without a side prefix. This separates them from the shellside boxes set just above.
            inletTempTxt.Text = UnitConversion.ConvertUnitValueByNames(InletTempTubeside_Units, InletTempTubeside_Units, InletTempTubeside, UnitConversion.UnitKind.Temperature)
            If Not String.IsNullOrEmpty(InletTempTubeside_Units) Then
                inletTempUnitsLbl.Text = InletTempTubeside_Units
            End If
            ParseInputValues(inletTempTxt)

            outletTempTxt.Text = CStr(UnitConversion.ConvertUnitValueByNames(OutletTempTubeside_Units, OutletTempTubeside_Units, OutletTempTubeside, UnitConversion.UnitKind.Temperature))
            If Not String.IsNullOrEmpty(OutletTempTubeside_Units) Then
                outletTempUnitsLbl.Text = OutletTempTubeside_Units
            End If
            ParseInputValues(outletTempTxt)


            inletWallTempTxt.Text = CStr(UnitConversion.ConvertUnitValueByNames(InletWallTemp_Units, InletWallTemp_Units, InletWallTemp, UnitConversion.UnitKind.Temperature))
            If Not String.IsNullOrEmpty(InletWallTemp_Units) Then
                inletWallTempUnitsLbl.Text = InletWallTemp_Units
            End If
            ParseInputValues(inletWallTempTxt)

            outletWallTempTxt.Text = CStr(UnitConversion.ConvertUnitValueByNames(OutletTempWall_Units, OutletTempWall_Units, OutletTempWall, UnitConversion.UnitKind.Temperature))
            If Not String.IsNullOrEmpty(OutletTempWall_Units) Then
                outletWallTempUnitsLbl.Text = OutletTempWall_Units
            End If
            ParseInputValues(outletWallTempTxt)

            shellsideHTCTxt.Text = CStr(UnitConversion.ConvertUnitValueByNames(ShellsideHTC_Units, ShellsideHTC_Units, ShellsideHTC, UnitConversion.UnitKind.HeatTransferCoefficient))
            If Not String.IsNullOrEmpty(ShellsideHTC_Units) Then
                shellsideHTCUnitsLbl.Text = ShellsideHTC_Units
            End If
            ParseInputValues(shellsideHTCTxt)

            tubesideHTCTxt.Text = UnitConversion.ConvertUnitValueByNames(TubesideHTC_Units, TubesideHTC_Units, TubesideHTC, UnitConversion.UnitKind.HeatTransferCoefficient)
            If Not String.IsNullOrEmpty(TubesideHTC_Units) Then
                tubesideHTCUnitsLbl.Text = TubesideHTC_Units
            End If
            ParseInputValues(tubesideHTCTxt)

            ' The fouling tendency is a plain combo text. Only the fouling resistance that follows
            ' goes through unit conversion and parsing.
            foulingTendencyCombobox.Text = FoulingTendency

            foulingResistanceTxt.Text = UnitConversion.ConvertUnitValueByNames(FoulingResistTube_Units, FoulingResistTube_Units, FoulingResistTube, UnitConversion.UnitKind.Fouling)
            If Not String.IsNullOrEmpty(FoulingResistTube_Units) Then
                foulingResistanceUnitsLbl.Text = FoulingResistTube_Units
            End If
            ParseInputValues(foulingResistanceTxt)

            foulingTypeTxt.Text = FoulingType

            ' The pass count is a unitless number and is written straight into its box. The same
            ' goes for the tube count further down. Neither box goes through ParseInputValues
            ' here, but both are checked later in ValidateInputs.
            NoTubePassPerBundleTxt.Text = NumTubePassesBundle

            ' The tube OD and wall thickness boxes end up holding values in the same ShortLength
            ' symbol. ValidateInputs relies on this when it reads only TubeODUnitsLbl for its bore
            ' and limit conversions.
            TubeODTxt.Text = UnitConversion.ConvertUnitValueByNames(TubeOD_Units, TubeOD_Units, TubeOD, UnitConversion.UnitKind.ShortLength)
            If Not String.IsNullOrEmpty(TubeOD_Units) Then
                TubeODUnitsLbl.Text = TubeOD_Units
            End If
            ParseInputValues(TubeODTxt)

            WallThicknessTxt.Text = UnitConversion.ConvertUnitValueByNames(WallThickness_Units, WallThickness_Units, WallThickness, UnitConversion.UnitKind.ShortLength)
            If Not String.IsNullOrEmpty(WallThickness_Units) Then
                wallThicknessUnitsLbl.Text = WallThickness_Units
            End If
            ParseInputValues(WallThicknessTxt)

            TotalTubesPerBundleTxt.Text = TotalTubesBundle

            TubeLengthTxt.Text = UnitConversion.ConvertUnitValueByNames(TubeLength_Units, TubeLength_Units, TubeLength, UnitConversion.UnitKind.LongLength)
            If Not String.IsNullOrEmpty(TubeLength_Units) Then
                TubeLengthUnitsLbl.Text = TubeLength_Units
            End If
            ParseInputValues(TubeLengthTxt)

            tubesideInletDensityTxt.Text = UnitConversion.ConvertUnitValueByNames(DensityInlet_Units, DensityInlet_Units, DensityInlet, UnitConversion.UnitKind.Density)
            If Not String.IsNullOrEmpty(DensityInlet_Units) Then
                tubesideInletDensityUnitsLbl.Text = DensityInlet_Units
            End If
            ParseInputValues(tubesideInletDensityTxt)

            tubesideInletSpecHeatTxt.Text = UnitConversion.ConvertUnitValueByNames(SpecificHeatInlet_Units, SpecificHeatInlet_Units, SpecificHeatInlet, UnitConversion.UnitKind.SpecificHeat)
            If Not String.IsNullOrEmpty(SpecificHeatInlet_Units) Then
                tubesideInletSpecHeatUnitsLbl.Text = SpecificHeatInlet_Units
            End If
            ParseInputValues(tubesideInletSpecHeatTxt)

            tubesideInletFluidViscTxt.Text = UnitConversion.ConvertUnitValueByNames(FluidViscosityInlet_Units, FluidViscosityInlet_Units, FluidViscosityInlet, UnitConversion.UnitKind.DynamicViscosity)
            If Not String.IsNullOrEmpty(FluidViscosityInlet_Units) Then
                tubesideInletFluidViscUnitsLbl.Text = FluidViscosityInlet_Units
            End If
            ParseInputValues(tubesideInletFluidViscTxt)

            tubesideInletConductTxt.Text = CStr(UnitConversion.ConvertUnitValueByNames(ConductivityInlet_Units, ConductivityInlet_Units, ConductivityInlet, UnitConversion.UnitKind.Conductivity))
            If Not String.IsNullOrEmpty(ConductivityInlet_Units) Then
                tubesideInletConductUnitsLbl.Text = ConductivityInlet_Units
            End If
            ParseInputValues(tubesideInletConductTxt)

            tubesideOutletDensityTxt.Text = UnitConversion.ConvertUnitValueByNames(DensityOutlet_Units, DensityOutlet_Units, DensityOutlet, UnitConversion.UnitKind.Density)
            If Not String.IsNullOrEmpty(DensityOutlet_Units) Then
                tubesideOutletDensityUnitsLbl.Text = DensityOutlet_Units
            End If
            ParseInputValues(tubesideOutletDensityTxt)

            tubesideOutletSpecHeatTxt.Text = UnitConversion.ConvertUnitValueByNames(SpecificHeatOutlet_Units, SpecificHeatOutlet_Units, SpecificHeatOutlet, UnitConversion.UnitKind.SpecificHeat)
            If Not String.IsNullOrEmpty(SpecificHeatOutlet_Units) Then
                tubesideOutletSpecHeatUnitsLbl.Text = SpecificHeatOutlet_Units
            End If
            ParseInputValues(tubesideOutletSpecHeatTxt)

            tubesideOutletFluidViscTxt.Text = UnitConversion.ConvertUnitValueByNames(FluidViscosityOutlet_Units, FluidViscosityOutlet_Units, FluidViscosityOutlet, UnitConversion.UnitKind.DynamicViscosity)
            If Not String.IsNullOrEmpty(FluidViscosityOutlet_Units) Then
                tubesideOutletFluidViscUnitsLbl.Text = FluidViscosityOutlet_Units
            End If
            ParseInputValues(tubesideOutletFluidViscTxt)

            tubesideOutletConductTxt.Text = UnitConversion.ConvertUnitValueByNames(ConductivityOutlet_Units, ConductivityOutlet_Units, ConductivityOutlet, UnitConversion.UnitKind.Conductivity)
            If Not String.IsNullOrEmpty(ConductivityOutlet_Units) Then
                tubesideOutletConductUnitsLbl.Text = ConductivityOutlet_Units
            End If
            ParseInputValues(tubesideOutletConductTxt)


            fluidViscWallInletTxt.Text = UnitConversion.ConvertUnitValueByNames(FluidViscoWallInlet_Units, FluidViscoWallInlet_Units, FluidViscoWallInlet, UnitConversion.UnitKind.DynamicViscosity)
            If Not String.IsNullOrEmpty(FluidViscoWallInlet_Units) Then
                fluidViscWallInletUnitsLbl.Text = FluidViscoWallInlet_Units
            End If
            ParseInputValues(fluidViscWallInletTxt)


            fluidViscWallOutletTxt.Text = CStr(UnitConversion.ConvertUnitValueByNames(FluidViscoWallOutlet_Units, FluidViscoWallOutlet_Units, FluidViscoWallOutlet, UnitConversion.UnitKind.DynamicViscosity))
            If Not String.IsNullOrEmpty(FluidViscoWallOutlet_Units) Then
                fluidViscWallOutletUnitsLbl.Text = FluidViscoWallOutlet_Units
            End If
            ParseInputValues(fluidViscWallOutletTxt)


            ' Each stored Boolean picks one option of a pair. True checks the program-set option,
            ' and False checks the user-set option instead, so exactly one of the two is set
            ' explicitly.
            If ProcessOptWalltempProgramSet Then
                wallTempProgSetOpt.Checked = True
            Else
                wallTempUserSetOpt.Checked = True
            End If

            If PropOptWallViscoProgramset Then
                wallViscoProgSetOpt.Checked = True
            Else
                wallViscoUserSetOpt.Checked = True
            End If

            ' This runs after every box and label is filled, so the calculation controls copy the
            ' loaded values rather than older ones.
            SyncDisplayedUnits()

            ' Validation comes last so that it sees the complete set of loaded values. Its result
            ' decides whether the main form's calculation buttons are enabled.
            PerformValidation()

            ' The completion message appears only when Utilities.HasRun is True; otherwise the
            ' load finishes silently.
            If Utilities.HasRun Then
                MessageBox.Show("Conversion Complete")
            End If
        Catch ex As Exception
            ' Any exception ends the whole load at the field that failed. Boxes after that point
            ' keep their previous contents, and neither the copy to the calculation controls nor
            ' validation runs.
            MessageBox.Show("Problem during actual conversion: " & ex.Message & vbCrLf & "Check all fields on all forms before proceeding", "Import Failure", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the tubeside inputs into the calculation section. The pressure drop and total
    ''' pressure drop unit labels both take the allowed pressure drop label, while the nozzle label
    ''' copies its own input's label. Changing a unit on the input side therefore reaches the
    ''' calculation side only when this method runs again.
    ''' </summary>
    Private Sub SyncDisplayedUnits()
        AllowPresDropCalcUnitsLbl.Text = allowedPresDropTubesideUnitsLbl.Text
        AllowPresDropCalcTxt.Text = allowedPresDropTubesideTxt.Text
        PassesPerBundleCalcTxt.Text = NoTubePassPerBundleTxt.Text
        PressureDropCalcUnitsLbl.Text = allowedPresDropTubesideUnitsLbl.Text
        NozzlePDCalcTxt.Text = nozzlePresDropTubesideTxt.Text
        NozzlePDCalcUnitsLbl.Text = nozzlePresDropTubesideUnitsLbl.Text
        TotalPDCalcUnitsLbl.Text = allowedPresDropTubesideUnitsLbl.Text
    End Sub

    ''' <summary>
    ''' This is the reverse of the label mapping in RetrieveFieldsUnits_OldHITFile. Each unit field
    ''' must read back from the same label it was written to there, for example
    ''' AllowTubesidePresDrop_Units and allowedPresDropTubesideUnitsLbl. If a pair changes in one place, it must change
    ''' in the other.
    ''' </summary>
    Public Sub StoreAllUnitFields()
        ' The label texts are stored exactly as shown, with no check for empty text. An empty
        ' label therefore becomes an empty unit field, which makes RetrieveFieldsUnits_OldHITFile
        ' skip that label's update on a later load.
        Try

            ' The fields are read in a different order from the one RetrieveFieldsUnits_OldHITFile
            ' uses to write them, but each pairing of field and label is the same. The order has
            ' no effect because every line is a separate assignment.
            TubeOD_Units = TubeODUnitsLbl.Text
            WallThickness_Units = wallThicknessUnitsLbl.Text
            TubeLength_Units = TubeLengthUnitsLbl.Text
            TotalFlowRate_Units = totalFlowRateUnitsLbl.Text
            TubesideHTC_Units = tubesideHTCUnitsLbl.Text
            ShellsideHTC_Units = shellsideHTCUnitsLbl.Text
            InletTempShellside_Units = inletTempShellUnitsLbl.Text
            OutletTempShellside_Units = outletTempShellUnitsLbl.Text
            InletTempTubeside_Units = inletTempUnitsLbl.Text
            OutletTempTubeside_Units = outletTempUnitsLbl.Text
            InletWallTemp_Units = inletWallTempUnitsLbl.Text
            OutletTempWall_Units = outletWallTempUnitsLbl.Text
            AllowTubesidePresDrop_Units = allowedPresDropTubesideUnitsLbl.Text
            NozzlePresDrop_Units = nozzlePresDropTubesideUnitsLbl.Text
            DensityInlet_Units = tubesideInletDensityUnitsLbl.Text
            ConductivityInlet_Units = tubesideInletConductUnitsLbl.Text
            SpecificHeatInlet_Units = tubesideInletSpecHeatUnitsLbl.Text
            FluidViscosityInlet_Units = tubesideInletFluidViscUnitsLbl.Text
            FluidViscoWallInlet_Units = fluidViscWallInletUnitsLbl.Text
            DensityOutlet_Units = tubesideOutletDensityUnitsLbl.Text
            ConductivityOutlet_Units = tubesideOutletConductUnitsLbl.Text
            SpecificHeatOutlet_Units = tubesideOutletSpecHeatUnitsLbl.Text
            FluidViscosityOutlet_Units = tubesideOutletFluidViscUnitsLbl.Text
            FluidViscoWallOutlet_Units = fluidViscWallOutletUnitsLbl.Text
            ' The fouling resistance unit is read back from its label, just like the other
            ' unit-bearing values.
            FoulingResistTube_Units = foulingResistanceUnitsLbl.Text

        Catch ex As Exception
            ' A failure stops the reads partway, so unit fields before the failing line hold the
            ' new label text and those after it keep their old values.
            MessageBox.Show("Problem during storing of units fields: " & ex.Message & vbCrLf & "Check all fields on all forms before proceeding", "Import Failure", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region " Control Validation and Data Entry Throttling  "
    ''' <summary>
    ''' Any character key typed into one of the listed boxes or combos sets both flags, whether or
    ''' not the text actually changes. Text set from code, as in RetrieveFieldsUnits_OldHITFile,
    ''' raises no KeyPress, so loading a job does not mark the form as changed. Nothing here clears
    ''' either flag.
    ''' </summary>
    Private Sub MarkChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TubeODTxt.KeyPress, WallThicknessTxt.KeyPress, TubeLengthTxt.KeyPress, totalFlowRateTxt.KeyPress, tubesideHTCTxt.KeyPress, shellsideHTCTxt.KeyPress, inletTempTxt.KeyPress, inletWallTempTxt.KeyPress, inletTempShellTxt.KeyPress, outletTempTxt.KeyPress, outletWallTempTxt.KeyPress, outletTempShellTxt.KeyPress, allowedPresDropTubesideTxt.KeyPress, nozzlePresDropTubesideTxt.KeyPress, tubesideInletDensityTxt.KeyPress, tubesideOutletDensityTxt.KeyPress, tubesideInletConductTxt.KeyPress, tubesideOutletConductTxt.KeyPress, tubesideInletSpecHeatTxt.KeyPress, tubesideOutletSpecHeatTxt.KeyPress, tubesideInletFluidViscTxt.KeyPress, tubesideOutletFluidViscTxt.KeyPress, fluidViscWallInletTxt.KeyPress, fluidViscWallOutletTxt.KeyPress, foulingResistanceTxt.KeyPress, caseDescTxt.KeyPress, jobNoTxt.KeyPress, itemNoTxt.KeyPress, RemarksTxt.KeyPress, NoTubePassPerBundleTxt.KeyPress, TotalTubesPerBundleTxt.KeyPress, fluidNameTxt.KeyPress, materialCombobox.KeyPress, foulingTypeTxt.KeyPress
        _changesMade = True
        _isDirty = True
    End Sub

    ''' <summary>
    ''' The three checks are joined with And rather than AndAlso, so all three always run even after
    ''' one fails. Each can then mark its own controls through the error provider in the same pass.
    ''' </summary>
    Public Sub PerformValidation()

        If ValidateInputs() And _
           ValidateAndComputeTubeside() And _
           ValidateFluidProperties() Then
            ' The calculation buttons are enabled only when all three checks return True; any
            ' single failure disables them.
            My.Forms.mainform.CalculationButtonsEnabled = True
        Else
            My.Forms.mainform.CalculationButtonsEnabled = False
        End If

    End Sub

    ''' <summary>
    ''' Collects failures in one flag instead of returning at the first one, so every listed control
    ''' is checked and can be marked. The results node image is then switched to match the overall
    ''' outcome.
    ''' </summary>
    Private Function ValidateInputs() As Boolean
        Dim failure As Boolean = False
        Dim tubeBore, ODmin, ODmax As Single

        ' The bundle type combo goes through the same above-zero check that the text boxes use.
        If Not Utilities.ValidateAboveZero(BundleTypeCombo, ErrorProvider1) Then failure = True

        ' The fixed outside-diameter limits of 6 and 42 are given in millimetres and converted to
        ' the unit parsed from the tube OD label. The limits are therefore compared in whatever
        ' unit the user sees.
        ODmin = UnitConversion.ConvertUnitValueFromName(UnitConversion.UnitCodeToName(UnitConversion.UnitCode.Millimeter), UnitConversion.ParseUnitCode(TubeODUnitsLbl.Text), 6.0F, UnitConversion.UnitKind.ShortLength)
        ODmax = UnitConversion.ConvertUnitValueFromName(UnitConversion.UnitCodeToName(UnitConversion.UnitCode.Millimeter), UnitConversion.ParseUnitCode(TubeODUnitsLbl.Text), 42.0F, UnitConversion.UnitKind.ShortLength)

        If Not Utilities.ValidateAboveZero(TubeODTxt, ErrorProvider1) Then failure = True

        ' The bore is computed from the stored TubeOD and WallThickness fields, not from the text
        ' boxes. For example, an OD of 25.4 and a wall of 1.65 give 25.4 − 2 × 1.65 = 22.1.
        tubeBore = TubeOD - 2 * WallThickness
        ' The bore is converted with the same millimetre source unit and tube OD label target as
        ' the limits above, so the bore and both limits reach ValidateRange through the same
        ' conversion.
        tubeBore = UnitConversion.ConvertUnitValueFromName(UnitConversion.UnitCodeToName(UnitConversion.UnitCode.Millimeter), UnitConversion.ParseUnitCode(TubeODUnitsLbl.Text), tubeBore, UnitConversion.UnitKind.ShortLength)

        ' The tube OD box is the control that gets marked here, while the bore, the two limits and
        ' the label text are passed as the values to check.
        If Not Utilities.ValidateRange(TubeODTxt, tubeBore, ODmin, ODmax, TubeODUnitsLbl.Text, ErrorProvider1) Then failure = True

        ' The wall thickness box must pass both the above-zero check and the numeric check. Either
        ' one failing sets the flag.
        If Not Utilities.ValidateAboveZero(WallThicknessTxt, ErrorProvider1) Then failure = True
        If Not Utilities.ValidateNumeric(WallThicknessTxt, ErrorProvider1) Then failure = True

        If Not Utilities.ValidateAboveZero(TubeLengthTxt, ErrorProvider1) Then failure = True
        ' The positive check gets both the box and the stored TubeLength field, so it can look at
        ' the stored number as well as the displayed text.
        If Not Utilities.ValidatePositive(TubeLengthTxt, TubeLength, ErrorProvider1) Then failure = True

        If Not Utilities.ValidateAboveZero(NoTubePassPerBundleTxt, ErrorProvider1) Then failure = True
        ' The pass count and tube count below are checked the same way as tube length: above zero
        ' on the box, then positive with the stored field.
        If Not Utilities.ValidatePositive(NoTubePassPerBundleTxt, NumTubePassesBundle, ErrorProvider1) Then failure = True

        If Not Utilities.ValidateAboveZero(TotalTubesPerBundleTxt, ErrorProvider1) Then failure = True
        If Not Utilities.ValidatePositive(TotalTubesPerBundleTxt, TotalTubesBundle, ErrorProvider1) Then failure = True

        ' The material combo gets the same above-zero check as the bundle type combo.
        If Not Utilities.ValidateAboveZero(materialCombobox, ErrorProvider1) Then failure = True

        ' The results node image follows this method's outcome alone, even though
        ' PerformValidation also runs two other checks.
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
