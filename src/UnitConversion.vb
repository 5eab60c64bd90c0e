''' <summary>
''' Converts physical quantities between metric and imperial units, and maps between three forms of
''' a unit: the UnitKind and UnitCode enums, display names from StringTable, and three named unit
''' systems. Text enters through ParseUnitKind and ParseUnitCode, which turn unknown text into 0.
''' The public Convert and Resolve wrappers then pass enums to the private ConvertUnitValue and
''' ResolveUnitSymbol. ConvertUnitValue picks a factor table by kind, then by source code, then by
''' target code, and rounds the product; ResolveUnitSymbol picks one code per kind and system and
''' names it through UnitCodeToName. The public name arrays, ParseUnitCode and UnitCodeToName use
''' the same StringTable keys, so a name taken from an array parses back to its code.
''' </summary>
Module UnitConversion

    ''' <summary>
    ''' Quantity families, numbered 1 to 11. No member is 0, so 0 (what ParseUnitKind returns for
    ''' unknown text) selects no branch in ResolveUnitSymbol or ConvertUnitValue.
    ''' </summary>
    Public Enum UnitKind As Integer
        LongLength = 1
        ShortLength = 2
        Massflow = 3
        Temperature = 4
        Pressure = 5
        Density = 6
        Conductivity = 7
        SpecificHeat = 8
        DynamicViscosity = 9
        HeatTransferCoefficient = 10
        Fouling = 11
    End Enum
    ''' <summary>
    ''' Units numbered 1 to 35 with no number shared between families. Named aliases repeat an
    ''' existing value, and Select Case compares values, so an alias such as Meter takes exactly the
    ''' same branch as SI_m everywhere. No member is 0, which ConvertUnitValue treats as "no target
    ''' unit".
    ''' </summary>
    Public Enum UnitCode As Integer
        SI_mm = 1
        ENG_ft = 2
        ENG_in = 3
        SI_m = 4
        ''' <summary>
        ''' Each family's aliases mark its reference unit; for length that is mm for ShortLength and
        ''' m for LongLength. ParseUnitCode only ever returns the SI_ and ENG_ members, never an
        ''' alias.
        ''' </summary>
        ShortLength = SI_mm
        Millimeter = SI_mm
        LongLength = SI_m
        Meter = SI_m

        ''' <summary>
        ''' Mass-flow codes 5 to 9; Flow and KilogramPerSecond both equal SI_kgps (5).
        ''' </summary>
        SI_kgps = 5
        SI_kgph = 6
        ENG_lbps = 7
        ENG_klbph = 8
        SI_tph = 9
        Flow = SI_kgps
        KilogramPerSecond = SI_kgps

        SI_C = 10
        ENG_F = 11
        Temp = SI_C
        Temperature = SI_C
        Celsius = SI_C

        ''' <summary>
        ''' Pressure codes 12 to 17. The Pressure and KiloPascal aliases point at SI_kPa (15), which
        ''' is not the first pressure code.
        ''' </summary>
        SI_bar = 12
        SI_mbar = 13
        SI_mmHg = 14
        SI_kPa = 15
        ENG_psi = 16
        SI_kgfpcm2 = 17
        Pressure = SI_kPa
        KiloPascal = SI_kPa

        SI_kgpm3 = 18
        ENG_lbpft3 = 19
        Density = SI_kgpm3
        KilogramPerCubicMeter = SI_kgpm3

        SI_WpmK = 20
        ENG_BtuphftF = 21
        SI_kcalphmC = 22
        Conductivity = SI_WpmK
        WattPerMeterKelvin = SI_WpmK

        SI_kJpkgK = 23
        ENG_BtuplbF = 24
        SI_kcalpkgC = 25
        SpecificHeat = SI_kJpkgK
        JoulePerKilogramKelvin = SI_kJpkgK

        ''' <summary>
        ''' Viscosity codes 26 to 29. DynamicViscosity and Viscosity point at SI_mPas (27), not at
        ''' SI_cP (26).
        ''' </summary>
        SI_cP = 26
        SI_mPas = 27
        SI_Pas = 28
        SI_gpms = 29
        DynamicViscosity = SI_mPas
        Viscosity = SI_mPas

        ''' <summary>
        ''' HTC, WattPerSquareMetreKelvin and WattPerSquareMeterKelvin are three aliases of the same
        ''' value 30, so adding a case for one of them would duplicate a case for the others.
        ''' </summary>
        SI_Wpm2K = 30
        ENG_Btuphft2F = 31
        SI_kcalphm2C = 32
        HTC = SI_Wpm2K
        WattPerSquareMetreKelvin = SI_Wpm2K
        WattPerSquareMeterKelvin = SI_Wpm2K

        SI_m2KpW = 33
        SI_hm2Cpkcal = 34
        ENG_hft2FpBtu = 35
        Fouling = SI_m2KpW
        SquareMeterKelvinPerWatt = SI_m2KpW
    End Enum

    ''' <summary>
    ''' Display names for long lengths, in code order SI_mm, ENG_ft, ENG_in, SI_m; each key is the
    ''' one UnitCodeToName returns for that code, so any entry parses back through ParseUnitCode.
    ''' </summary>
    Public LongLengthUnits As String() = {StringTable.GetString(-1645768904), StringTable.GetString(-1645752208), StringTable.GetString(-1645752215), StringTable.GetString(-1645768994)}
    ''' <summary>
    ''' The first three long-length names (mm, ft, in) without the metre entry.
    ''' </summary>
    Public ShortLengthUnits As String() = {StringTable.GetString(-1645768904), StringTable.GetString(-1645752208), StringTable.GetString(-1645752215)}
    ''' <summary>
    ''' Mass-flow names in the order SI_kgps, SI_kgph, ENG_lbps, ENG_klbph, SI_tph, matching the
    ''' keys in ParseUnitCode.
    ''' </summary>
    Public MassflowUnits As String() = {StringTable.GetString(-1645767494), StringTable.GetString(-1645752222), StringTable.GetString(-1645752162), StringTable.GetString(-1645752181), StringTable.GetString(-1645752132)}
    Public TemperatureUnits As String() = {StringTable.GetString(-1645768415), StringTable.GetString(-1645752147)}
    ''' <summary>
    ''' Pressure names in the order SI_bar, SI_mbar, SI_mmHg, SI_kPa, ENG_psi, SI_kgfpcm2.
    ''' </summary>
    Public PressureUnits As String() = {StringTable.GetString(-1645752154), StringTable.GetString(-1645752112), StringTable.GetString(-1645752117), StringTable.GetString(-1645771282), StringTable.GetString(-1645752122), StringTable.GetString(-1645752080)}
    Public DensityUnits As String() = {StringTable.GetString(-1645765773), StringTable.GetString(-1645752083)}
    Public ConductivityUnits As String() = {StringTable.GetString(-1645765870), StringTable.GetString(-1645752038), StringTable.GetString(-1645752049)}
    Public SpecificHeatUnits As String() = {StringTable.GetString(-1645765968), StringTable.GetString(-1645752012), StringTable.GetString(-1645752026)}
    ''' <summary>
    ''' Viscosity names in the order SI_cP, SI_mPas, SI_Pas, SI_gpms.
    ''' </summary>
    Public DynamicViscosityUnits As String() = {StringTable.GetString(-1645751991), StringTable.GetString(-1645766062), StringTable.GetString(-1645751998), StringTable.GetString(-1645751940)}
    Public HeatTransferCoefficientUnits As String() = {StringTable.GetString(-1645770030), StringTable.GetString(-1645751956), StringTable.GetString(-1645751918)}
    ''' <summary>
    ''' Fouling names in the order SI_m2KpW, SI_hm2Cpkcal, ENG_hft2FpBtu.
    ''' </summary>
    Public FoulingUnits As String() = {StringTable.GetString(-1645768098), StringTable.GetString(-1645751880), StringTable.GetString(-1645751893)}
    ''' <summary>
    ''' The three unit-system names. Their keys are the ones each inner Select Case in
    ''' ResolveUnitSymbol compares against, in the same order, so any entry of this array is a valid
    ''' system argument.
    ''' </summary>
    Public UnitSystemNames As String() = {StringTable.GetString(-1645763389), StringTable.GetString(-1645751842), StringTable.GetString(-1645751849)}


    ''' <summary>
    ''' Picks the display name of the unit that a unit system uses for a kind, through a
    ''' kind-then-system lookup and UnitCodeToName. An unknown system string or a kind of 0 gives
    ''' String.Empty. The result is always one of the names ParseUnitCode accepts, so it can feed
    ''' the ByName conversion wrappers directly.
    ''' </summary>
    Private Function ResolveUnitSymbol(ByVal kind As UnitKind, ByVal unitSystem As String) As String
        Select Case kind
            Case UnitKind.LongLength
                ' The first system gives m, the second ft and the third mm for long lengths; the
                ' first and third systems differ here, unlike the short-length case below.
                Select Case unitSystem
                    Case StringTable.GetString(-1645763389)
                        Return UnitCodeToName(UnitCode.SI_m)
                    Case StringTable.GetString(-1645751842)
                        Return UnitCodeToName(UnitCode.ENG_ft)
                    Case StringTable.GetString(-1645751849)
                        Return UnitCodeToName(UnitCode.SI_mm)
                    ' Text that matches none of the three system names ends here, so a misspelt or
                    ' differently cased system gives an empty name rather than an error.
                    Case Else
                        Return String.Empty
                End Select
            ' For short lengths the first and third systems both give mm and the second gives
            ' inches.
            Case UnitKind.ShortLength
                Select Case unitSystem
                    Case StringTable.GetString(-1645763389)
                        Return UnitCodeToName(UnitCode.SI_mm)
                    Case StringTable.GetString(-1645751842)
                        Return UnitCodeToName(UnitCode.ENG_in)
                    Case StringTable.GetString(-1645751849)
                        Return UnitCodeToName(UnitCode.SI_mm)
                    Case Else
                        Return String.Empty
                End Select

            ' Mass flow differs in all three systems: kg/s, klb/h and t/h.
            Case UnitKind.Massflow
                Select Case unitSystem

                    Case StringTable.GetString(-1645763389)
                        Return UnitCodeToName(UnitCode.SI_kgps)
                    Case StringTable.GetString(-1645751842)
                        Return UnitCodeToName(UnitCode.ENG_klbph)
                    Case StringTable.GetString(-1645751849)
                        Return UnitCodeToName(UnitCode.SI_tph)
                    Case Else
                        Return String.Empty
                End Select

            ' Temperature offers only °C and °F; the first and third systems share °C.
            Case UnitKind.Temperature
                Select Case unitSystem

                    Case StringTable.GetString(-1645763389)
                        Return UnitCodeToName(UnitCode.SI_C)
                    Case StringTable.GetString(-1645751842)
                        Return UnitCodeToName(UnitCode.ENG_F)
                    Case StringTable.GetString(-1645751849)
                        Return UnitCodeToName(UnitCode.SI_C)

                    Case Else
                        Return String.Empty

                End Select
            ' Each system has its own pressure unit: kPa, psi and kgf/cm².
            Case UnitKind.Pressure
                Select Case unitSystem
                    Case StringTable.GetString(-1645763389)
                        Return UnitCodeToName(UnitCode.SI_kPa)
                    Case StringTable.GetString(-1645751842)
                        Return UnitCodeToName(UnitCode.ENG_psi)
                    Case StringTable.GetString(-1645751849)
                        Return UnitCodeToName(UnitCode.SI_kgfpcm2)
                    Case Else
                        Return String.Empty
                End Select

            ' Density has only two codes; the first and third systems share kg/m³.
            Case UnitKind.Density
                Select Case unitSystem

                    Case StringTable.GetString(-1645763389)
                        Return UnitCodeToName(UnitCode.SI_kgpm3)
                    Case StringTable.GetString(-1645751842)
                        Return UnitCodeToName(UnitCode.ENG_lbpft3)
                    Case StringTable.GetString(-1645751849)
                        Return UnitCodeToName(UnitCode.SI_kgpm3)
                    Case Else
                        Return String.Empty
                End Select

            Case UnitKind.Conductivity
                Select Case unitSystem
                    Case StringTable.GetString(-1645763389)
                        Return UnitCodeToName(UnitCode.SI_WpmK)
                    Case StringTable.GetString(-1645751842)
                        Return UnitCodeToName(UnitCode.ENG_BtuphftF)
                    Case StringTable.GetString(-1645751849)
                        Return UnitCodeToName(UnitCode.SI_kcalphmC)
                    Case Else
                        Return String.Empty
                End Select
            Case UnitKind.SpecificHeat
                Select Case unitSystem
                    Case StringTable.GetString(-1645763389)
                        Return UnitCodeToName(UnitCode.SI_kJpkgK)
                    Case StringTable.GetString(-1645751842)
                        Return UnitCodeToName(UnitCode.ENG_BtuplbF)
                    Case StringTable.GetString(-1645751849)
                        Return UnitCodeToName(UnitCode.SI_kcalpkgC)
                    Case Else
                        Return String.Empty
                End Select

            ' The second and third systems both give cP here, while the first gives mPa·s;
            ' ConvertUnitValue treats those two as equal with factor 1.0.
            Case UnitKind.DynamicViscosity
                Select Case unitSystem

                    Case StringTable.GetString(-1645763389)
                        Return UnitCodeToName(UnitCode.SI_mPas)
                    Case StringTable.GetString(-1645751842)
                        Return UnitCodeToName(UnitCode.SI_cP)
                    Case StringTable.GetString(-1645751849)
                        Return UnitCodeToName(UnitCode.SI_cP)
                    Case Else
                        Return String.Empty
                End Select

            Case UnitKind.HeatTransferCoefficient
                Select Case unitSystem
                    Case StringTable.GetString(-1645763389)
                        Return UnitCodeToName(UnitCode.SI_Wpm2K)
                    Case StringTable.GetString(-1645751842)
                        Return UnitCodeToName(UnitCode.ENG_Btuphft2F)
                    Case StringTable.GetString(-1645751849)
                        Return UnitCodeToName(UnitCode.SI_kcalphm2C)
                    Case Else
                        Return String.Empty
                End Select

            Case UnitKind.Fouling
                Select Case unitSystem
                    Case StringTable.GetString(-1645763389)
                        Return UnitCodeToName(UnitCode.SI_m2KpW)
                    Case StringTable.GetString(-1645751842)
                        Return UnitCodeToName(UnitCode.ENG_hft2FpBtu)
                    Case StringTable.GetString(-1645751849)
                        Return UnitCodeToName(UnitCode.SI_hm2Cpkcal)
                    Case Else
                        Return String.Empty
                End Select
            ' Reached when the kind is 0 (unknown text passed through ParseUnitKind) or any other
            ' value outside 1 to 11.
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Public entry for callers holding the kind as text. The unit system is compared as given, so
    ''' it must be exactly one of the UnitSystemNames entries.
    ''' </summary>
    Public Function ResolveUnitSymbolByName(ByVal kindName As String, ByVal unitSystem As String) As String
        ' The kind comes first here, but as a name. Assigning the UnitKind to the String parameter
        ' stores its numeric text, for example "4" for Temperature, and CType turns that back into
        ' the enum. An unknown kind becomes "0" and leads to String.Empty.
        ' The caller's string is not changed because it is passed ByVal.
        kindName = ParseUnitKind(kindName)
        Return ResolveUnitSymbol(CType(kindName, UnitKind), unitSystem)
    End Function
    ''' <summary>
    ''' Public wrapper for callers that already hold a UnitKind; it adds nothing to
    ''' ResolveUnitSymbol.
    ''' </summary>
    Public Function GetUnitSymbol(ByVal kind As UnitKind, ByVal unitSystem As String) As String
        Return ResolveUnitSymbol(kind, unitSystem)
    End Function
    ''' <summary>
    ''' Both arguments are converted to strings before the lookup.
    ''' </summary>
    Public Function ResolveUnitSymbolDynamic(ByVal kindName As Object, ByVal unitSystem As Object) As String
        ' Shows a modal message box before each lookup, so the call blocks until the user closes
        ' it and is unsuitable for loops or background work.
        MessageBox.Show(StringTable.GetString(-1645751871))
        ' Because kindName is an Object, it now holds a boxed UnitKind rather than its numeric
        ' text, and the CType below unboxes it. Unknown text still becomes 0.
        kindName = ParseUnitKind(CStr(kindName))
        unitSystem = CStr(unitSystem)
        ' Both values are handed on as plain types, so the lookup itself is identical to
        ' ResolveUnitSymbolByName.
        Return ResolveUnitSymbol(CType(kindName, UnitKind), CStr(unitSystem))
    End Function

    ''' <summary>
    ''' Turns a kind name into a UnitKind by exact comparison with eleven StringTable entries. The
    ''' strings compared are not the display arrays but separate keys, one per kind. Callers rely on
    ''' 0 as the "unknown" result.
    ''' </summary>
    Public Function ParseUnitKind(ByVal kindName As String) As UnitKind
        Try

            ' Select Case on strings follows the project's Option Compare setting, so whether case
            ' matters depends on it; leading or trailing spaces always stop a match.
            Select Case kindName
                Case StringTable.GetString(-1645769043)
                    Return UnitKind.LongLength
                Case StringTable.GetString(-1645768938)
                    Return UnitKind.ShortLength
                Case StringTable.GetString(-1645767541)
                    Return UnitKind.Massflow
                Case StringTable.GetString(-1645768394)
                    Return UnitKind.Temperature
                Case StringTable.GetString(-1645771265)
                    Return UnitKind.Pressure
                Case StringTable.GetString(-1645765819)
                    Return UnitKind.Density
                Case StringTable.GetString(-1645765916)
                    Return UnitKind.Conductivity
                Case StringTable.GetString(-1645766015)
                    Return UnitKind.SpecificHeat
                Case StringTable.GetString(-1645766106)
                    Return UnitKind.DynamicViscosity
                Case StringTable.GetString(-1645770024)
                    Return UnitKind.HeatTransferCoefficient
                Case StringTable.GetString(-1645768192)
                    Return UnitKind.Fouling

                ' Nothing converts to 0 for an enum, which is not a UnitKind member; every caller
                ' in this module passes that 0 on, and it leads to an empty name or a zero result.
                Case Else
                    Return Nothing
            End Select
        Catch ex As Exception
            ' After the message the function reaches End Function without a Return, so it yields
            ' the enum default 0, the same as unknown text.
            MessageBox.Show(StringTable.GetString(-1645751818) + ex.Message + StringTable.GetString(-1645762692), StringTable.GetString(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Turns a unit display name into its UnitCode. It is the inverse of UnitCodeToName: every key
    ''' here is returned by UnitCodeToName for the code this branch returns, and every name in the
    ''' public unit arrays appears here.
    ''' </summary>
    Public Function ParseUnitCode(ByVal unitName As String) As UnitCode
        Try
            ' Names are unique across all families, so the kind is not needed to find the code.
            ' For example, the first entry of PressureUnits gives SI_bar (12).
            Select Case unitName
                Case StringTable.GetString(-1645768904)
                    Return UnitCode.SI_mm
                Case StringTable.GetString(-1645752208)
                    Return UnitCode.ENG_ft
                Case StringTable.GetString(-1645752215)
                    Return UnitCode.ENG_in
                Case StringTable.GetString(-1645768994)
                    Return UnitCode.SI_m

                Case StringTable.GetString(-1645767494)
                    Return UnitCode.SI_kgps
                Case StringTable.GetString(-1645752222)
                    Return UnitCode.SI_kgph
                Case StringTable.GetString(-1645752162)
                    Return UnitCode.ENG_lbps
                Case StringTable.GetString(-1645752181)
                    Return UnitCode.ENG_klbph
                Case StringTable.GetString(-1645752132)
                    Return UnitCode.SI_tph

                Case StringTable.GetString(-1645768415)
                    Return UnitCode.SI_C
                Case StringTable.GetString(-1645752147)
                    Return UnitCode.ENG_F

                Case StringTable.GetString(-1645752154)
                    Return UnitCode.SI_bar
                Case StringTable.GetString(-1645752112)
                    Return UnitCode.SI_mbar
                Case StringTable.GetString(-1645752117)
                    Return UnitCode.SI_mmHg
                Case StringTable.GetString(-1645771282)
                    Return UnitCode.SI_kPa
                Case StringTable.GetString(-1645752122)
                    Return UnitCode.ENG_psi
                Case StringTable.GetString(-1645752080)
                    Return UnitCode.SI_kgfpcm2

                Case StringTable.GetString(-1645765773)
                    Return UnitCode.SI_kgpm3
                Case StringTable.GetString(-1645752083)
                    Return UnitCode.ENG_lbpft3

                Case StringTable.GetString(-1645765870)
                    Return UnitCode.SI_WpmK
                Case StringTable.GetString(-1645752038)
                    Return UnitCode.ENG_BtuphftF
                Case StringTable.GetString(-1645752049)
                    Return UnitCode.SI_kcalphmC

                Case StringTable.GetString(-1645765968)
                    Return UnitCode.SI_kJpkgK
                Case StringTable.GetString(-1645752012)
                    Return UnitCode.ENG_BtuplbF
                Case StringTable.GetString(-1645752026)
                    Return UnitCode.SI_kcalpkgC

                Case StringTable.GetString(-1645751991)
                    Return UnitCode.SI_cP
                Case StringTable.GetString(-1645766062)
                    Return UnitCode.SI_mPas
                Case StringTable.GetString(-1645751998)
                    Return UnitCode.SI_Pas
                Case StringTable.GetString(-1645751940)
                    Return UnitCode.SI_gpms

                Case StringTable.GetString(-1645770030)
                    Return UnitCode.SI_Wpm2K
                Case StringTable.GetString(-1645751956)
                    Return UnitCode.ENG_Btuphft2F
                Case StringTable.GetString(-1645751918)
                    Return UnitCode.SI_kcalphm2C

                Case StringTable.GetString(-1645768098)
                    Return UnitCode.SI_m2KpW
                Case StringTable.GetString(-1645751880)
                    Return UnitCode.SI_hm2Cpkcal
                Case StringTable.GetString(-1645751893)
                    Return UnitCode.ENG_hft2FpBtu

                ' Unknown or empty text yields 0. In ConvertUnitValue a target of 0 returns the
                ' input unchanged, while a source of 0 matches no table and gives 0.
                Case Else
                    Return Nothing
            End Select
        Catch ex As Exception
            ' Like ParseUnitKind, the function then falls through to its end and returns 0.
            MessageBox.Show(StringTable.GetString(-1645750733) + ex.Message + StringTable.GetString(-1645762692), StringTable.GetString(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Turns a UnitCode into its display name, the reverse of ParseUnitCode. ResolveUnitSymbol
    ''' calls it for each name it returns, so a code added to the enum needs a case here and in
    ''' ParseUnitCode to round-trip.
    ''' </summary>
    Public Function UnitCodeToName(ByVal code As UnitCode) As String
        Try
            ' Aliases land on the branch of the code they equal; for example, passing
            ' UnitCode.Meter returns the same name as SI_m.
            Select Case code

                Case UnitCode.SI_mm
                    Return StringTable.GetString(-1645768904)
                Case UnitCode.ENG_ft
                    Return StringTable.GetString(-1645752208)
                Case UnitCode.ENG_in
                    Return StringTable.GetString(-1645752215)
                Case UnitCode.SI_m
                    Return StringTable.GetString(-1645768994)

                Case UnitCode.SI_kgps
                    Return StringTable.GetString(-1645767494)
                Case UnitCode.SI_kgph
                    Return StringTable.GetString(-1645752222)
                Case UnitCode.ENG_lbps
                    Return StringTable.GetString(-1645752162)
                Case UnitCode.ENG_klbph
                    Return StringTable.GetString(-1645752181)
                Case UnitCode.SI_tph
                    Return StringTable.GetString(-1645752132)

                Case UnitCode.SI_C
                    Return StringTable.GetString(-1645768415)
                Case UnitCode.ENG_F
                    Return StringTable.GetString(-1645752147)

                Case UnitCode.SI_bar
                    Return StringTable.GetString(-1645752154)
                Case UnitCode.SI_mbar
                    Return StringTable.GetString(-1645752112)
                Case UnitCode.SI_mmHg
                    Return StringTable.GetString(-1645752117)
                Case UnitCode.SI_kPa
                    Return StringTable.GetString(-1645771282)
                Case UnitCode.ENG_psi
                    Return StringTable.GetString(-1645752122)
                Case UnitCode.SI_kgfpcm2
                    Return StringTable.GetString(-1645752080)

                Case UnitCode.SI_kgpm3
                    Return StringTable.GetString(-1645765773)
                Case UnitCode.ENG_lbpft3
                    Return StringTable.GetString(-1645752083)

                Case UnitCode.SI_WpmK
                    Return StringTable.GetString(-1645765870)
                Case UnitCode.ENG_BtuphftF
                    Return StringTable.GetString(-1645752038)
                Case UnitCode.SI_kcalphmC
                    Return StringTable.GetString(-1645752049)

                Case UnitCode.SI_kJpkgK
                    Return StringTable.GetString(-1645765968)
                Case UnitCode.ENG_BtuplbF
                    Return StringTable.GetString(-1645752012)
                Case UnitCode.SI_kcalpkgC
                    Return StringTable.GetString(-1645752026)

                Case UnitCode.SI_cP
                    Return StringTable.GetString(-1645751991)
                Case UnitCode.SI_mPas
                    Return StringTable.GetString(-1645766062)
                Case UnitCode.SI_Pas
                    Return StringTable.GetString(-1645751998)
                Case UnitCode.SI_gpms
                    Return StringTable.GetString(-1645751940)

                Case UnitCode.SI_Wpm2K
                    Return StringTable.GetString(-1645770030)
                Case UnitCode.ENG_Btuphft2F
                    Return StringTable.GetString(-1645751956)
                Case UnitCode.SI_kcalphm2C
                    Return StringTable.GetString(-1645751918)

                Case UnitCode.SI_m2KpW
                    Return StringTable.GetString(-1645768098)
                Case UnitCode.SI_hm2Cpkcal
                    Return StringTable.GetString(-1645751880)
                Case UnitCode.ENG_hft2FpBtu
                    Return StringTable.GetString(-1645751893)

                ' Codes outside 1 to 35, including 0, return Nothing rather than String.Empty;
                ' callers comparing the result to "" should allow for both.
                Case Else
                    Return Nothing
            End Select
        Catch ex As Exception
            MessageBox.Show(StringTable.GetString(-1645750660) + ex.Message + StringTable.GetString(-1645762692), StringTable.GetString(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' An exception gives an empty string after the message box, unlike the Nothing of the
            ' Case Else branch.
            Return String.Empty
        End Try
    End Function


    ''' <summary>
    ''' Converts a value when source unit, target unit and kind are all display names. Each string
    ''' parameter is overwritten with the numeric text of its parsed enum, for example "12" for
    ''' SI_bar, and CType reads it back; this implicit String and enum conversion compiles only with
    ''' Option Strict Off.
    ''' </summary>
    Public Function ConvertUnitValueByName(ByVal conversionBase As String, ByVal conversionOutput As String, ByVal inputValue As Single, ByVal kindName As String) As Single
        conversionBase = ParseUnitCode(conversionBase)
        conversionOutput = ParseUnitCode(conversionOutput)
        ' A kind name that does not parse becomes "0", so ConvertUnitValue matches no table and
        ' returns 0 even for valid unit names.
        kindName = ParseUnitKind(kindName)
        Return ConvertUnitValue(CType(conversionBase, UnitCode), CType(conversionOutput, UnitCode), inputValue, CType(kindName, UnitKind))
    End Function
    ''' <summary>
    ''' Variant for callers that hold both units as UnitCode but the kind as its name.
    ''' </summary>
    Public Function ConvertUnitValueByCodeAndName(ByVal conversionBase As UnitCode, ByVal conversionOutput As UnitCode, ByVal inputValue As Single, ByVal kindName As String) As Single
        kindName = ParseUnitKind(kindName)
        Return ConvertUnitValue(conversionBase, conversionOutput, inputValue, CType(kindName, UnitKind))
    End Function

    ''' <summary>
    ''' Public pass-through for callers that already hold all enums; it only exposes the private
    ''' ConvertUnitValue.
    ''' </summary>
    Public Function ConvertUnitValueByCodes(ByVal conversionBase As UnitCode, ByVal conversionOutput As UnitCode, ByVal inputValue As Single, ByVal kind As UnitKind) As Single
        Return ConvertUnitValue(conversionBase, conversionOutput, inputValue, kind)
    End Function

    ''' <summary>
    ''' Variant with the target as a display name; an unknown target name becomes 0 and the input
    ''' comes back unchanged.
    ''' </summary>
    Public Function ConvertUnitValueToName(ByVal conversionBase As UnitCode, ByVal conversionOutput As String, ByVal inputValue As Single, ByVal kind As UnitKind) As Single
        conversionOutput = ParseUnitCode(conversionOutput)
        Return ConvertUnitValue(conversionBase, CType(conversionOutput, UnitCode), inputValue, kind)
    End Function
    ''' <summary>
    ''' Variant with the source as a display name; an unknown source name becomes 0, finds no branch
    ''' and gives 0.
    ''' </summary>
    Public Function ConvertUnitValueFromName(ByVal conversionBase As String, ByVal conversionOutput As UnitCode, ByVal inputValue As Single, ByVal kind As UnitKind) As Single

        conversionBase = ParseUnitCode(conversionBase)
        Return ConvertUnitValue(CType(conversionBase, UnitCode), conversionOutput, inputValue, kind)
    End Function

    ''' <summary>
    ''' Variant with both units as names and the kind as an enum, the usual path when names come
    ''' from combo boxes filled from the unit arrays.
    ''' </summary>
    Public Function ConvertUnitValueByNames(ByVal conversionBase As String, ByVal conversionOutput As String, ByVal inputValue As Single, ByVal kind As UnitKind) As Single
        conversionBase = ParseUnitCode(conversionBase)
        conversionOutput = ParseUnitCode(conversionOutput)
        Return ConvertUnitValue(CType(conversionBase, UnitCode), CType(conversionOutput, UnitCode), inputValue, kind)
    End Function


    ''' <summary>
    ''' Multiplies the input by the factor for kind, source and target, nested in that order, then
    ''' rounds. Every pair within a family has its own literal factor, and the literals are written
    ''' to differing precision, so a value taken there and back can differ slightly from the
    ''' original.
    ''' </summary>
    Private Function ConvertUnitValue(ByVal conversionBase As UnitCode, ByVal conversionOutput As UnitCode, ByVal inputValue As Single, ByVal kind As UnitKind) As Single

        ' Starts at 0, so any source, target or kind without a matching branch (for example a
        ' temperature with a pressure code) returns 0 rather than raising an error.
        Dim result As Single
        Try
            ' A target of 0 returns the input untouched and unrounded. That is what an unparsed
            ' target name produces, and it is checked before the kind, so even an unknown kind
            ' passes through here.
            If conversionOutput = 0 Then
                Return inputValue
            End If


            ' The kind selects a table; an unlisted kind (0) leaves result at 0.
            Select Case kind
                ' Both length kinds share one table, so a short length can be given in metres and
                ' a long length in millimetres.
                Case UnitKind.LongLength, UnitKind.ShortLength
                    Select Case conversionBase

                        Case UnitCode.SI_mm
                            Select Case conversionOutput

                                Case UnitCode.SI_mm
                                    result = inputValue
                                Case UnitCode.ENG_ft
                                    ' 1000 mm × 0.0032808 = 3.2808 ft; the factor is 1/304.8
                                    ' rounded to five significant figures.
                                    result = inputValue * 0.0032808
                                Case UnitCode.ENG_in
                                    result = inputValue * 0.0393701
                                Case UnitCode.SI_m
                                    result = inputValue * 0.001
                            End Select


                        Case UnitCode.ENG_ft
                            Select Case conversionOutput

                                Case UnitCode.SI_mm
                                    ' The reverse of the mm-to-ft factor: 2 ft × 304.8 = 609.6 mm.
                                    result = inputValue * 304.8
                                Case UnitCode.ENG_ft
                                    result = inputValue
                                Case UnitCode.ENG_in
                                    result = inputValue * 12.0
                                Case UnitCode.SI_m
                                    result = inputValue * 0.3048
                            End Select


                        Case UnitCode.ENG_in
                            Select Case conversionOutput

                                Case UnitCode.SI_mm
                                    result = inputValue * 25.4
                                Case UnitCode.ENG_ft
                                    ' 0.0833333 is 1/12, so 6 in gives about 0.5 ft.
                                    result = inputValue * 0.0833333
                                Case UnitCode.ENG_in
                                    result = inputValue
                                Case UnitCode.SI_m
                                    result = inputValue * 0.0254
                            End Select

                        Case UnitCode.SI_m
                            Select Case conversionOutput

                                Case UnitCode.SI_mm
                                    result = inputValue * 1000
                                Case UnitCode.ENG_ft
                                    result = inputValue * 3.2808399
                                Case UnitCode.ENG_in
                                    result = inputValue * 39.3700787
                                Case UnitCode.SI_m
                                    result = inputValue
                            End Select

                    End Select

                ' Mass-flow factors build on 2.2046 lb per kg and 3600 s per h.
                Case UnitKind.Massflow
                    Select Case (conversionBase)
                        Case UnitCode.SI_kgps
                            Select Case conversionOutput

                                Case UnitCode.SI_kgps
                                    result = inputValue
                                Case UnitCode.SI_kgph
                                    result = inputValue * 3600
                                Case UnitCode.ENG_lbps
                                    result = inputValue * 2.2046
                                Case UnitCode.ENG_klbph
                                    ' 7.93656 is 3600 × 2.2046 / 1000, so 1 kg/s = 3600 kg/h =
                                    ' 7936.56 lb/h = 7.93656 klb/h.
                                    result = inputValue * 7.93656
                                Case UnitCode.SI_tph
                                    result = inputValue * 3.6
                            End Select

                        Case UnitCode.SI_kgph
                            Select Case conversionOutput

                                Case UnitCode.SI_kgps
                                    ' Per-hour to per-second uses division; 7200 kg/h / 3600 = 2
                                    ' kg/s.
                                    result = inputValue / 3600
                                Case UnitCode.SI_kgph
                                    result = inputValue
                                Case UnitCode.ENG_lbps
                                    ' 0.000612 is 2.2046 / 3600, to three significant figures.
                                    result = inputValue * 0.000612
                                Case UnitCode.ENG_klbph
                                    result = inputValue * 0.002205
                                Case UnitCode.SI_tph
                                    result = inputValue * 0.001
                            End Select

                        Case UnitCode.ENG_lbps
                            Select Case conversionOutput

                                Case UnitCode.SI_kgps
                                    result = inputValue * 0.453597
                                Case UnitCode.SI_kgph
                                    ' 1632.9492 is 0.453597 × 3600, so 1 lb/s = 1632.9492 kg/h.
                                    result = inputValue * 1632.9492
                                Case UnitCode.ENG_lbps
                                    result = inputValue
                                Case UnitCode.ENG_klbph
                                    ' 1 lb/s is 3600 lb/h, which is 3.6 klb/h.
                                    result = inputValue * 3.6
                                Case UnitCode.SI_tph
                                    result = inputValue * 1.632949
                            End Select

                        Case UnitCode.ENG_klbph
                            Select Case conversionOutput

                                Case UnitCode.SI_kgps
                                    ' 0.125999 is 453.597 / 3600: 1 klb/h = 453.597 kg/h, and
                                    ' dividing by 3600 gives kg/s.
                                    result = inputValue * 0.125999
                                Case UnitCode.SI_kgph
                                    result = inputValue * 453.597
                                Case UnitCode.ENG_lbps
                                    result = inputValue * 0.277778
                                Case UnitCode.ENG_klbph
                                    result = inputValue
                                Case UnitCode.SI_tph
                                    result = inputValue * 0.453597
                            End Select

                        Case UnitCode.SI_tph
                            Select Case conversionOutput

                                Case UnitCode.SI_kgps
                                    ' 1 t/h = 1000 kg / 3600 s ≈ 0.2777778 kg/s.
                                    result = inputValue * 0.2777778
                                Case UnitCode.SI_kgph
                                    result = inputValue * 1000.0
                                Case UnitCode.ENG_lbps
                                    result = inputValue * 0.6123889
                                Case UnitCode.ENG_klbph
                                    result = inputValue * 2.2046001
                                Case UnitCode.SI_tph
                                    result = inputValue
                            End Select
                    End Select
                ' Temperature is the only kind with an offset as well as a factor, so scaling a
                ' temperature difference with this table would be off by the 32-degree offset.
                Case UnitKind.Temperature
                    Select Case conversionBase

                        Case UnitCode.SI_C
                            Select Case conversionOutput

                                Case UnitCode.SI_C
                                    result = inputValue
                                Case UnitCode.ENG_F
                                    ' 100 °C → 1.8 × 100 + 32 = 212 °F.
                                    result = 1.8 * inputValue + 32.0
                            End Select

                        Case UnitCode.ENG_F
                            Select Case conversionOutput

                                Case UnitCode.SI_C
                                    ' In VB the / operator always divides in floating point, so 5
                                    ' / 9 is about 0.5556 and not 0; 212 °F → 0.5556 × 180 = 100
                                    ' °C. Integer division with \ would give 0 for every input.
                                    result = 5 / 9 * (inputValue - 32)
                                Case UnitCode.ENG_F
                                    result = inputValue
                            End Select
                    End Select
                ' Pressure factors relate the six units pairwise, with 1 bar = 100 kPa = 1000 mbar
                ' as the base.
                Case UnitKind.Pressure
                    Select Case conversionBase
                        Case UnitCode.SI_bar
                            Select Case conversionOutput
                                Case UnitCode.SI_bar
                                    result = inputValue
                                Case UnitCode.SI_mbar
                                    result = inputValue * 1000
                                Case UnitCode.SI_mmHg
                                    ' 750.0750075 is 100 × 7.5007501, the kPa-to-mmHg factor
                                    ' scaled by 100 kPa per bar.
                                    result = inputValue * 750.0750075
                                Case UnitCode.SI_kPa
                                    result = inputValue * 100.0
                                Case UnitCode.ENG_psi
                                    result = inputValue * 14.5037891
                                Case UnitCode.SI_kgfpcm2
                                    result = inputValue * 1.019716
                            End Select
                        Case UnitCode.SI_mbar
                            Select Case conversionOutput
                                Case UnitCode.SI_bar
                                    result = inputValue * 0.001
                                Case UnitCode.SI_mbar
                                    result = inputValue
                                Case UnitCode.SI_mmHg
                                    result = inputValue * 0.7500617
                                Case UnitCode.SI_kPa
                                    result = inputValue * 0.1
                                Case UnitCode.ENG_psi
                                    ' The bar factors divided by 1000: 1000 mbar × 0.0145037891 ≈
                                    ' 14.504 psi, the same as 1 bar.
                                    result = inputValue * 0.0145037891
                                Case UnitCode.SI_kgfpcm2
                                    result = inputValue * 0.001019716
                            End Select
                        Case UnitCode.SI_mmHg
                            Select Case conversionOutput
                                Case UnitCode.SI_bar
                                    result = inputValue * 0.001333
                                Case UnitCode.SI_mbar
                                    result = inputValue * 1.3332239
                                Case UnitCode.SI_mmHg
                                    result = inputValue
                                Case UnitCode.SI_kPa
                                    ' 760 mmHg × 0.13332 ≈ 101.32 kPa.
                                    result = inputValue * 0.13332
                                Case UnitCode.ENG_psi
                                    result = inputValue * 0.019336
                                Case UnitCode.SI_kgfpcm2
                                    result = inputValue * 0.00135951
                            End Select
                        Case UnitCode.SI_kPa
                            Select Case conversionOutput
                                Case UnitCode.SI_bar
                                    result = inputValue * 0.01
                                Case UnitCode.SI_mbar
                                    result = inputValue * 10.0
                                Case UnitCode.SI_mmHg
                                    result = inputValue * 7.5007501
                                Case UnitCode.SI_kPa
                                    result = inputValue
                                Case UnitCode.ENG_psi
                                    result = inputValue * 0.1450379
                                Case UnitCode.SI_kgfpcm2
                                    result = inputValue * 0.01019716
                            End Select
                        Case UnitCode.ENG_psi
                            Select Case conversionOutput
                                Case UnitCode.SI_bar
                                    ' 100 psi × 0.0689475 ≈ 6.895 bar.
                                    result = inputValue * 0.0689475
                                Case UnitCode.SI_mbar
                                    result = inputValue * 68.9475728
                                Case UnitCode.SI_mmHg
                                    result = inputValue * 51.7157966
                                Case UnitCode.SI_kPa
                                    result = inputValue * 6.89475
                                Case UnitCode.ENG_psi
                                    result = inputValue
                                Case UnitCode.SI_kgfpcm2
                                    result = inputValue * 0.07030696
                            End Select
                        Case UnitCode.SI_kgfpcm2
                            Select Case conversionOutput
                                Case UnitCode.SI_bar
                                    ' 1 kgf/cm² is 98.0665 kPa, so the bar, mbar and kPa factors
                                    ' in this row differ only by powers of ten.
                                    result = inputValue * 0.980665
                                Case UnitCode.SI_mbar
                                    result = inputValue * 980.665
                                Case UnitCode.SI_mmHg
                                    result = inputValue * 735.5592
                                Case UnitCode.SI_kPa
                                    result = inputValue * 98.0665
                                Case UnitCode.ENG_psi
                                    result = inputValue * 14.22334
                                Case UnitCode.SI_kgfpcm2
                                    result = inputValue
                            End Select
                    End Select
                ' Density has two units; 1000 kg/m³ × 0.06242801 ≈ 62.43 lb/ft³, and 16.01845 is
                ' the reverse factor.
                Case UnitKind.Density
                    Select Case conversionBase
                        Case UnitCode.SI_kgpm3
                            Select Case conversionOutput
                                Case UnitCode.SI_kgpm3
                                    result = inputValue
                                Case UnitCode.ENG_lbpft3
                                    result = inputValue * 0.06242801
                            End Select
                        Case UnitCode.ENG_lbpft3
                            Select Case conversionOutput
                                Case UnitCode.SI_kgpm3
                                    result = inputValue * 16.01845
                                Case UnitCode.ENG_lbpft3
                                    result = inputValue
                            End Select
                    End Select
                ' Thermal conductivity between W/(m·K), Btu/(h·ft·°F) and kcal/(h·m·°C).
                Case UnitKind.Conductivity
                    Select Case conversionBase
                        Case UnitCode.SI_WpmK
                            Select Case conversionOutput
                                Case UnitCode.SI_WpmK
                                    result = inputValue
                                Case UnitCode.ENG_BtuphftF
                                    result = inputValue * 0.57803468
                                Case UnitCode.SI_kcalphmC
                                    result = inputValue * 0.85984523
                            End Select
                        Case UnitCode.ENG_BtuphftF
                            Select Case conversionOutput
                                Case UnitCode.SI_WpmK
                                    ' 1.73 is the reverse of 0.57803468 to three figures, so 1
                                    ' Btu/(h·ft·°F) → 1.73 W/(m·K).
                                    result = inputValue * 1.73
                                Case UnitCode.ENG_BtuphftF
                                    result = inputValue
                                Case UnitCode.SI_kcalphmC
                                    result = inputValue * 1.48753224
                            End Select
                        Case UnitCode.SI_kcalphmC
                            Select Case conversionOutput
                                Case UnitCode.SI_WpmK
                                    ' 1 kcal/h = 1.163 W, so 1 kcal/(h·m·°C) = 1.163 W/(m·K).
                                    result = inputValue * 1.163
                                Case UnitCode.ENG_BtuphftF
                                    result = inputValue * 0.67225434
                                Case UnitCode.SI_kcalphmC
                                    result = inputValue
                            End Select
                    End Select
                ' Specific heat: 1 kcal/(kg·°C) and 1 Btu/(lb·°F) are taken as equal (factor 1.0),
                ' and both are 4.184 kJ/(kg·K). 0.23900574 is 1/4.184, so 4.184 kJ/(kg·K) → 1.0 in
                ' either of the other two units.
                Case UnitKind.SpecificHeat
                    Select Case conversionBase
                        Case UnitCode.SI_kJpkgK
                            Select Case conversionOutput
                                Case UnitCode.SI_kJpkgK
                                    result = inputValue
                                Case UnitCode.ENG_BtuplbF
                                    result = inputValue * 0.23900574
                                Case UnitCode.SI_kcalpkgC
                                    result = inputValue * 0.23900574
                            End Select
                        Case UnitCode.ENG_BtuplbF
                            Select Case conversionOutput
                                Case UnitCode.SI_kJpkgK
                                    result = inputValue * 4.184
                                Case UnitCode.ENG_BtuplbF
                                    result = inputValue
                                Case UnitCode.SI_kcalpkgC
                                    result = inputValue * 1.0
                            End Select

                        Case UnitCode.SI_kcalpkgC
                            Select Case conversionOutput
                                Case UnitCode.SI_kJpkgK
                                    result = inputValue * 4.184
                                Case UnitCode.ENG_BtuplbF
                                    result = inputValue * 1.0
                                Case UnitCode.SI_kcalpkgC
                                    result = inputValue
                            End Select

                    End Select
                ' Viscosity: cP, mPa·s and the fourth unit are treated as equal (factor 1.0), and
                ' Pa·s is 1000 times larger. For example 2.5 cP × 0.001 = 0.0025 Pa·s.
                Case UnitKind.DynamicViscosity
                    Select Case conversionBase
                        Case UnitCode.SI_cP
                            Select Case conversionOutput
                                Case UnitCode.SI_cP
                                    result = inputValue
                                Case UnitCode.SI_mPas
                                    result = inputValue * 1.0
                                Case UnitCode.SI_Pas
                                    result = inputValue * 0.001
                                Case UnitCode.SI_gpms
                                    result = inputValue * 1.0
                            End Select
                        Case UnitCode.SI_mPas
                            Select Case conversionOutput
                                Case UnitCode.SI_cP
                                    result = inputValue * 1.0
                                Case UnitCode.SI_mPas
                                    result = inputValue
                                Case UnitCode.SI_Pas
                                    result = inputValue * 0.001
                                Case UnitCode.SI_gpms
                                    result = inputValue * 1.0
                            End Select
                        Case UnitCode.SI_Pas
                            Select Case conversionOutput
                                Case UnitCode.SI_cP
                                    result = inputValue * 1000.0
                                Case UnitCode.SI_mPas
                                    result = inputValue * 1000.0
                                Case UnitCode.SI_Pas
                                    result = inputValue
                                Case UnitCode.SI_gpms
                                    result = inputValue * 1000.0
                            End Select
                        Case UnitCode.SI_gpms
                            Select Case conversionOutput
                                Case UnitCode.SI_cP
                                    result = inputValue * 1.0
                                Case UnitCode.SI_mPas
                                    result = inputValue * 1.0
                                Case UnitCode.SI_Pas
                                    result = inputValue * 0.001
                                Case UnitCode.SI_gpms
                                    result = inputValue
                            End Select
                    End Select
                ' Heat-transfer coefficient; 5.6744 is 1/0.17623, so 100 W/(m²·K) → 17.623
                ' Btu/(h·ft²·°F) and back to about 100.
                Case UnitKind.HeatTransferCoefficient
                    Select Case conversionBase
                        Case UnitCode.SI_Wpm2K
                            Select Case conversionOutput
                                Case UnitCode.SI_Wpm2K
                                    result = inputValue
                                Case UnitCode.ENG_Btuphft2F
                                    result = inputValue * 0.17623
                                Case UnitCode.SI_kcalphm2C
                                    result = inputValue * 0.859845
                            End Select
                        Case UnitCode.ENG_Btuphft2F
                            Select Case conversionOutput
                                Case UnitCode.SI_Wpm2K
                                    result = inputValue * 5.6744
                                Case UnitCode.ENG_Btuphft2F
                                    result = inputValue
                                Case UnitCode.SI_kcalphm2C
                                    result = inputValue * 4.879106
                            End Select
                        Case UnitCode.SI_kcalphm2C
                            Select Case conversionOutput
                                Case UnitCode.SI_Wpm2K
                                    ' Uses 1 kcal/h = 1.163 W, the same value as the conductivity
                                    ' table.
                                    result = inputValue * 1.163
                                Case UnitCode.ENG_Btuphft2F
                                    result = inputValue * 0.204956
                                Case UnitCode.SI_kcalphm2C
                                    result = inputValue
                            End Select
                    End Select
                ' Fouling resistance is the reciprocal of a heat-transfer coefficient, so its
                ' factors mirror the table above: m²·K/W to h·ft²·°F/Btu is 5.678269 here, against
                ' 0.17623 for the coefficient.
                Case UnitKind.Fouling
                    Select Case conversionBase
                        Case UnitCode.SI_m2KpW
                            Select Case conversionOutput
                                Case UnitCode.SI_m2KpW
                                    result = inputValue
                                Case UnitCode.SI_hm2Cpkcal
                                    result = inputValue * 1.162994
                                Case UnitCode.ENG_hft2FpBtu
                                    ' 0.0002 m²·K/W × 5.678269 ≈ 0.001136 h·ft²·°F/Btu.
                                    result = inputValue * 5.678269
                            End Select
                        Case UnitCode.SI_hm2Cpkcal
                            Select Case conversionOutput
                                Case UnitCode.SI_m2KpW
                                    result = inputValue * 0.85985
                                Case UnitCode.SI_hm2Cpkcal
                                    result = inputValue
                                Case UnitCode.ENG_hft2FpBtu
                                    result = inputValue * 4.88246
                            End Select
                        Case UnitCode.ENG_hft2FpBtu
                            Select Case conversionOutput
                                Case UnitCode.SI_m2KpW
                                    result = inputValue * 0.17611
                                Case UnitCode.SI_hm2Cpkcal
                                    result = inputValue * 0.20481
                                Case UnitCode.ENG_hft2FpBtu
                                    result = inputValue
                            End Select
                    End Select
            End Select
            ' The decimal count comes from Utilities.GetDecimalPlaceCode for this result, and the
            ' Single is widened to Double for Math.Round, which rounds halves to even by default.
            ' Math.Round throws when that count is outside 0 to 15, and the Catch below handles
            ' it.
            Return Math.Round(result, Utilities.GetDecimalPlaceCode(result))
        Catch ex As Exception
            ' After the message, control reaches End Function with no Return, so a failed
            ' conversion yields 0 rather than an exception.
            MessageBox.Show(StringTable.GetString(-1645750651) + ex.Message + StringTable.GetString(-1645762692), StringTable.GetString(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function
    ''' <summary>
    ''' Returns one property of the given calculation form, chosen by exact comparison of fieldName
    ''' with StringTable entries, as an Object so values of any type can be returned. cCalc is only
    ''' read when a case matches, so a Nothing form raises a NullReferenceException only for a known
    ''' field name.
    ''' </summary>
    Public Function ReadCalcFormValue(ByVal fieldName As String, ByVal cCalc As hitransp.calcform) As Object
        ' String comparison here also follows Option Compare, as in ParseUnitKind.
        Select Case fieldName
            Case StringTable.GetString(-1645768829)
                Return cCalc.TubeOD
            Case StringTable.GetString(-1645769002)
                Return cCalc.WallThickness
            Case StringTable.GetString(-1645768963)
                Return cCalc.TubeLength
            Case StringTable.GetString(-1645767497)
                Return cCalc.TotalFlowRate
            Case StringTable.GetString(-1645767762)
                Return cCalc.TubesideHTC
            Case StringTable.GetString(-1645768241)
                Return cCalc.ShellsideHTC
            Case StringTable.GetString(-1645766894)
                Return cCalc.InletTempTubeside
            Case StringTable.GetString(-1645766769)
                Return cCalc.InletWallTemp
            Case StringTable.GetString(-1645768203)
                Return cCalc.InletTempShellside
            Case StringTable.GetString(-1645766930)
                Return cCalc.OutletTempTubeside
            Case StringTable.GetString(-1645766809)
                Return cCalc.OutletTempWall
            Case StringTable.GetString(-1645768282)
                Return cCalc.OutletTempShellside
            Case StringTable.GetString(-1645766963)
                ' Allowed tube-side pressure drop; a second, different key near the end of this
                ' Select returns the same property.
                Return cCalc.AllowTubesidePresDrop
            Case StringTable.GetString(-1645766995)
                Return cCalc.NozzlePresDrop
            Case StringTable.GetString(-1645765638)
                Return cCalc.DensityInlet
            Case StringTable.GetString(-1645766067)
                Return cCalc.DensityOutlet
            Case StringTable.GetString(-1645766596)
                Return cCalc.ConductivityInlet
            Case StringTable.GetString(-1645765983)
                Return cCalc.ConductivityOutlet
            Case StringTable.GetString(-1645766531)
                Return cCalc.SpecificHeatInlet
            Case StringTable.GetString(-1645765887)
                Return cCalc.SpecificHeatOutlet
            Case StringTable.GetString(-1645766465)
                Return cCalc.FluidViscosityInlet
            Case StringTable.GetString(-1645765777)
                Return cCalc.FluidViscosityOutlet
            Case StringTable.GetString(-1645766325)
                Return cCalc.FluidViscoWallInlet
            Case StringTable.GetString(-1645766354)
                Return cCalc.FluidViscoWallOutlet
            ' Another key that returns AllowTubesidePresDrop, so two field names read the same
            ' value.
            Case StringTable.GetString(-1645771415)
                Return cCalc.AllowTubesidePresDrop
            Case StringTable.GetString(-1645769853)
                Return cCalc.TubesideHTChiTRAN
            Case StringTable.GetString(-1645769831)
                Return cCalc.TotalPresDrophiTRAN
            Case StringTable.GetString(-1645767986)
                Return cCalc.FoulingResistTube

            ' An unknown field name returns Nothing, which callers receive as a null Object rather
            ' than a number.
            Case Else
                Return Nothing
        End Select
    End Function
End Module
