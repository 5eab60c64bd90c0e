' Four Integer-backed enumerations give named parameters and results explicit numeric codes. Each
' enum holds one unbroken run of codes, and the runs never overlap: 3100–3102, 3325–3371,
' 3375–3396 and 3500–3535. So a bare integer falls in at most one enum. Every member's value is
' written out, so reordering or inserting members never shifts existing codes; only editing a
' literal does.
#Region "Data Specifier Enumerations"

''' <summary>
''' Codes run from 3325 to 3371 in declaration order, one apart. A member added after 3371 stays
''' clear of TubePerformanceResult only while it stays below 3375.
''' </summary>
Public Enum TubeDesignParameter As Integer
    TDesign_CoefficientMethod = 3325
    TDesign_MinTubePasses = 3326
    TDesign_MaxTubePasses = 3327
    TDesign_TubePassIncrement = 3328
    TDesign_TubeAlignment = 3329
    TDesign_FFactorMethod = 3330
    TDesign_MaxDevTubesPerPass = 3331
    TDesign_Pressure = 3332
    TDesign_Temperature = 3333
    TDesign_MinTubeLength = 3334
    TDesign_MaxTubeLength = 3335
    TDesign_TubeLengthIncrement = 3336
    TDesign_MinUbendDiameter = 3337
    TDesign_FilmCoefficient = 3338
    TDesign_LiquidCoefficient = 3339
    TDesign_VaporCoefficient = 3340
    TDesign_FilmCoefMultiplier = 3341
    TDesign_PressureDropMultiplier = 3342
    TDesign_FFactorMultiplier = 3343
    TDesign_AllowableDeltaP = 3344
    TDesign_MinVelocity = 3345
    TDesign_MaxVelocity = 3346
    TDesign_AllowableTSheetStress = 3347
    TDesign_TestPressure = 3348
    TDesign_CorrosionAllowance = 3349
    TDesign_VacuumDesignPressure = 3350
    TDesign_MinWallTemperature = 3351
    TDesign_MaxWallTemperature = 3352
    TDesign_MinTubeDiameter = 3353
    TDesign_MaxTubeDiameter = 3354
    TDesign_TubeDiameterIncrement = 3355
    TDesign_MinTubePassesPerBay = 3356
    TDesign_MaxTubePassesPerBay = 3357
    TDesign_MinTubePassesPerBundle = 3358
    TDesign_MaxTubePassesPerBundle = 3359
    TDesign_MinTubeRowDepthPerBay = 3360
    TDesign_MaxTubeRowDepthPerBay = 3361
    TDesign_MinTubeRowDepthPerBundle = 3362
    TDesign_MaxTubeRowDepthPerBundle = 3363
    TDesign_TubeRowDepthPerBundleInc = 3364
    TDesign_UBendCoefMultiplier = 3365
    TDesign_FluidVolume = 3366
    TDesign_MinMetalTemperature = 3367
    TDesign_MaxMetalTemperature = 3368
    TDesign_SurfaceRoughness = 3369
    TDesign_PWHT = 3370
    ''' <summary>
    ''' This is the last design code, 3371, which leaves 3372 to 3374 free before the performance
    ''' block begins.
    ''' </summary>
    TDesign_LaminarCoefMultiplier = 3371
End Enum

''' <summary>
''' Result codes run from 3375 to 3396, directly after the design-parameter block with a three-code
''' gap.
''' </summary>
Public Enum TubePerformanceResult As Integer
    TPerf_WallTemperature = 3375
    TPerf_AverageSkinTemperature = 3376
    TPerf_DeltaP = 3377
    TPerf_BulkFilmCoefficient = 3378
    TPerf_WallFilmCoefficient = 3379
    TPerf_ThermalResistance = 3380
    TPerf_FoulingResistance = 3381
    TPerf_FoulingConductivity = 3382
    TPerf_FoulingThickness = 3383
    TPerf_MidpointVelocity = 3384
    TPerf_OutletTemperature = 3385
    TPerf_OverallWallCorrection = 3386
    TPerf_DeltaPDirty = 3387
    TPerf_InletVelocity = 3388
    TPerf_OutletVelocity = 3389
    TPerf_BundleNumber = 3390
    TPerf_MaxMomentum = 3391
    TPerf_MidpointJfactor = 3392
    TPerf_MidpointFfactor = 3393
    TPerf_HTWallCorrection = 3394
    TPerf_DeltaPWallCorrection = 3395
    TPerf_DeltaPAframeReflux = 3396
End Enum

''' <summary>
''' This is the smallest block, 3100 to 3102, well below every other enum here.
''' </summary>
Public Enum TransportProperty As Integer
    Trans_Viscosity = 3100
    Trans_Conductivity = 3101
    Trans_SurfaceTension = 3102
End Enum

''' <summary>
''' Codes run from 3500 to 3535. As with any VB enum, converting an out-of-range Integer with CType
''' still succeeds, so a caller needing a declared member must check it with [Enum].IsDefined.
''' </summary>
Public Enum TubeTypeParameter As Integer
    TType_WallSpecification = 3500
    TType_Construction = 3501
    TType_TaperedEnds = 3502
    TType_TubeMaterial = 3503
    TType_HeatedLength = 3504
    TType_FinnedLength = 3505
    TType_EffectiveLength = 3506
    TType_FinAreaPerLength = 3507
    TType_InsideDiameter = 3508
    TType_OutsideDiameter = 3509
    TType_OutsideInsideAreaRatio = 3510
    TType_Conductivity = 3511
    TType_ElasticModulus = 3512
    TType_ThermalResistance = 3513
    TType_TubeMaterialDensity = 3514
    TType_WallThickness = 3515
    TType_ExtrudedSleeve = 3516
    TType_TotalLength = 3517
    TType_EquivalentLengthInUBend = 3518
    TType_UnfinnedLength = 3519
    TType_UnheatedLength = 3520
    TType_Number = 3521
    TType_Description = 3522
    TType_TaperAngle = 3523
    TType_TransverseTubePitch = 3524
    TType_LongTubePitch = 3525
    TType_TubePitchRatio = 3526
    TType_ConedTubes = 3527
    TType_ConeOD = 3528
    TType_ConeThickness = 3529
    TType_ExtendedToBareAreaRatio = 3530
    TType_ExtraUnheatedLength = 3531
    TType_Emissivity = 3532
    TType_UnheatedLengthBetweenRows = 3533
    TType_WallClearance = 3534
    ''' <summary>
    ''' At 3535, this is the highest code in the file; the next new type parameter would take 3536.
    ''' </summary>
    TType_EquilateralLayout = 3535
End Enum

#End Region
