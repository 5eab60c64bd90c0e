''' <summary>
''' Gives fixed integer values to named keys, grouped by area: tube zone, unit, bundle, flow,
''' process, physical property, crossflow bundle, PVT property, crossflow unit, HxNet, HxUnit, shell
''' performance, shell end, material stream and nozzle performance, plus the small DataSetKind
''' selector. Every member has an explicit value, so inserting or reordering members never renumbers
''' the others, and a new member needs a number chosen by hand. Each key enum owns its own numeric
''' blocks, and no two blocks overlap, so a raw integer matches a member of at most one key enum
''' here. No enum declares an underlying type, so each is Integer, which holds the largest value
''' here, 11701.
''' </summary>
Public Enum TubeZoneKey
    ''' <summary>
    ''' Members run without a gap from 3400 to 3449, so subtracting 3400 gives a zero-based
    ''' position: TubeZone_Duty is 3406 − 3400 = 6, and TubeZone_ShearStress is 49, the last. That
    ''' holds only while the block stays unbroken.
    ''' </summary>
    TubeZone_Desc = 3400
    TubeZone_CondensingRegime = 3401
    TubeZone_BoilingRegime = 3402
    TubeZone_TubePass = 3403
    TubeZone_FlowParameter = 3404
    TubeZone_LengthFromInlet = 3405
    TubeZone_Duty = 3406
    TubeZone_CummulativeDuty = 3407
    TubeZone_Area = 3408
    TubeZone_CummulativeArea = 3409
    TubeZone_OverallU = 3410
    TubeZone_HeatTransferCoef = 3411
    TubeZone_MTD = 3412
    TubeZone_HeatFlux = 3413
    TubeZone_CondensateCoef = 3414
    TubeZone_NucleateCoef = 3415
    TubeZone_ConvectiveCoef = 3416
    TubeZone_ThinFilmCoef = 3417
    TubeZone_NaturalConvectionCoef = 3418
    TubeZone_FilmBoilingCoef = 3419
    TubeZone_BulkTemperature = 3420
    TubeZone_WallTemperature = 3421
    TubeZone_Pressure = 3422
    TubeZone_DeltaP = 3423
    TubeZone_FrictionDeltaP = 3424
    TubeZone_MomentumDeltaP = 3425
    TubeZone_StaticHeadDeltaP = 3426
    TubeZone_VaporWeightFraction = 3427
    TubeZone_SensibleLiquidCoef = 3428
    TubeZone_SensibleVaporCoef = 3429
    TubeZone_EffectiveVaporCoef = 3430
    TubeZone_TwoPhaseReynolds = 3431
    TubeZone_LiquidReynolds = 3432
    TubeZone_VaporReynolds = 3433
    TubeZone_LiquidPrandtl = 3434
    TubeZone_VaporPrandtl = 3435
    TubeZone_XCoordinate = 3436
    TubeZone_YCoordinate = 3437
    TubeZone_ZCoordinate = 3438
    TubeZone_Flow = 3439
    TubeZone_BoilingFlowRegime = 3440
    TubeZone_CriticalFlux = 3441
    TubeZone_CalcHeatFlux = 3442
    TubeZone_LiquidVolumeFrac = 3443
    TubeZone_FilmBreakdownMaxHeatFlux = 3444
    TubeZone_MaxVelocity = 3445
    TubeZone_EnhancedHeatTransferMult = 3446
    TubeZone_EnhancedDeltaPMult = 3447
    TubeZone_MixtureVelocity = 3448
    ''' <summary>
    ''' The next free number after this block is 3450, which no enum in this file uses. The next
    ''' used value above it is 3600, where HxNetKey starts.
    ''' </summary>
    TubeZone_ShearStress = 3449
End Enum

''' <summary>
''' Keys fill 2525 through 2552 with no gaps. The next value used above the block is 2800, where
''' ShellPerformanceKey starts, so new unit keys can take 2553 up to 2799 without meeting another
''' enum's number.
''' </summary>
Public Enum UnitKey
    Unit_FlowDirection = 2525
    Unit_NumberShellsInSeries = 2526
    Unit_NumberShellsInParallel = 2527
    Unit_TotalNumberOfShells = 2528
    Unit_Angle = 2529
    Unit_GrossArea = 2530
    Unit_EffectiveArea = 2531
    Unit_Duty = 2532
    Unit_CleanCoefficient = 2533
    Unit_DirtyCoefficient = 2534
    Unit_RequiredCoefficient = 2535
    Unit_EMTD = 2536
    Unit_MTDCorrection = 2537
    Unit_ShellsideFoulingFactor = 2538
    Unit_TubesideFoulingFactor = 2539
    Unit_LiquidHeightInColumn = 2540
    Unit_BottomsDrawOffRate = 2541
    Unit_DischargePressure = 2542
    Unit_PressureAtLiquidLevel = 2543
    Unit_TotalGrossArea = 2544
    Unit_TotalEffectiveArea = 2545
    Unit_HotProcessDutySpec = 2546
    Unit_ColdProcessDutySpec = 2547
    Unit_TEMAType = 2548
    Unit_ShellsPerStack = 2549
    Unit_OverallLength = 2550
    Unit_ServiceType = 2551
    Unit_LayoutSettingPlan = 2552
End Enum

''' <summary>
''' Contiguous from 1300 to 1356, which is 57 keys. ShellEndKey starts at 1500, so 1357 through 1499
''' are free for growth.
''' </summary>
Public Enum BundleKey
    Bundle_TubePassesPerShell = 1300
    Bundle_Tubes = 1301
    Bundle_Baffles = 1302
    Bundle_SealStripPairs = 1303
    Bundle_InletSupports = 1304
    Bundle_MidspaceSupports = 1305
    Bundle_OutletSupports = 1306
    Bundle_KettleRowsRemovedTop = 1307
    Bundle_KettleRowsRemovedBottom = 1308
    Bundle_TubesInWindows = 1309
    Bundle_ParallelPasslanes = 1310
    Bundle_PerpendicularPasslanes = 1311
    Bundle_CrossPasses = 1312
    Bundle_FloatingHeadSupportType = 1313
    Bundle_VariableBaffleSpacing = 1314
    Bundle_NumberTubesInWindow = 1315
    Bundle_BaffleClearanceType = 1316
    Bundle_TubeRemoval = 1317
    Bundle_NumberUBendSupports = 1318
    Bundle_NumberDetuningPlates = 1319
    Bundle_Weight = 1320
    Bundle_OuterTubeLimit = 1321
    Bundle_ToShellClearance = 1322
    Bundle_BaffleToShellClearance = 1323
    Bundle_TubeToBaffleClearance = 1324
    Bundle_InletSpacing = 1325
    Bundle_OutletSpacing = 1326
    Bundle_BaffleSpacing = 1327
    Bundle_PercentBaffleOverlap = 1328
    Bundle_OverlapRows = 1329
    Bundle_DoubleSegOverlap = 1330
    Bundle_EffectiveAreaInUbends = 1331
    Bundle_DistanceTangentLastBaffle = 1332
    Bundle_OverlapHeight = 1333
    Bundle_TubeStraightLength = 1334
    Bundle_TubeForm = 1335
    Bundle_NumberRowsCrossflow = 1336
    Bundle_NumberWindowRowCrossflow = 1337
    Bundle_IntegralAverageArea = 1338
    Bundle_TubeTotalLength = 1339
    Bundle_SealStripWidth = 1340
    Bundle_FloatingHeadSupportDistance = 1341
    Bundle_WeirPlatePresent = 1342
    Bundle_DemistingPadPresent = 1343
    Bundle_InletSpacingMech = 1344
    Bundle_BaffleSpacingMech = 1345
    Bundle_OutletSpacingMech = 1346
    Bundle_BafflesMech = 1347
    Bundle_WeightMech = 1348
    Bundle_WeightTubes = 1349
    Bundle_WeightBaffles = 1350
    Bundle_WeightTieRods = 1351
    Bundle_SealStripClearance = 1352
    Bundle_HelicalBaffleSets = 1353
    Bundle_UseSpecifiedPasslanes = 1354
    Bundle_HorzCenterLine = 1355
    Bundle_VertCenterLine = 1356
End Enum

''' <summary>
''' Only 2075 to 2081. MaterialStreamKey begins at 2150, which leaves 2082 through 2149 unused.
''' </summary>
Public Enum FlowKey
    Flow_MassFlowRate = 2075
    Flow_MoleFlowRate = 2076
    Flow_StandardLiquidVolumeFlow = 2077
    Flow_StandardVaporVolumeFlow = 2078
    Flow_WaterMassFlowRate = 2079
    Flow_InertsMassFlowRate = 2080
    Flow_InertsMoleFlowRate = 2081
End Enum

''' <summary>
''' Runs 2400 to 2407. PvtPropertyKey begins at 2425, so this block can grow by at most 17 values,
''' 2408 through 2424, before it collides.
''' </summary>
Public Enum ProcessKey
    Process_PhaseCondition = 2400
    Process_InletTemperature = 2401
    Process_OutletTemperature = 2402
    Process_InletY = 2403
    Process_OutletY = 2404
    Process_FlowRate = 2405
    Process_UseOutletPressure = 2406
    Process_OutletPressure = 2407
End Enum

''' <summary>
''' Contiguous from 3000 to 3013. Nothing in this file uses the range between 3014 and 3399, where
''' TubeZoneKey begins.
''' </summary>
Public Enum PhysicalPropertyKey
    Prop_SpecEnthalpyMole = 3000
    Prop_SpecEnthalpyMass = 3001
    Prop_SpecEntropyMole = 3002
    Prop_SpecEntropyMass = 3003
    Prop_CpMole = 3004
    Prop_CpMass = 3005
    Prop_CvMole = 3006
    Prop_CvMass = 3007
    Prop_HeatCapacityRatio = 3008
    Prop_LatentHeat = 3009
    Prop_LHV = 3010
    Prop_HHV = 3011
    Prop_EnthalpyToLHV = 3012
    Prop_HeatOfFormation = 3013
End Enum

''' <summary>
''' Two separate blocks: 5300 to 5324, then 8900 to 8924. Code that treats the members as one run
''' has to allow for the jump. Converting an Integer with CType does not check membership, so a
''' value such as 5325 becomes an unnamed CrossflowBundleKey instead of raising an error;
''' [Enum].IsDefined is how to test for it.
''' </summary>
Public Enum CrossflowBundleKey
    CFBundle_SteamCoilPresent = 5300
    CFBundle_BundleNumber = 5301
    CFBundle_NumberOfTubes = 5302
    CFBundle_NumberOfPasses = 5303
    CFBundle_NumberOfRows = 5304
    CFBundle_NumberOfTubeRowsPerPass = 5305
    CFBundle_NumberOfInletNozzles = 5306
    CFBundle_NumberOfOutletNozzles = 5307
    CFBundle_Weight = 5308
    CFBundle_TubeLayout = 5309
    CFBundle_BypassSealHalfTubes = 5310
    CFBundle_Clearance = 5311
    CFBundle_Width = 5312
    CFBundle_DefaultType = 5313
    CFBundle_NumberIntermedTubeSupports = 5314
    CFBundle_WidthIntermedTubeSupports = 5315
    CFBundle_NumberTubesInEachOddRow = 5316
    CFBundle_NumberTubesInEachEvenRow = 5317
    CFBundle_TubeStraightLength = 5318
    CFBundle_TubeForm = 5319
    CFBundle_ExtendedArea = 5320
    CFBundle_BareArea = 5321
    CFBundle_LayoutAngle = 5322
    CFBundle_UBendsEffective = 5323
    CFBundle_NumberOfFanShaftLanes = 5324
    ''' <summary>
    ''' The second block starts here. Adding 25 to CFBundle_SteamCoilPresent (5300) gives 5325,
    ''' which is no member, not this key, which is 8900. Within this block the offset from 8900
    ''' works again: CFBundle_SealStripClearance is 8924 − 8900 = 24.
    ''' </summary>
    CFBundle_FanShaftLaneWidth = 8900
    CFBundle_NumberParallelPasses = 8901
    CFBundle_FlueGasMethod = 8902
    CFBundle_ProcessInletLoc = 8903
    CFBundle_SettingLoss = 8904
    CFBundle_ReverseStaggeredRows = 8905
    CFBundle_Height = 8906
    CFBundle_H2OWeight = 8907
    CFBundle_SteamCoilWeight = 8908
    CFBundle_SideSealWidth = 8909
    CFBundle_ApexAngle = 8910
    CFBundle_KInletTurningLoss = 8911
    CFBundle_KOutletJetLoss = 8912
    CFBundle_InletManifoldDiameter = 8913
    CFBundle_OutletManifoldDiameter = 8914
    CFBundle_RefluxManifoldDiameter = 8915
    CFBundle_InletManifoldLength = 8916
    CFBundle_OutletManifoldLength = 8917
    CFBundle_RefluxManifoldLength = 8918
    CFBundle_NumberOfOutletLiqNozzles = 8919
    CFBundle_WindWallPresent = 8920
    CFBundle_UseStreamAnalysis = 8921
    CFBundle_SealStripPairs = 8922
    CFBundle_SealStripWidth = 8923
    CFBundle_SealStripClearance = 8924
End Enum

''' <summary>
''' Contiguous from 2425 to 2441, sitting just above ProcessKey (2400–2407). Above it, 2442 through
''' 2524 are unused, until UnitKey starts at 2525.
''' </summary>
Public Enum PvtPropertyKey
    PVT_SpecificVolumeMole = 2425
    PVT_SpecificVolumeMass = 2426
    PVT_DensityMole = 2427
    PVT_DensityMass = 2428
    PVT_Compressibility = 2429
    PVT_BubblePointTemperature = 2430
    PVT_BubblePointPressure = 2431
    PVT_DewPointTemperature = 2432
    PVT_DewPointPressure = 2433
    PVT_Quality = 2434
    PVT_MolecularWeight = 2435
    PVT_WaterPartialPressure = 2436
    PVT_WaterSatTemperature = 2437
    PVT_StdSPGR = 2438
    PVT_StdDensity = 2439
    PVT_APIGravity = 2440
    PVT_WatsonKFactor = 2441
End Enum

''' <summary>
''' The first block runs 5025 to 5049. The last two members jump to 11700 and 11701, so a range
''' check on 5025–5049 alone would reject the duty spec keys.
''' </summary>
Public Enum CrossflowUnitKey
    CFUnit_UnitType = 5025
    CFUnit_Configuration = 5026
    CFUnit_PlenumLocation = 5027
    CFUnit_TubesideFlowType = 5028
    CFUnit_NumberOfBays = 5029
    CFUnit_NumberOfBaysInSeries = 5030
    CFUnit_NumberOfBaysInParallel = 5031
    CFUnit_NumberOfBundlesPerBay = 5032
    CFUnit_NumberOfFansPerBay = 5033
    CFUnit_TubesideFlowDirection = 5034
    CFUnit_CrossflowDirection = 5035
    CFUnit_HeatDuty = 5036
    CFUnit_TotalArea = 5037
    CFUnit_EffectiveArea = 5038
    CFUnit_PlainTubeArea = 5039
    CFUnit_CleanCoefficient = 5040
    CFUnit_DirtyCoefficient = 5041
    CFUnit_RequiredCoefficient = 5042
    CFUnit_BareServiceCoefficient = 5043
    CFUnit_EffectiveTempDiff = 5044
    CFUnit_TubesideFoulingFactor = 5045
    CFUnit_OutsideFoulingFactor = 5046
    CFUnit_Angle = 5047
    CFUnit_ExtendedArea = 5048
    CFUnit_SettingLoss = 5049
    ''' <summary>
    ''' Same kind of jump as in ShellEndKey, which uses 11600 to 11602. That leaves 11603 through
    ''' 11699 between the two high blocks.
    ''' </summary>
    CFUnit_HotProcessDutySpec = 11700
    CFUnit_ColdProcessDutySpec = 11701
End Enum

''' <summary>
''' Contiguous from 3600 to 3626, which is 27 keys. HxUnitKey starts at 3725, so 3627 through 3724
''' are free.
''' </summary>
Public Enum HxNetKey
    HxNet_Program = 3600
    HxNet_ProblemName = 3601
    HxNet_CaseName = 3602
    HxNet_LicensedCompany = 3603
    HxNet_LicensedUser = 3604
    HxNet_DataUnits = 3605
    HxNet_RunCancelled = 3606
    HxNet_ProgramVersion = 3607
    HxNet_NetworkName = 3608
    HxNet_NetworkID = 3609
    HxNet_RunType = 3610
    HxNet_RunStatus = 3611
    HxNet_RunResult = 3612
    HxNet_RunMessage = 3613
    HxNet_RunDataCheck = 3614
    HxNet_RangeCheck = 3615
    HxNet_ModifiedCheck = 3616
    HxNet_ModifiedState = 3617
    HxNet_FileHeader = 3618
    HxNet_FileVersion = 3619
    HxNet_RunDateTime = 3620
    HxNet_UomGroupSet = 3621
    HxNet_SendRunLogMessages = 3622
    HxNet_ShowDebugMessages = 3623
    HxNet_FileName = 3624
    HxNet_NetworkCount = 3625
    HxNet_UnloadDllFlag = 3626
End Enum


''' <summary>
''' Contiguous from 3725 to 3775, which is 51 keys. Several HxUnit names repeat HxNet names, such as
''' CaseName, but their values differ (3730 versus 3602), so one integer never stands for both.
''' </summary>
Public Enum HxUnitKey
    HxUnit_Program = 3725
    HxUnit_InFile = 3726
    HxUnit_DBFile = 3727
    HxUnit_OutFile = 3728
    HxUnit_ExchangerName = 3729
    HxUnit_CaseName = 3730
    HxUnit_ProblemName = 3731
    HxUnit_LicensedCompany = 3732
    HxUnit_LicensedUser = 3733
    HxUnit_UnitID = 3734
    HxUnit_UnitType = 3735
    HxUnit_ProgramVersion = 3736
    HxUnit_UnitGroupID = 3737
    HxUnit_RunUnit = 3738
    HxUnit_Status = 3739
    HxUnit_CopySummaryUnit = 3740
    HxUnit_RunResult = 3741
    HxUnit_RunStatus = 3742
    HxUnit_RunProgram = 3743
    HxUnit_RunMessage = 3744
    HxUnit_RunConstraintLevel = 3745
    HxUnit_InputState = 3746
    HxUnit_TrainFlowDirection = 3747
    HxUnit_RunCalcFlag = 3748
    HxUnit_SessionLog = 3749
    HxUnit_SessionInput = 3750
    HxUnit_MaxSessions = 3751
    HxUnit_Hidden = 3752
    HxUnit_RunTrials = 3753
    HxUnit_RunModeDescription = 3754
    HxUnit_ServicePack = 3755
    HxUnit_NetConfiguration = 3756
    HxUnit_BuildStateKey = 3757
    HxUnit_ExtPressureTol = 3758
    HxUnit_ExtTransferData = 3759
    HxUnit_ExtUseCompositions = 3760
    HxUnit_JobNumber = 3761
    HxUnit_ItemNumber = 3762
    HxUnit_ReferenceNumber = 3763
    HxUnit_ProposalNumber = 3764
    HxUnit_Revision = 3765
    HxUnit_Service = 3766
    HxUnit_Customer = 3767
    HxUnit_Plant = 3768
    HxUnit_Remarks = 3769
    HxUnit_UserDataTable = 3770
    HxUnit_UserDataItem = 3771
    HxUnit_NoPhaseChangeEnabled = 3772
    HxUnit_SerialNumber = 3773
    HxUnit_ExtraVersion = 3774
    HxUnit_HasCopySummaryUnits = 3775
End Enum

''' <summary>
''' The only enum that starts at 0. A DataSetKind field or variable that is never assigned holds 0,
''' so it reads as InputData rather than as no value. Its 0 to 2 range overlaps none of the key
''' blocks.
''' </summary>
Public Enum DataSetKind
    InputData = 0
    OutputData = 1
    PGenData = 2
End Enum

''' <summary>
''' The longest unbroken block in the file, 2800 through 2877, which is 78 keys. The empty line
''' before End Enum has no effect on values. The next free value is 2878, and nothing else in this
''' file is used below 3000.
''' </summary>
Public Enum ShellPerformanceKey
    SPerf_WallTemperature = 2800
    SPerf_AverageSkinTemperature = 2801
    SPerf_DeltaP = 2802
    SPerf_CleanDeltaP = 2803
    SPerf_DeltaPInBaffleWindow = 2804
    SPerf_DeltaPInEnds = 2805
    SPerf_DeltaPInCrossflow = 2806
    SPerf_DeltaPInMom = 2807
    SPerf_BulkFilmCoefficient = 2808
    SPerf_WallFilmCoefficient = 2809
    SPerf_ThermalResistance = 2810
    SPerf_FoulingResistance = 2811
    SPerf_FoulingThickness = 2812
    SPerf_FoulingConductivity = 2813
    SPerf_BetaCorrection = 2814
    SPerf_GammaCorrection = 2815
    SPerf_EndCorrection = 2816
    SPerf_FinCorrection = 2817
    SPerf_LongBaffleCorrection = 2818
    SPerf_LongBaffleBulkFilmCoef = 2819
    SPerf_HeatTransferCorrection = 2820
    SPerf_CrossFlowVelocity = 2821
    SPerf_WindowFlowVelocity = 2822
    SPerf_MidpointVelocity = 2823
    SPerf_BundleEntranceArea = 2824
    SPerf_BundleEntranceRhov2 = 2825
    SPerf_BundleExitArea = 2826
    SPerf_BundleExitRhov2 = 2827
    SPerf_BundleEntranceFIRatio = 2828
    SPerf_BundleExitFIRatio = 2829
    SPerf_BundleEntranceVSRatio = 2830
    SPerf_BundleExitVSRatio = 2831
    SPerf_BundleEntranceXAmp = 2832
    SPerf_BundleExitXAmp = 2833
    SPerf_BundleEntranceXVel = 2834
    SPerf_BundleExitXVel = 2835
    SPerf_OutletTemperature = 2836
    SPerf_EffectiveFlowFraction = 2837
    SPerf_AStreamFraction = 2838
    SPerf_BStreamFraction = 2839
    SPerf_CStreamFraction = 2840
    SPerf_EStreamFraction = 2841
    SPerf_FStreamFraction = 2842
    SPerf_OverallWallCorrection = 2843
    SPerf_FBundleEntranceFIRatio = 2844
    SPerf_FBundleExitFIRatio = 2845
    SPerf_FBundleEntranceVSRatio = 2846
    SPerf_FBundleExitVSRatio = 2847
    SPerf_FBundleEntranceXAmp = 2848
    SPerf_FBundleExitXAmp = 2849
    SPerf_FBundleEntranceXVel = 2850
    SPerf_FBundleExitXVel = 2851
    SPerf_MaxCrossFlowVelocity = 2852
    SPerf_MaxWindowFlowVelocity = 2853
    SPerf_MaxCrossFlowMomentum = 2854
    SPerf_MaxWindowFlowMomentum = 2855
    SPerf_MeanMetalTemperature = 2856
    SPerf_ThermLeakCorrection = 2857
    SPerf_StandardMaxCrossflowVelocity = 2858
    SPerf_MidpointJfactor = 2859
    SPerf_MidpointFfactor = 2860
    SPerf_HTWallCorrection = 2861
    SPerf_HTRowCorrection = 2862
    SPerf_DeltaPWallCorrection = 2863
    SPerf_DeltaPRowCorrection = 2864
    SPerf_KettleCircRatio = 2865
    SPerf_BundleEntranceTBAmp = 2866
    SPerf_FBundleEntranceTBAmp = 2867
    SPerf_BundleExitTBAmp = 2868
    SPerf_FBundleExitTBAmp = 2869
    SPerf_MaximumVelocity = 2870
    SPerf_AveragePressure = 2871
    SPerf_VibInletSupport = 2872
    SPerf_VibOutletSupport = 2873
    SPerf_VibInletSupportDistance = 2874
    SPerf_VibOutletSupportDistance = 2875
    SPerf_HelicalY = 2876
    SPerf_HelicalZ = 2877

End Enum


''' <summary>
''' Members 1500 to 1524 are contiguous. The last three jump to 11600 through 11602, so the enum has
''' two blocks, and an offset from 1500 is valid only up to End_WeightCover.
''' </summary>
Public Enum ShellEndKey
    End_BodyFlangeType = 1500
    End_Location = 1501
    End_HeadType = 1502
    End_HeadCoverType = 1503
    End_HeadCoverWelded = 1504
    End_HeadCoverThickness = 1505
    End_HeadCoverInsideDiameter = 1506
    End_HeadCoverOutsideDiameter = 1507
    End_HeadCylinderInsideDiameter = 1508
    End_HeadCylinderOutsideDiameter = 1509
    End_HeadCylinderThickness = 1510
    End_ClosureType = 1511
    End_RadiographyType = 1512
    End_JointEfficiency = 1513
    End_CorrosionAllowance = 1514
    End_InsulationThickness = 1515
    End_AllowableStressPipe = 1516
    End_AllowableStressPlate = 1517
    End_HeadCylinderThicknessMin = 1518
    End_PipeSchedule = 1519
    End_HeadThicknessMin = 1520
    End_HeadThickness = 1521
    End_HeadOutsideDiameter = 1522
    End_WeightFloatAssembly = 1523
    End_WeightCover = 1524
    ''' <summary>
    ''' Starts the high block. 1525 stays unused, so a loop from 1500 that stops at the first
    ''' undefined value would miss End_WeightCylinder, End_Weight and End_TotalLength.
    ''' </summary>
    End_WeightCylinder = 11600
    End_Weight = 11601
    End_TotalLength = 11602
End Enum

''' <summary>
''' Contiguous from 2150 to 2156. NozzlePerformanceKey starts at 2250, leaving 2157 through 2249
''' free.
''' </summary>
Public Enum MaterialStreamKey
    MatStrm_Name = 2150
    MatStrm_ID = 2151
    MatStrm_ToUnitID = 2152
    MatStrm_FromUnitID = 2153
    MatStrm_Status = 2154
    MatStrm_Hidden = 2155
    MatStrm_Alias = 2156
End Enum

''' <summary>
''' Contiguous from 2250 to 2258. ProcessKey starts at 2400, so 2259 through 2399 are unused by any
''' enum here.
''' </summary>
Public Enum NozzlePerformanceKey
    NozzPerf_Tag = 2250
    NozzPerf_DeltaP = 2251
    NozzPerf_Velocity = 2252
    NozzPerf_Rhov2 = 2253
    NozzPerf_ShellArea = 2254
    NozzPerf_ShellRhov2 = 2255
    NozzPerf_ShellVel = 2256
    NozzPerf_FShellRhov2 = 2257
    NozzPerf_FShellVel = 2258
End Enum
