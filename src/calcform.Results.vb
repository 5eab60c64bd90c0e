' Turns the calculation engine's results into an RTF report on the form. It also keeps the
' maximum-pressure-drop list and the Pego1 display in step with the engine. CalculateAndReport
' runs when the engine raises CalculationDone. It recomputes Reynolds numbers, Prandtl numbers,
' friction factors and heat-transfer factors from the form's fluid properties, then fills
' placeholder strings in three templates: header, detail and footer. ShowError reports a
' CalculationFailed event in a message box. RecalculatePressureDrop runs when the user commits a
' list choice. It stores that choice in _accumulator, which RefreshMaxPresDropCombobox later uses
' to keep the same entry selected after the list is rebuilt.
Partial Public Class calcform
    Inherits System.Windows.Forms.Form

#Region "Global Variable Declarations"

    'Copied Variables for report

    Private _inletCoefficient As Single

#End Region

    ''' <summary>
    ''' Builds the RTF report from the engine's last results together with the report values
    ''' worked out here, then refreshes the pressure-drop limit list and the chart. Error codes 4
    ''' and 8 stop the run with a message-only report. Any other nonzero code still produces the
    ''' full report, with its status text placed in the footer.
    ''' </summary>
    Private Sub CalculateAndReport(ByVal noteText As String) Handles CalculationEngine.CalculationDone

        'Checking for missing viscosities. If missing then this is fatal to calculations so exit.
        _errorCode = CalculationEngine.HiPerfCheckMissingViscosities()

        ' The outlet-temperature status is read now but only shown by UpdateStatusLabel at the
        ' end, so an early exit for codes 4 or 8 leaves the status label unchanged.
        _outletTempsStatus = CalculationEngine.HiPerfCheckOutletTempsPresence()

        ' When Utilities.HasRun is True, a modal box shows the error code and the
        ' outlet-temperature status, and the handler waits until the user closes it.
        If Utilities.HasRun = True Then
            MessageBox.Show(StringTable.GetString(-1645761841) & _errorCode & StringTable.GetString(-1645761804) & _outletTempsStatus, StringTable.GetString(-1645761771), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        ' This is reset on every run so that text from an earlier run cannot trigger the early
        ' exit below.
        _displayText = String.Empty

        ' Only codes 4 and 8 set _displayText. Any other positive code leaves it empty, skips the
        ' exit and goes on to the full report.
        If _errorCode > 0 Then
            Select Case _errorCode
                Case 4
                    ' Every occurrence of one table string in the status text is swapped for
                    ' another before the text is embedded in the RTF. The footer at the end uses
                    ' the same pair for the same reason.
                    _displayText = GetStatusText(4).Replace(StringTable.GetString(-1645761735), StringTable.GetString(-1645761742))
                Case 8
                    _displayText = GetStatusText(8).Replace(StringTable.GetString(-1645761735), StringTable.GetString(-1645761742))
            End Select

            ' The early exit only happens when a status text was set and is non-empty. If
            ' GetStatusText returns an empty string for code 4 or 8, the full report is still
            ' built.
            If _displayText.Length > 0 Then
                ' The box is cleared, then given an RTF document made of a fixed prefix, the
                ' status text and a fixed suffix, and then a tab is shown. Exit Sub also skips the
                ' list refresh and the Pego1 update.
                resultsBoxRTxt.Clear() : resultsBoxRTxt.Rtf = StringTable.GetString(-1645761746) & _displayText & StringTable.GetString(-1645762559) : ShowTab(StringTable.GetString(-1645764911))
                Exit Sub
            End If
        End If

        Dim headerText, detailText, footerText As String

        ' The inner bore is the outside diameter minus two walls, scaled by 1/1000. For example,
        ' 25.4 and 1.65 give (25.4 - 3.3) / 1000 = 0.0221. RecalculatePressureDrop uses the same
        ' formula.
        Dim TubeBore As Single = (TubeOD - 2 * WallThickness) / 1000

        Dim InTubeViscosityInletUsed As Single
        Dim InTubeViscosityOutletUsed As Single
        Dim BulkViscosityMean As Single

        Dim OutTubeViscosityInletUsed As Single
        Dim OutTubeViscosityOutletUsed As Single
        Dim WallViscosityMean As Single

        Dim InletSpecificHeatUsed As Single
        Dim OutletSpecificHeatUsed As Single
        Dim AverageSpecificHeatUsed As Single

        Dim InletConductivityUsed As Single
        Dim OutletConductivityUsed As Single
        Dim AvgThermConductivity As Single

        Dim InletTempUsed As Single
        Dim OutletTempUsed As Single
        Dim AverageTempUsed As Single

        'CALCULATE AVERAGES
        Dim AvgDensity As Single = (DensityInlet + DensityOutlet) / 2

        'Convert to correct units - viscosities from mP to P, Specific Heats from J/g C to J/kg/C
        InTubeViscosityInletUsed = FluidViscosityInlet / 1000 ' Dynamic Viscosities (from mP to P)
        InTubeViscosityOutletUsed = FluidViscosityOutlet / 1000
        OutTubeViscosityInletUsed = FluidViscoWallInlet / 1000 ' Viscosity near tube - inletside 
        OutTubeViscosityOutletUsed = FluidViscoWallOutlet / 1000 ' Viscosity near tube - outletside

        InletSpecificHeatUsed = SpecificHeatInlet * 1000 'Converted to j/kg/oC
        OutletSpecificHeatUsed = SpecificHeatOutlet * 1000

        ' Averaging takes place after the unit conversion. For example, 2.0 and 2.2 become 2000
        ' and 2200, and their average is 2100.
        AverageSpecificHeatUsed = (InletSpecificHeatUsed + OutletSpecificHeatUsed) / 2

        ' Conductivities are used as entered, with no unit conversion, and their mean is a plain
        ' arithmetic average.
        InletConductivityUsed = ConductivityInlet
        OutletConductivityUsed = ConductivityOutlet
        AvgThermConductivity = (ConductivityInlet + ConductivityOutlet) / 2

        ' Both the end temperatures and their average come from the tube-side temperature fields.
        ' For example, 80 and 40 give 60. The wall temperatures are not used in this method.
        InletTempUsed = InletTempTubeside
        OutletTempUsed = OutletTempTubeside

        AverageTempUsed = (InletTempUsed + OutletTempUsed) / 2

        ' The mean bulk and wall viscosities both come from Utilities.CalculateLogRatio, given the
        ' two end viscosities, both tube-side temperatures and the average temperature. They are
        ' not simple averages.
        BulkViscosityMean = CSng(Utilities.CalculateLogRatio(InTubeViscosityInletUsed, InTubeViscosityOutletUsed, InletTempUsed, OutletTempUsed, AverageTempUsed))
        WallViscosityMean = CSng(Utilities.CalculateLogRatio(OutTubeViscosityInletUsed, OutTubeViscosityOutletUsed, InletTempUsed, OutletTempUsed, AverageTempUsed))

        ' Each Reynolds number is computed, then rounded to the number of decimal places that
        ' Utilities.GetDecimalPlaceCode gives for that same value. The three calls differ only in
        ' the viscosity. The rounded values, not the raw ones, feed the friction-factor calls
        ' below.
        Dim InletReynoldsRounded As Single = CSng(Math.Round(Utilities.CalculateReynoldsNumber(InTubeViscosityInletUsed, TotalFlowRate, TubeBore, TotalTubesBundle, NumTubePassesBundle), Utilities.GetDecimalPlaceCode(CSng(Utilities.CalculateReynoldsNumber(InTubeViscosityInletUsed, TotalFlowRate, TubeBore, TotalTubesBundle, NumTubePassesBundle)))))
        Dim OutletReynoldsRounded As Single = CSng(Math.Round(Utilities.CalculateReynoldsNumber(InTubeViscosityOutletUsed, TotalFlowRate, TubeBore, TotalTubesBundle, NumTubePassesBundle), Utilities.GetDecimalPlaceCode(CSng(Utilities.CalculateReynoldsNumber(InTubeViscosityOutletUsed, TotalFlowRate, TubeBore, TotalTubesBundle, NumTubePassesBundle)))))
        Dim MeanReynoldsRounded As Single = CSng(Math.Round(Utilities.CalculateReynoldsNumber(BulkViscosityMean, TotalFlowRate, TubeBore, TotalTubesBundle, NumTubePassesBundle), Utilities.GetDecimalPlaceCode(CSng(Utilities.CalculateReynoldsNumber(BulkViscosityMean, TotalFlowRate, TubeBore, TotalTubesBundle, NumTubePassesBundle)))))

        ' Each Prandtl value comes from Utilities.CalculateRatio, given viscosity, specific heat
        ' and conductivity, and is rounded the same way. The rounded value is the one passed into
        ' CalculateFactorByType.
        Dim InletPrandtlRounded As Single = CSng(Math.Round(Utilities.CalculateRatio(InTubeViscosityInletUsed, InletSpecificHeatUsed, InletConductivityUsed), Utilities.GetDecimalPlaceCode(CSng(Utilities.CalculateRatio(InTubeViscosityInletUsed, InletSpecificHeatUsed, InletConductivityUsed)))))
        Dim OutletPrandtlRounded As Single = CSng(Math.Round(Utilities.CalculateRatio(InTubeViscosityOutletUsed, OutletSpecificHeatUsed, OutletConductivityUsed), Utilities.GetDecimalPlaceCode(CSng(Utilities.CalculateRatio(InTubeViscosityOutletUsed, OutletSpecificHeatUsed, OutletConductivityUsed)))))
        Dim MeanPrandtlRounded As Single = CSng(Math.Round(Utilities.CalculateRatio(BulkViscosityMean, AverageSpecificHeatUsed, AvgThermConductivity), Utilities.GetDecimalPlaceCode(CSng(Utilities.CalculateRatio(BulkViscosityMean, AverageSpecificHeatUsed, AvgThermConductivity)))))

        ' The engine's coefficient is held in W/m²K. It is converted to the unit named in
        ' tubesideHTCUnitsLbl for display only, so TubesideHTC itself stays in engine units.
        TubesideHTC = CalculationEngine.GetTubesideHTC()
        tubesideHTCTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(UnitConversion.UnitCode.WattPerSquareMetreKelvin, tubesideHTCUnitsLbl.Text, TubesideHTC, UnitConversion.UnitKind.HeatTransferCoefficient))

        ' This is a second optional modal message under the same HasRun flag as the first one.
        If Utilities.HasRun = True Then MessageBox.Show(StringTable.GetString(-1645762519), StringTable.GetString(-1645762494), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        ' The text box gets the part number with separators removed, while HitranPartNum keeps the
        ' engine's value unchanged. RecalculatePressureDrop later sends the text box version back
        ' to the engine after padding it with PadToFiftyChars.
        hitranpartnumTxt.Text = Utilities.RemoveSeparators(CalculationEngine.GetPartNumber())
        HitranPartNum = CalculationEngine.GetPartNumber()

        ' This reads the same engine getter as TubesideHTC above, so the two fields hold the same
        ' value. This one feeds the calculated-coefficient box and the report.
        TubesideHTChiTRAN = CalculationEngine.GetTubesideHTC()
        TubesideHTCCalcTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(UnitConversion.UnitCode.WattPerSquareMetreKelvin, TubesideHTCCalcUnitsLbl.Text, TubesideHTChiTRAN, UnitConversion.UnitKind.HeatTransferCoefficient))

        ' The engine total is held in kPa and is converted for display into the unit named in
        ' PressureDropCalcUnitsLbl.
        TotalPresDrophiTRAN = CalculationEngine.GetTotalPresDrop()
        PressureDropCalcTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(UnitConversion.UnitCode.KiloPascal, PressureDropCalcUnitsLbl.Text, TotalPresDrophiTRAN, UnitConversion.UnitKind.Pressure))

        SyncDisplayedUnits()

        ' The displayed total adds the nozzle drop to the engine drop before conversion. For
        ' example, 5 + 20 gives 25 kPa, shown in the label's unit. This uses the label as it
        ' stands after SyncDisplayedUnits.
        TotalPDCalcTxt.Text = CStr(UnitConversion.ConvertUnitValueToName(UnitConversion.UnitCode.KiloPascal, PressureDropCalcUnitsLbl.Text, NozzlePresDrop + TotalPresDrophiTRAN, UnitConversion.UnitKind.Pressure))

        ' These engine results are passed in fixed pairs as the first arguments below. _inletPresDrop,
        ' _outletPresDrop and _totalPressureDrop feed the inlet, outlet and mean calls to
        ' CalculateFrictionFactor. _inletCoefficient, _outletCoefficient and TubesideHTC feed
        ' the same three calls to CalculateFactorByType. Keep that pairing if any of these reads
        ' change.
        _inletReynolds = CalculationEngine.GetInletReynolds()
        _outletReynolds = CalculationEngine.GetOutletReynolds()
        _meanReynolds = CalculationEngine.GetMeanReynolds()
        _inletPresDrop = CalculationEngine.GetInletPresDrop()
        _outletPresDrop = CalculationEngine.GetOutletPresDrop()
        _totalPressureDrop = CalculationEngine.GetTotalPresDrop()
        _inletCoefficient = CalculationEngine.GetInletCoefficient()
        _outletCoefficient = CalculationEngine.GetOutletCoefficient()
        ' This holds the same sum as TotalPDCalcTxt, but it is converted by unit names from the
        ' symbol that GetUnitSymbol returns. It is stored for the combined pressure-drop
        ' placeholder in the header.
        _combinedPressureDrop = UnitConversion.ConvertUnitValueByNames(UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Pressure, StringTable.GetString(-1645763389)), PressureDropCalcUnitsLbl.Text, TotalPresDrophiTRAN + NozzlePresDrop, UnitConversion.UnitKind.Pressure)

        ' Each friction factor pairs an end's pressure drop with that end's density, rounded
        ' Reynolds number, bulk viscosity and wall viscosity. The mean case uses the average
        ' density and the log-ratio viscosities. Every result is rounded by GetDecimalPlaceCode
        ' before it goes into the report.
        Dim InletFrictionFactor As Single = Utilities.CalculateFrictionFactor(_inletPresDrop, TubeBore, DensityInlet, TubeLength, NumTubePassesBundle, InletReynoldsRounded, InTubeViscosityInletUsed, OutTubeViscosityInletUsed)
        InletFrictionFactor = CSng(Math.Round(InletFrictionFactor, Utilities.GetDecimalPlaceCode(InletFrictionFactor)))
        Dim OutletFrictionFactor As Single = Utilities.CalculateFrictionFactor(_outletPresDrop, TubeBore, DensityOutlet, TubeLength, NumTubePassesBundle, OutletReynoldsRounded, InTubeViscosityOutletUsed, OutTubeViscosityOutletUsed)
        OutletFrictionFactor = CSng(Math.Round(OutletFrictionFactor, Utilities.GetDecimalPlaceCode(OutletFrictionFactor)))
        Dim MeanFrictionFactor As Single = Utilities.CalculateFrictionFactor(_totalPressureDrop, TubeBore, AvgDensity, TubeLength, NumTubePassesBundle, MeanReynoldsRounded, BulkViscosityMean, WallViscosityMean)
        MeanFrictionFactor = CSng(Math.Round(MeanFrictionFactor, Utilities.GetDecimalPlaceCode(MeanFrictionFactor)))

        ' Heat-transfer factors follow the same inlet, outlet and mean pattern using conductivity
        ' and rounded Prandtl values, and HeatingOrCoolingCase is passed to every call. The mean
        ' case uses TubesideHTC and the average conductivity.
        Dim InletHeatTransferFactor As Single = Utilities.CalculateFactorByType(_inletCoefficient, TubeBore, ConductivityInlet, InletPrandtlRounded, InTubeViscosityInletUsed, OutTubeViscosityInletUsed, HeatingOrCoolingCase)
        InletHeatTransferFactor = CSng(Math.Round(InletHeatTransferFactor, Utilities.GetDecimalPlaceCode(InletHeatTransferFactor)))
        Dim OutletHeatTransferFactor As Single = Utilities.CalculateFactorByType(_outletCoefficient, TubeBore, ConductivityOutlet, OutletPrandtlRounded, InTubeViscosityOutletUsed, OutTubeViscosityOutletUsed, HeatingOrCoolingCase)
        OutletHeatTransferFactor = CSng(Math.Round(OutletHeatTransferFactor, Utilities.GetDecimalPlaceCode(OutletHeatTransferFactor)))
        Dim MeanHeatTransferFactor As Single = Utilities.CalculateFactorByType(TubesideHTC, TubeBore, AvgThermConductivity, MeanPrandtlRounded, BulkViscosityMean, WallViscosityMean, HeatingOrCoolingCase)
        MeanHeatTransferFactor = CSng(Math.Round(MeanHeatTransferFactor, Utilities.GetDecimalPlaceCode(MeanHeatTransferFactor)))

        ' The header template is joined from table strings with the same separator between pieces.
        ' One piece is included only when AppNameOutput is non-empty. IIf evaluates both branches
        ' and returns an Object, which & turns back into text. Placeholders inside the template
        ' are filled further down.
        headerText = StringTable.GetString(-1645762434) & IIf(Len(AppNameOutput) > 0, StringTable.GetString(-1645760967), String.Empty) &
            StringTable.GetString(-1645760959) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645760888) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645760806) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645760777) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645760767) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645760694) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645760699) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645760667) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645760594) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645761512) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645761458) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645761399) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645760694) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645761330) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645761297) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645761246) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645761121) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645761028) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645759909) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645759868) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645759773) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645759660) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645759560) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645759502) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645760458) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645760410) & StringTable.GetString(-1645761735)

        ' The detail template is a single table string. It is only shown to authorisation level 1,
        ' but it is filled for every user.
        detailText = StringTable.GetString(-1645760350)

        ' The status block goes into the footer only when GetStatusText gives non-empty text for
        ' the current code. Codes 4 and 8 never reach this point, so this covers every other code.
        ' GetStatusText is called twice, once for the test and once for the text.
        footerText = StringTable.GetString(-1645758663) & IIf(GetStatusText(_errorCode).Length > 0, StringTable.GetString(-1645758666) & GetStatusText(_errorCode).Replace(StringTable.GetString(-1645761735), StringTable.GetString(-1645761742)) & StringTable.GetString(-1645758688), String.Empty) &
            StringTable.GetString(-1645758634) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645760694) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645758618) & StringTable.GetString(-1645761735) &
            StringTable.GetString(-1645758503)

        ' Each Replace swaps every occurrence of a placeholder. A placeholder that is missing from
        ' the template leaves the text unchanged, so reordering these calls does not change the
        ' result.
        headerText = headerText.Replace(StringTable.GetString(-1645758511), My.Forms.mainform.My_DLLCustomerName)
        headerText = headerText.Replace(StringTable.GetString(-1645758471), Me.Text)
        ' GeneralDate formatting follows the current culture, so the date layout in the report
        ' depends on the machine's settings.
        headerText = headerText.Replace(StringTable.GetString(-1645758481), FormatDateTime(Now, DateFormat.GeneralDate))
        headerText = headerText.Replace(StringTable.GetString(-1645759480), My.Application.Info.Version.ToString())
        headerText = headerText.Replace(StringTable.GetString(-1645759439), AppNameOutput)
        headerText = headerText.Replace(StringTable.GetString(-1645759398), CaseDescription)
        headerText = headerText.Replace(StringTable.GetString(-1645759417), JobRunNumber)
        headerText = headerText.Replace(StringTable.GetString(-1645759391), ItemNumber)
        headerText = headerText.Replace(StringTable.GetString(-1645759351), RemarksSpec)
        headerText = headerText.Replace(StringTable.GetString(-1645759298), MaterialRequired)
        headerText = headerText.Replace(StringTable.GetString(-1645759268), BundleType)
        ' Units are wrapped between the same two table strings here and in every later unit
        ' placeholder, so a change to that wrapper must be made in all of them.
        headerText = headerText.Replace(StringTable.GetString(-1645759292), StringTable.GetString(-1645759249) & TubeODUnitsLbl.Text & StringTable.GetString(-1645772688))
        ' The bore is taken from the text boxes in display units rather than from TubeBore. CSng
        ' throws if either box is not numeric.
        headerText = headerText.Replace(StringTable.GetString(-1645759257), CStr(CSng(TubeODTxt.Text) - 2 * CSng(WallThicknessTxt.Text)) & StringTable.GetString(-1645759219) & TubeODTxt.Text)
        headerText = headerText.Replace(StringTable.GetString(-1645759225), StringTable.GetString(-1645759249) & TubeLengthUnitsLbl.Text & StringTable.GetString(-1645772688))
        headerText = headerText.Replace(StringTable.GetString(-1645759196), TubeLengthTxt.Text)
        ' Tube counts and pass counts are inserted by CStr from the numeric fields, not from their
        ' text boxes.
        headerText = headerText.Replace(StringTable.GetString(-1645759156), CStr(NumTubePassesBundle))
        headerText = headerText.Replace(StringTable.GetString(-1645759117), CStr(TotalTubesBundle))
        headerText = headerText.Replace(StringTable.GetString(-1645759087), FluidName)
        headerText = headerText.Replace(StringTable.GetString(-1645759044), StringTable.GetString(-1645759249) & totalFlowRateUnitsLbl.Text & StringTable.GetString(-1645772688))
        headerText = headerText.Replace(StringTable.GetString(-1645759065), totalFlowRateTxt.Text)
        headerText = headerText.Replace(StringTable.GetString(-1645759027), StringTable.GetString(-1645759249) & allowedPresDropTubesideUnitsLbl.Text & StringTable.GetString(-1645772688))
        headerText = headerText.Replace(StringTable.GetString(-1645758996), allowedPresDropTubesideTxt.Text)
        headerText = headerText.Replace(StringTable.GetString(-1645757943), StringTable.GetString(-1645759249) & PressureDropCalcUnitsLbl.Text & StringTable.GetString(-1645772688))
        headerText = headerText.Replace(StringTable.GetString(-1645757910), PressureDropCalcTxt.Text)
        headerText = headerText.Replace(StringTable.GetString(-1645757880), StringTable.GetString(-1645759249) & nozzlePresDropTubesideUnitsLbl.Text & StringTable.GetString(-1645772688))
        headerText = headerText.Replace(StringTable.GetString(-1645757847), nozzlePresDropTubesideTxt.Text)
        headerText = headerText.Replace(StringTable.GetString(-1645757803), StringTable.GetString(-1645759249) & PressureDropCalcUnitsLbl.Text & StringTable.GetString(-1645772688))
        ' This inserts the combined nozzle-plus-engine value stored earlier, already in the
        ' PressureDropCalcUnitsLbl unit.
        headerText = headerText.Replace(StringTable.GetString(-1645757769), CStr(_combinedPressureDrop))
        headerText = headerText.Replace(StringTable.GetString(-1645757740), StringTable.GetString(-1645759249) & inletTempUnitsLbl.Text & StringTable.GetString(-1645772688))
        headerText = headerText.Replace(StringTable.GetString(-1645757712), inletTempTxt.Text)
        headerText = headerText.Replace(StringTable.GetString(-1645757721), StringTable.GetString(-1645759249) & outletTempUnitsLbl.Text & StringTable.GetString(-1645772688))
        headerText = headerText.Replace(StringTable.GetString(-1645757692), outletTempTxt.Text)
        headerText = headerText.Replace(StringTable.GetString(-1645757652), StringTable.GetString(-1645759249) & TubesideHTCCalcUnitsLbl.Text & StringTable.GetString(-1645772688))
        headerText = headerText.Replace(StringTable.GetString(-1645757614), TubesideHTCCalcTxt.Text)
        headerText = headerText.Replace(StringTable.GetString(-1645757573), foulingTendencyCombobox.Text)
        headerText = headerText.Replace(StringTable.GetString(-1645757544), foulingResistanceTxt.Text)
        headerText = headerText.Replace(StringTable.GetString(-1645757568), StringTable.GetString(-1645759249) & foulingResistanceUnitsLbl.Text & StringTable.GetString(-1645772688))
        headerText = headerText.Replace(StringTable.GetString(-1645757523), foulingTypeTxt.Text)

        ' Each property row has the pattern: inlet text, separator, inlet unit, joining string,
        ' outlet text, separator, outlet unit, closing string. The same layout repeats for
        ' conductivity, specific heat and both viscosities, all read from the text boxes as
        ' displayed.
        detailText = detailText.Replace(StringTable.GetString(-1645757482), tubesideInletDensityTxt.Text & StringTable.GetString(-1645772729) & tubesideInletDensityUnitsLbl.Text & StringTable.GetString(-1645757445) & tubesideOutletDensityTxt.Text & StringTable.GetString(-1645772729) & tubesideOutletDensityUnitsLbl.Text & StringTable.GetString(-1645772688))
        detailText = detailText.Replace(StringTable.GetString(-1645757450), tubesideInletConductTxt.Text & StringTable.GetString(-1645772729) & tubesideInletConductUnitsLbl.Text & StringTable.GetString(-1645757445) & tubesideOutletConductTxt.Text & StringTable.GetString(-1645772729) & tubesideOutletConductUnitsLbl.Text & StringTable.GetString(-1645772688))
        detailText = detailText.Replace(StringTable.GetString(-1645758448), tubesideInletSpecHeatTxt.Text & StringTable.GetString(-1645772729) & tubesideInletSpecHeatUnitsLbl.Text & StringTable.GetString(-1645757445) & tubesideOutletSpecHeatTxt.Text & StringTable.GetString(-1645772729) & tubesideOutletSpecHeatUnitsLbl.Text & StringTable.GetString(-1645772688))
        detailText = detailText.Replace(StringTable.GetString(-1645758458), tubesideInletFluidViscTxt.Text & StringTable.GetString(-1645772729) & tubesideInletFluidViscUnitsLbl.Text & StringTable.GetString(-1645757445) & tubesideOutletFluidViscTxt.Text & StringTable.GetString(-1645772729) & tubesideOutletFluidViscUnitsLbl.Text & StringTable.GetString(-1645772688))
        detailText = detailText.Replace(StringTable.GetString(-1645758432), fluidViscWallInletTxt.Text & StringTable.GetString(-1645772729) & fluidViscWallInletUnitsLbl.Text & StringTable.GetString(-1645757445) & fluidViscWallOutletTxt.Text & StringTable.GetString(-1645772729) & fluidViscWallOutletUnitsLbl.Text & StringTable.GetString(-1645772688))
        detailText = detailText.Replace(StringTable.GetString(-1645758386), CStr(InletReynoldsRounded))
        detailText = detailText.Replace(StringTable.GetString(-1645758359), CStr(OutletReynoldsRounded))
        ' This is an arithmetic average of the two rounded end values. For example, 8000 and 12000
        ' give 10000. It can differ from MeanReynoldsRounded, which uses the log-ratio viscosity.
        ' The Prandtl rows do the same.
        detailText = detailText.Replace(StringTable.GetString(-1645758315), CStr((InletReynoldsRounded + OutletReynoldsRounded) / 2))
        detailText = detailText.Replace(StringTable.GetString(-1645758285), CStr(MeanReynoldsRounded))
        detailText = detailText.Replace(StringTable.GetString(-1645758244), CStr(InletPrandtlRounded))
        detailText = detailText.Replace(StringTable.GetString(-1645758266), CStr(OutletPrandtlRounded))
        detailText = detailText.Replace(StringTable.GetString(-1645758239), CStr((InletPrandtlRounded + OutletPrandtlRounded) / 2))
        detailText = detailText.Replace(StringTable.GetString(-1645758194), CStr(MeanPrandtlRounded))
        ' The engine's own Reynolds numbers are inserted unrounded next to the values computed
        ' here, so the report shows both.
        detailText = detailText.Replace(StringTable.GetString(-1645758154), CStr(_inletReynolds))
        detailText = detailText.Replace(StringTable.GetString(-1645758114), CStr(_outletReynolds))
        detailText = detailText.Replace(StringTable.GetString(-1645758137), CStr(_meanReynolds))
        ' Each engine pressure drop is converted separately from the symbol unit into the
        ' PressureDropCalcUnitsLbl unit before insertion.
        detailText = detailText.Replace(StringTable.GetString(-1645758099), CStr(UnitConversion.ConvertUnitValueByNames(UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Pressure, StringTable.GetString(-1645763389)), PressureDropCalcUnitsLbl.Text, _inletPresDrop, UnitConversion.UnitKind.Pressure)))
        detailText = detailText.Replace(StringTable.GetString(-1645758062), CStr(UnitConversion.ConvertUnitValueByNames(UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Pressure, StringTable.GetString(-1645763389)), PressureDropCalcUnitsLbl.Text, _outletPresDrop, UnitConversion.UnitKind.Pressure)))
        detailText = detailText.Replace(StringTable.GetString(-1645758024), CStr(UnitConversion.ConvertUnitValueByNames(UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.Pressure, StringTable.GetString(-1645763389)), PressureDropCalcUnitsLbl.Text, _totalPressureDrop, UnitConversion.UnitKind.Pressure)))
        detailText = detailText.Replace(StringTable.GetString(-1645758037), StringTable.GetString(-1645759249) & PressureDropCalcUnitsLbl.Text & StringTable.GetString(-1645772688))
        ' Coefficients are converted the same way into the TubesideHTCCalcUnitsLbl unit. The mean
        ' row uses the engine's overall coefficient, not a separate mean reading.
        detailText = detailText.Replace(StringTable.GetString(-1645757996), CStr(UnitConversion.ConvertUnitValueByNames(UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.HeatTransferCoefficient, StringTable.GetString(-1645763389)), TubesideHTCCalcUnitsLbl.Text, _inletCoefficient, UnitConversion.UnitKind.HeatTransferCoefficient)))
        detailText = detailText.Replace(StringTable.GetString(-1645757958), CStr(UnitConversion.ConvertUnitValueByNames(UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.HeatTransferCoefficient, StringTable.GetString(-1645763389)), TubesideHTCCalcUnitsLbl.Text, _outletCoefficient, UnitConversion.UnitKind.HeatTransferCoefficient)))
        detailText = detailText.Replace(StringTable.GetString(-1645757983), CStr(UnitConversion.ConvertUnitValueByNames(UnitConversion.GetUnitSymbol(UnitConversion.UnitKind.HeatTransferCoefficient, StringTable.GetString(-1645763389)), TubesideHTCCalcUnitsLbl.Text, TubesideHTChiTRAN, UnitConversion.UnitKind.HeatTransferCoefficient)))
        detailText = detailText.Replace(StringTable.GetString(-1645756907), StringTable.GetString(-1645759249) & TubesideHTCCalcUnitsLbl.Text & StringTable.GetString(-1645772688))
        detailText = detailText.Replace(StringTable.GetString(-1645756865), CStr(InletFrictionFactor))
        detailText = detailText.Replace(StringTable.GetString(-1645756892), CStr(OutletFrictionFactor))
        detailText = detailText.Replace(StringTable.GetString(-1645756854), CStr(MeanFrictionFactor))
        detailText = detailText.Replace(StringTable.GetString(-1645756803), CStr(InletHeatTransferFactor))
        detailText = detailText.Replace(StringTable.GetString(-1645756830), CStr(OutletHeatTransferFactor))
        detailText = detailText.Replace(StringTable.GetString(-1645756792), CStr(MeanHeatTransferFactor))

        ' The note text carried by the CalculationDone event goes into the footer with separators
        ' removed.
        footerText = footerText.Replace(StringTable.GetString(-1645756741), Utilities.RemoveSeparators(noteText))

        ' Only authorisation level 1 sees the detail section. Every other level gets the header
        ' and footer alone.
        If My.Forms.mainform.My_DLLAuthorisationLevel = 1 Then
            resultsBoxRTxt.Rtf = headerText & detailText & footerText
        Else
            resultsBoxRTxt.Rtf = headerText & footerText
        End If
        ShowTab(StringTable.GetString(-1645771552))

        'Populate Maximum Pressure Drop Combobox 
        Me.RefreshMaxPresDropCombobox()
        ' Both calls must come after the report is written. The list must be rebuilt before its
        ' text is read below as the limit.
        UpdateStatusLabel(_outletTempsStatus)

        Pego1.Visible = True

        ' When the list text is not numeric, the limit passed on stays 0.
        Dim MaxPresDrop As Single = 0
        If IsNumeric(MaxDisplayedPresCombo.Text) Then
            MaxPresDrop = CSng(MaxDisplayedPresCombo.Text)
        End If

        ' This is the four-argument Calculate overload. It takes Pego1, the limit just read, and
        ' the current coefficient and pressure unit labels.
        CalculationEngine.Calculate(Pego1, MaxPresDrop, TubesideHTCCalcUnitsLbl.Text, PressureDropCalcUnitsLbl.Text)

    End Sub

    ''' <summary>
    ''' Handles CalculationFailed by showing the engine's error number and message in a modal box.
    ''' It does not clear or change the current report.
    ''' </summary>
    Private Sub ShowError(ByVal errorNumber As Integer, ByVal message As String) Handles CalculationEngine.CalculationFailed

        MessageBox.Show(StringTable.GetString(-1645756765) & errorNumber & StringTable.GetString(-1645761735) & message, StringTable.GetString(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

    End Sub

    ''' <summary>
    ''' Fills MaxDisplayedPresCombo with eight limits scaled from AllowTubesidePresDrop and selects
    ''' either the previously used limit or the fourth entry. The entries are in the pressure unit
    ''' named by allowedPresDropTubesideUnitsLbl.
    ''' </summary>
    Public Sub RefreshMaxPresDropCombobox()
        'Load the max pres drop combobox with values wrt current allowable pres drop reading

        Dim _step As Single = 2.3
        ' _step is the ratio between neighbouring list entries. _converted starts as the allowable
        ' drop in display units and is multiplied in place on each pass.
        Dim _converted As Single
        Dim baseloop As Single = 0
        Dim matchValue As Single = 0
        ' The array has eight slots, indexes 0 to 7, one for each list entry.
        Dim _maxComboStorage(7) As String

        ' AllowTubesidePresDrop is taken to be in kPa and is converted to the unit that
        ' allowedPresDropTubesideUnitsLbl names before scaling.
        _converted = UnitConversion.ConvertUnitValueByCodes(UnitConversion.UnitCode.KiloPascal, UnitConversion.ParseUnitCode(allowedPresDropTubesideUnitsLbl.Text), AllowTubesidePresDrop, UnitConversion.UnitKind.Pressure)
        ' The list is emptied before AddRange, so it never holds more than the eight new entries.
        Me.MaxDisplayedPresCombo.Items.Clear()

        ' The value is first divided by 2.3, so the first multiplication in the loop gives exactly
        ' 10% of the allowable drop. Entry i is 0.1 × allowable × 2.3^i. For example, 100 gives
        ' about 10, 23, 52.9, 121.67 and so on, before rounding.
        _converted = _converted * 0.1 / 2.3

        ' The running product, rather than the rounded value, is carried from one pass to the
        ' next, so rounding does not build up between entries.
        For i As Integer = 0 To 7
            _converted *= _step
            _maxComboStorage(i) = CStr(Math.Round(_converted, Utilities.GetDecimalPlaceCode(_converted)))

            ' The fourth entry, index 3, is about 1.2167 times the allowable drop. It is the
            ' default selection whenever no entry matches the previous limit.
            If i = 3 Then
                baseloop = CSng(Math.Round(_converted, Utilities.GetDecimalPlaceCode(_converted)))
            End If
            ' The match with _accumulator is an exact Single comparison after rounding. It only
            ' succeeds when the previous choice equals a newly rounded entry, which happens when
            ' the allowable drop and units are unchanged.
            If CSng(Math.Round(_converted, Utilities.GetDecimalPlaceCode(_converted))) = _accumulator Then
                matchValue = _accumulator
            End If
        Next

        Me.MaxDisplayedPresCombo.Items.AddRange(_maxComboStorage)

        ' A stored limit of 0 or less never counts as a match, so the list then falls back to the
        ' fourth entry.
        If matchValue > 0 Then
            Me.MaxDisplayedPresCombo.Text = CStr(matchValue)
        Else
            Me.MaxDisplayedPresCombo.Text = CStr(baseloop)
        End If

    End Sub

    ''' <summary>
    ''' Validates the inputs and, only when the main form enables calculation, runs the engine
    ''' calculation and then redraws the chart with the chosen limit.
    ''' </summary>
    Private Sub RecalculatePressureDrop() Handles MaxDisplayedPresCombo.SelectionChangeCommitted

        ' Validation runs on every committed selection, even when the main form has calculation
        ' disabled.
        PerformValidation()

        If My.Forms.mainform.CalculationButtonsEnabled Then

            ' Inputs are converted as in CalculateAndReport: bore scaled by 1/1000, viscosities
            ' divided by 1000 and specific heats multiplied by 1000.
            Dim TubeBore As Single = (TubeOD - 2 * WallThickness) / 1000

            ' The engine gets the allowable drop minus the nozzle drop, scaled by 1000. For
            ' example, 50 and 5 give 45000.
            Dim TubesidePresDrop As Single = (AllowTubesidePresDrop - NozzlePresDrop) * 1000

            Dim FluidViscosityInletConv As Single = FluidViscosityInlet / 1000 ' Dynamic Viscosities (from mP to P)
            Dim FluidViscosityOutletConv As Single = FluidViscosityOutlet / 1000
            Dim FluidViscoWallInletConv As Single = FluidViscoWallInlet / 1000 ' Viscosity near tube - inletside 
            Dim FluidViscoWallOutletConv As Single = FluidViscoWallOutlet / 1000 ' Viscosity near tube - outletside
            Dim SpecificHeatInletConv As Single = SpecificHeatInlet * 1000 'Converted to j/kg/oC
            Dim SpecificHeatOutletConv As Single = SpecificHeatOutlet * 1000

            ' The full-input Calculate overload receives the part number from the text box padded
            ' by PadToFiftyChars, the rating-mode check box, the authorisation level and the
            ' graph-values setting.
            CalculationEngine.Calculate(TotalTubesBundle, NumTubePassesBundle, TubeLength, TubeBore, TubesidePresDrop, TotalFlowRate, FluidViscosityInletConv, FluidViscosityOutletConv, FluidViscoWallInletConv, FluidViscoWallOutletConv, DensityInlet, DensityOutlet, FoulingResistTube, SpecificHeatInletConv, SpecificHeatOutletConv, ConductivityInlet, ConductivityOutlet, NozzlePresDrop, RatingModeChk.Checked, Utilities.PadToFiftyChars(hitranpartnumTxt.Text), InletTempTubeside, OutletTempTubeside, InletWallTemp, OutletTempWall, My.Forms.mainform.My_DLLAuthorisationLevel, My.Settings.DataValuesInGraphDisplay, BundleType)

            ' The chosen limit is saved to _accumulator so that RefreshMaxPresDropCombobox can
            ' select it again later. If the text is not numeric, the earlier saved value stays in
            ' use.
            If IsNumeric(MaxDisplayedPresCombo.Text) Then
                _accumulator = CSng(MaxDisplayedPresCombo.Text)
            End If

            ' This draws with the saved limit rather than the list text, so a non-numeric entry
            ' still uses the last valid limit.
            CalculationEngine.Calculate(Pego1, _accumulator, TubesideHTCCalcUnitsLbl.Text, PressureDropCalcUnitsLbl.Text)

        End If

    End Sub

End Class
