' Imports one exchanger case into a calcform by reading values from _readerCase through late-bound
' CallByName property gets, each taking the output data set, a key and an optional qualifier. The
' method first rejects a case whose inlet and outlet indicators disagree. It then sets the form's
' unit system before InitializeDefaultUnits and decides whether the case is a condenser (unit type
' 1, stored as 11) or any other unit (stored as 0). Shared readings come first, then geometry from
' the branch matching that type, and then per-unit flow and wall thickness are derived and copied
' onto the form. Any exception is reported and stops the import; a final notice follows both
' success and a caught error.
Partial Public Class mainform
    Inherits Form

    Public Sub read_htri_import_file(ByVal CurrentCalcForm As calcform)
        ' function to read the imported exchanger data into calcform
        Try
            Dim i, outputDataSet As Integer
            Dim datatype, outtype As Double
            Dim caseName, Company As String
            Dim unit_type, num_shells_series, num_parallel_shells As Integer

            Dim shellside_fouling, tubeside_fouling As Double
            Dim shellside_TP_flow_rate, tubeside_TP_flow_rate, total_flow_rate As Double
            Dim insideX As Double
            Dim outsideX As Double
            Dim Process_ShellInletNozzleDesignPressureDropEntrance, Process_ShellInletNozzleDesignPressureDropExit As Double
            Dim Cfundef_BundleType As Boolean
            Dim density_tinlet, density_toutlet As Double
            Dim viscosity_tinlet, viscosity_toutlet As Double

            Dim zone_value, cp_t_in, cp_t_out As Double
            Dim conductivity_tinlet, conductivity_toutlet As Double

            Dim Shellside_heat_transfer_Allowable_PressureDrop As Double
            Dim NozzlePresDropShell As Double
            Dim Shell_temp_inlet, Shell_temp_outlet As Double
            Dim Tube_temp_inlet, Tube_temp_outlet As Double
            Dim Shell_film_coeff As Double
            Dim FluidName As String
            Dim tubesideheat_film_coeff_cleanoutlet As Double
            Dim Bundle_NumberOfPasses, number_rows, totaltubesinevenrow, totaltubesinoddrow, totaltubes As Integer
            Dim bundlesinbay, bundlebayparallel As Integer
            Dim prim_ex_tube_length, area_ratio_fin_over_bare, area_bare, areafin As Double
            Dim WallThickness As Double

            ' This one argument is passed to every read below, so all imported values come from
            ' the same data set, the output data.
            outputDataSet = DataSetKind.OutputData
            ' This read passes DataSetKind.OutputData directly, which is the same value held in
            ' outputDataSet.
            outtype = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, DataSetKind.OutputData, ProcessKey.Process_OutletY, StringTable.qa(-1645743998)))
            datatype = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, ProcessKey.Process_InletY, StringTable.qa(-1645743998)))
            ' The case continues only when the two indicators sum to 0 or 2 or more. For example,
            ' inlet 1 and outlet 0 give 1, which shows the warning and leaves before anything is
            ' written to the form, while 1 and 1 give 2 and pass.
            If datatype + outtype > 0 And datatype + outtype < 2 Then
                MessageBox.Show(StringTable.qa(-1645743939), StringTable.qa(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' The unit code is compared with numbers parsed from table strings; CInt on a
            ' non-numeric string would throw into the Catch.
            Dim units_type As Integer = CInt(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, HxNetKey.HxNet_DataUnits, String.Empty))
            ' If no code matches, UnitsPerCalc keeps whatever value the form already had when
            ' defaults are initialized.
            If units_type = CInt(StringTable.qa(-1645744455)) Then
                CurrentCalcForm.UnitsPerCalc = StringTable.qa(-1645763389)
            ElseIf units_type = CInt(StringTable.qa(-1645743340)) Then
                CurrentCalcForm.UnitsPerCalc = StringTable.qa(-1645751849)
            ElseIf units_type = CInt(StringTable.qa(-1645746084)) Then
                CurrentCalcForm.UnitsPerCalc = StringTable.qa(-1645751842)
            End If
            ' Runs after UnitsPerCalc is chosen, so the defaults follow the imported unit system.
            CurrentCalcForm.InitializeDefaultUnits()
            'get unit type separately
            unit_type = CInt(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, HxUnitKey.HxUnit_UnitType, 0))
            If unit_type = 1 Then ' first item in drop down list on htri import unit is condenser
                unit_type = 11
            Else
                ' Every non-condenser type collapses to 0, so the Select Case further down sees
                ' only 0 or 11.
                unit_type = 0
                ' Only the non-condenser path reads the series count; for a condenser
                ' num_shells_series stays 0 and that 0 is what the form receives.
                num_shells_series = CInt(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, UnitKey.Unit_NumberShellsInSeries, 0))
                ' A series count above 1 stops the import before any case data reaches the form,
                ' though units have already been set.
                If num_shells_series > 1 Then
                    MessageBox.Show(StringTable.qa(-1645743834), StringTable.qa(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                num_parallel_shells = CInt(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, UnitKey.Unit_NumberShellsInParallel, 0))
            End If


            ' Text fields are read through a different accessor name from the numeric ones and
            ' converted with CStr.
            caseName = CStr(CallByName(_readerCase, StringTable.qa(-1645743666), CallType.Get, outputDataSet, HxUnitKey.HxUnit_CaseName, 0))
            Company = CStr(CallByName(_readerCase, StringTable.qa(-1645743666), CallType.Get, outputDataSet, HxUnitKey.HxUnit_JobNumber, 0))
            Dim Item_Number As String = CStr(CallByName(_readerCase, StringTable.qa(-1645743666), CallType.Get, outputDataSet, HxUnitKey.HxUnit_ItemNumber, 0))
            Dim htri_remarks As String = CStr(CallByName(_readerCase, StringTable.qa(-1645743666), CallType.Get, outputDataSet, HxUnitKey.HxUnit_ProblemName, 0))
            ' Head type 17 is the single value that sets the bundle flag; it later selects one of
            ' two BundleType strings.
            Dim Cfundef_EndHeadType As Integer = CInt(CallByName(_readerCase, StringTable.qa(-1645743632), CallType.Get, outputDataSet, ShellEndKey.End_HeadType, StringTable.qa(-1645743647)))
            If Cfundef_EndHeadType = 17 Then
                Cfundef_BundleType = True
            Else
                Cfundef_BundleType = False
            End If

            ' Inside and outside diameters are read here for the wall thickness worked out after
            ' the branches; only the outside diameter reaches the form directly.
            insideX = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeTypeParameter.TType_InsideDiameter, 0))
            outsideX = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeTypeParameter.TType_OutsideDiameter, 0))
            ' Both mass flow readings share one key and differ only by qualifier; only the first
            ' feeds the per-unit flow below.
            shellside_TP_flow_rate = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, FlowKey.Flow_MassFlowRate, StringTable.qa(-1645742562)))
            tubeside_TP_flow_rate = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, FlowKey.Flow_MassFlowRate, StringTable.qa(-1645742587)))
            ' Each property is read twice with the same key, and the qualifier picks inlet or
            ' outlet; the pairs go to the form's Inlet and Outlet properties.
            viscosity_tinlet = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TransportProperty.Trans_Viscosity, StringTable.qa(-1645742562)))
            viscosity_toutlet = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TransportProperty.Trans_Viscosity, StringTable.qa(-1645742547)))
            density_tinlet = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, PvtPropertyKey.PVT_DensityMass, StringTable.qa(-1645742562)))
            density_toutlet = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, PvtPropertyKey.PVT_DensityMass, StringTable.qa(-1645742547)))
            conductivity_tinlet = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TransportProperty.Trans_Conductivity, StringTable.qa(-1645742562)))
            conductivity_toutlet = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TransportProperty.Trans_Conductivity, StringTable.qa(-1645742547)))
            cp_t_in = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, PhysicalPropertyKey.Prop_CpMass, StringTable.qa(-1645742562)))
            cp_t_out = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, PhysicalPropertyKey.Prop_CpMass, StringTable.qa(-1645742547)))
            zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_LiquidReynolds, StringTable.qa(-1645742507)))
            zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_LiquidReynolds, StringTable.qa(-1645742525)))
            zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_LiquidPrandtl, StringTable.qa(-1645742507)))
            zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_LiquidPrandtl, StringTable.qa(-1645742525)))


            If datatype = 1 Then
                zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_VaporReynolds, StringTable.qa(-1645742507)))
                zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_VaporReynolds, StringTable.qa(-1645742525)))
                zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_VaporPrandtl, StringTable.qa(-1645742507)))
                zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_VaporPrandtl, StringTable.qa(-1645742525)))
            End If
            ' This allowable pressure drop, read under the tube design key, is what the form
            ' receives as AllowTubesidePresDrop.
            Shellside_heat_transfer_Allowable_PressureDrop = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeDesignParameter.TDesign_AllowableDeltaP, 0))
            Process_ShellInletNozzleDesignPressureDropEntrance = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, NozzlePerformanceKey.NozzPerf_DeltaP, StringTable.qa(-1645742479)))
            Process_ShellInletNozzleDesignPressureDropExit = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, NozzlePerformanceKey.NozzPerf_DeltaP, StringTable.qa(-1645742489)))
            ' The nozzle drop handed to the form is inlet plus outlet, for example 0.3 + 0.5 =
            ' 0.8. A non-condenser reads its own two drops in the branch below, and their sum
            ' replaces this one.
            NozzlePresDropShell = Process_ShellInletNozzleDesignPressureDropEntrance + Process_ShellInletNozzleDesignPressureDropExit

            ' Shell and tube temperatures share keys and differ only by qualifier.
            Shell_temp_inlet = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, ProcessKey.Process_InletTemperature, StringTable.qa(-1645742450)))
            Shell_temp_outlet = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, ProcessKey.Process_OutletTemperature, StringTable.qa(-1645742450)))
            Tube_temp_inlet = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, ProcessKey.Process_InletTemperature, StringTable.qa(-1645743998)))
            Tube_temp_outlet = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, ProcessKey.Process_OutletTemperature, StringTable.qa(-1645743998)))

            ' Film coefficients and fouling resistances are read without a qualifier, passing 0 as
            ' the last argument.
            Shell_film_coeff = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, ShellPerformanceKey.SPerf_BulkFilmCoefficient, 0))
            tubesideheat_film_coeff_cleanoutlet = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubePerformanceResult.TPerf_BulkFilmCoefficient, 0))
            shellside_fouling = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, ShellPerformanceKey.SPerf_FoulingResistance, 0))
            tubeside_fouling = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubePerformanceResult.TPerf_FoulingResistance, 0))

            ' Condenser geometry comes from crossflow bundle and unit keys; every other unit reads
            ' bundle and shell keys instead.
            If unit_type = 11 Then
                FluidName = CStr(CallByName(_readerCase, StringTable.qa(-1645743666), CallType.Get, outputDataSet, MaterialStreamKey.MatStrm_Name, 0))
                Bundle_NumberOfPasses = CInt(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, CrossflowBundleKey.CFBundle_NumberOfPasses, String.Empty))
                number_rows = CInt(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, CrossflowBundleKey.CFBundle_NumberOfRows, StringTable.qa(-1645742406)))
                totaltubesinevenrow = CInt(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, CrossflowBundleKey.CFBundle_NumberTubesInEachEvenRow, StringTable.qa(-1645742406)))
                totaltubesinoddrow = CInt(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, CrossflowBundleKey.CFBundle_NumberTubesInEachOddRow, StringTable.qa(-1645742406)))
                ' In this branch the tube count is built by Utilities.SumAlternating from the row
                ' count and the even-row and odd-row counts, rather than read as a single value as
                ' in the other branch.
                totaltubes = CInt(Utilities.SumAlternating(number_rows, totaltubesinevenrow, totaltubesinoddrow))

                prim_ex_tube_length = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, CrossflowBundleKey.CFBundle_TubeStraightLength, StringTable.qa(-1645742406)))
                ' Bundles per bay and bays in parallel are read only here; for non-condensers both
                ' stay 0 and are passed to the form as 0.
                bundlesinbay = CInt(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, CrossflowUnitKey.CFUnit_NumberOfBundlesPerBay, 0))
                bundlebayparallel = CInt(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, CrossflowUnitKey.CFUnit_NumberOfBaysInParallel, 0))
                areafin = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, CrossflowBundleKey.CFBundle_ExtendedArea, String.Empty))
                area_bare = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, CrossflowBundleKey.CFBundle_BareArea, String.Empty))
                ' Ratio of extended to bare area, for example 180 / 12 = 15. A zero bare area
                ' makes this Double division give Infinity or NaN rather than an exception.
                area_ratio_fin_over_bare = areafin / area_bare
            Else
                ' Only the non-condenser path updates num_parallel_shells, reusing the key already
                ' read for non-condensers above.
                FluidName = CStr(CallByName(_readerCase, StringTable.qa(-1645743666), CallType.Get, outputDataSet, MaterialStreamKey.MatStrm_Name, 0))

                zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_LiquidReynolds, StringTable.qa(-1645742410) & 0))
                zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_LiquidReynolds, StringTable.qa(-1645742410) & (i - 1)))
                zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_LiquidPrandtl, StringTable.qa(-1645742410) & 0))
                zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_LiquidPrandtl, StringTable.qa(-1645742410) & (i - 1)))
                If datatype = 1 Then
                    zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_VaporReynolds, StringTable.qa(-1645742410) & 0))
                    zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_VaporReynolds, StringTable.qa(-1645742410) & (i - 1)))
                    zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_VaporPrandtl, StringTable.qa(-1645742410) & 0))
                    zone_value = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeZoneKey.TubeZone_VaporPrandtl, StringTable.qa(-1645742410) & (i - 1)))
                End If

                Process_ShellInletNozzleDesignPressureDropEntrance = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, NozzlePerformanceKey.NozzPerf_DeltaP, StringTable.qa(-1645742417)))
                Process_ShellInletNozzleDesignPressureDropExit = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, NozzlePerformanceKey.NozzPerf_DeltaP, StringTable.qa(-1645742375)))
                ' Recomputed from this branch's own inlet and outlet drops, so the non-condenser
                ' sum replaces the one formed earlier.
                NozzlePresDropShell = Process_ShellInletNozzleDesignPressureDropEntrance + Process_ShellInletNozzleDesignPressureDropExit
                Bundle_NumberOfPasses = CInt(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, BundleKey.Bundle_TubePassesPerShell, String.Empty))
                totaltubes = CInt(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, BundleKey.Bundle_Tubes, StringTable.qa(-1645742406)))
                prim_ex_tube_length = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, BundleKey.Bundle_TubeStraightLength, StringTable.qa(-1645742406)))
                num_parallel_shells = CInt(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, UnitKey.Unit_NumberShellsInParallel, 0))
                ' A non-condenser reads its area ratio directly instead of dividing two areas, and
                ' leaves areafin at 0.
                area_ratio_fin_over_bare = CDbl(CallByName(_readerCase, StringTable.qa(-1645743984), CallType.Get, outputDataSet, TubeTypeParameter.TType_OutsideInsideAreaRatio, StringTable.qa(-1645742417)))
            End If

            ' Converts the total shellside flow into the flow for one unit.
            Select Case unit_type
                Case 0 ' some type of exchanger
                    ' Flow per parallel shell, for example 120 / 3 = 40. The division is done in
                    ' Double, so a parallel count of 0 yields Infinity or NaN rather than
                    ' throwing.
                    total_flow_rate = (shellside_TP_flow_rate / num_parallel_shells)

                Case 1 To 2
                    MessageBox.Show(StringTable.qa(-1645742381), StringTable.qa(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Case 11 To 13 ' condenser

                    ' Condenser flow is split across every bundle, for example 120 / (2 bundles
                    ' per bay * 3 bays) = 20.
                    total_flow_rate = (shellside_TP_flow_rate / (bundlesinbay * bundlebayparallel))
                    Shell_film_coeff = Shell_film_coeff

            End Select

            ' Half the diameter difference, for example (25.4 - 21.2) / 2 = 2.1, in the units the
            ' diameters were read in.
            WallThickness = (outsideX - insideX) / 2

            ' Form properties are assigned in this block only after all reads succeed, so a failed
            ' read above leaves these untouched.
            With CurrentCalcForm
                .CaseDescription = caseName
                .FluidName = FluidName
                .JobRunNumber = Company
                .ItemNumber = Item_Number
                .RemarksSpec = htri_remarks
                .AppNameOutput = StringTable.qa(-1645742354)
                ' The form gets the remapped code, 0 or 11, not the raw value read from the case.
                .UnitType = unit_type

                ' The per-unit flow from the Select Case is passed on, not the total read from the
                ' case.
                .TotalFlowRate = total_flow_rate
                .AllowTubesidePresDrop = Shellside_heat_transfer_Allowable_PressureDrop
                .NozzlePresDrop = NozzlePresDropShell
                .InletTempShellside = Shell_temp_inlet
                .OutletTempShellside = Shell_temp_outlet
                .InletTempTubeside = Tube_temp_inlet
                .OutletTempTubeside = Tube_temp_outlet
                .ShellsideHTC = Shell_film_coeff
                .TubesideHTC = tubesideheat_film_coeff_cleanoutlet
                ' Converting through Decimal before Single means a NaN or infinite resistance
                ' raises OverflowException, which the Catch reports.
                .FoulingResistShell = CSng(CDec(shellside_fouling))
                .FoulingResistTube = CSng(CDec(tubeside_fouling))

                ' For a condenser, NumShellsParallel is never read and stays 0.
                .NumShellsParallel = num_parallel_shells
                .NumShellsSeries = num_shells_series
                .NumTubePassesBundle = Bundle_NumberOfPasses
                .TubeOD = outsideX
                .WallThickness = WallThickness
                .TotalTubesBundle = totaltubes
                .TubeLength = prim_ex_tube_length
                .AreaRatioFinBare = area_ratio_fin_over_bare
                .FinEfficiency = areafin
                .NoBundlesinBay = bundlesinbay
                .NoBaysinParallel = bundlebayparallel

                ' Inlet and outlet properties are passed unchanged in whatever units the reads
                ' returned.
                .DensityInlet = density_tinlet
                .SpecificHeatInlet = cp_t_in
                .FluidViscosityInlet = viscosity_tinlet
                .ConductivityInlet = conductivity_tinlet


                .DensityOutlet = density_toutlet
                .SpecificHeatOutlet = cp_t_out
                .FluidViscosityOutlet = viscosity_toutlet
                .ConductivityOutlet = conductivity_toutlet

                ' Both options are set on every successful import regardless of unit type.
                .ProcessOptWalltempProgramSet = True
                .PropOptWallViscoProgramset = True

            End With
            ' The choice comes from the head type flag set earlier, where 17 selects the first
            ' string.
            If Cfundef_BundleType = True Then


                CurrentCalcForm.BundleType = StringTable.qa(-1645764168)
            Else
                CurrentCalcForm.BundleType = StringTable.qa(-1645764215)

            End If
        Catch ex As Exception
            ' The user sees a fixed prefix plus the exception's message; execution then continues
            ' to the closing notice.
            MessageBox.Show(StringTable.qa(-1645742311) + ex.Message, StringTable.qa(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try


        ' Shown after a full import and after a caught error, but not after the early Exit Sub
        ' returns inside the Try.
        MessageBox.Show(StringTable.qa(-1645742298), StringTable.qa(-1645742211), MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

End Class
