' Stand-in for the tube-side calculation engine (TubesideEngine), which can't be had. It holds no
' insert data, so it rates the plain tube, with published correlations:
'   Re = 4·ṁ·n/(π·D·μ·N) per pass, Pr = μ·cp/k, velocity from ṁ, ρ and the flow area of one pass;
'   laminar (Re <= 2300): Sieder–Tate Nu = 1.86·(Re·Pr·D/L)^(1/3), at least 3.66;
'   turbulent (Re >= 10000): Gnielinski Nu = (f/8)(Re − 1000)Pr / (1 + 12.7·(f/8)^0.5·(Pr^(2/3) − 1));
'   between them Nu and f are blended linearly from their values at Re = 2300 and Re = 10000 (Gnielinski);
'   Nu times the wall-viscosity correction φ = (μ/μw)^0.14;
'   Darcy friction factor f = 64/Re laminar, Petukhov f = (0.790·ln Re − 1.64)^−2 turbulent;
'   friction pressure drop over all passes ΔP = f·(L·n/D)·ρ·v²/2 / φ (Kern), no return losses.
' Results at inlet, outlet and mean conditions; mean density, cp and k are the inlet/outlet averages,
' mean viscosities are read at the mean temperature with ln μ linear in 1/T. Fouling, nozzle drop,
' authorisation level, the data-values setting and the bundle type are taken and not used.
Public Class TubesideEngine

    Public Event CalculationDone(ByVal noteText As String)
    Public Event CalculationFailed(ByVal errorNumber As Integer, ByVal message As String)

    Private Structure Fluid
        Dim Viscosity, WallViscosity, Density, SpecificHeat, Conductivity As Double
    End Structure

    Private Const PointCount As Integer = 20

    ' SI inputs: m, kg/s, Pa·s, kg/m³, J/kg·K, W/m·K, °C; the allowable drop (less nozzle) in Pa.
    Private _tubes, _passes As Integer
    Private _length, _bore, _allowablePresDrop, _flow, _outletTemp, _outletWallTemp As Double
    Private _ratingMode As Boolean
    Private _partNumber As String = String.Empty
    Private _fluid(2) As Fluid

    ' Results at inlet, outlet and mean (0, 1, 2): Reynolds number, HTC in W/m²K, pressure drop in kPa.
    Private _reynolds(2), _htc(2), _presDrop(2) As Double

    Public Sub SetInputData(ByVal tubes As Integer, ByVal passes As Integer, ByVal tubeLength As Single, ByVal bore As Single,
                            ByVal allowablePresDrop As Single, ByVal flowRate As Single,
                            ByVal viscosityInlet As Single, ByVal viscosityOutlet As Single, ByVal wallViscosityInlet As Single, ByVal wallViscosityOutlet As Single,
                            ByVal densityInlet As Single, ByVal densityOutlet As Single, ByVal fouling As Single,
                            ByVal specificHeatInlet As Single, ByVal specificHeatOutlet As Single, ByVal conductivityInlet As Single,
                            ByVal conductivityOutlet As Single, ByVal nozzlePresDrop As Single,
                            ByVal ratingMode As Boolean, ByVal partNumber As String,
                            ByVal inletTemp As Single, ByVal outletTemp As Single, ByVal inletWallTemp As Single, ByVal outletWallTemp As Single,
                            ByVal authorisationLevel As Integer, ByVal showDataValues As Boolean, ByVal bundleType As String)
        _tubes = tubes : _passes = passes : _length = tubeLength : _bore = bore
        _allowablePresDrop = allowablePresDrop : _flow = flowRate
        _ratingMode = ratingMode : _partNumber = partNumber
        _outletTemp = outletTemp : _outletWallTemp = outletWallTemp
        _fluid(0) = New Fluid With {.Viscosity = viscosityInlet, .WallViscosity = wallViscosityInlet, .Density = densityInlet, .SpecificHeat = specificHeatInlet, .Conductivity = conductivityInlet}
        _fluid(1) = New Fluid With {.Viscosity = viscosityOutlet, .WallViscosity = wallViscosityOutlet, .Density = densityOutlet, .SpecificHeat = specificHeatOutlet, .Conductivity = conductivityOutlet}
        _fluid(2) = New Fluid With {.Viscosity = MeanViscosity(viscosityInlet, viscosityOutlet, inletTemp, outletTemp),
                                    .WallViscosity = MeanViscosity(wallViscosityInlet, wallViscosityOutlet, inletWallTemp, outletWallTemp),
                                    .Density = (densityInlet + densityOutlet) / 2, .SpecificHeat = (specificHeatInlet + specificHeatOutlet) / 2,
                                    .Conductivity = (conductivityInlet + conductivityOutlet) / 2}
    End Sub

    ''' <summary>
    ''' Takes the inputs and computes, without raising an event.
    ''' </summary>
    Public Sub Calculate(ByVal tubes As Integer, ByVal passes As Integer, ByVal tubeLength As Single, ByVal bore As Single,
                         ByVal allowablePresDrop As Single, ByVal flowRate As Single,
                         ByVal viscosityInlet As Single, ByVal viscosityOutlet As Single, ByVal wallViscosityInlet As Single, ByVal wallViscosityOutlet As Single,
                         ByVal densityInlet As Single, ByVal densityOutlet As Single, ByVal fouling As Single,
                         ByVal specificHeatInlet As Single, ByVal specificHeatOutlet As Single, ByVal conductivityInlet As Single,
                         ByVal conductivityOutlet As Single, ByVal nozzlePresDrop As Single,
                         ByVal ratingMode As Boolean, ByVal partNumber As String,
                         ByVal inletTemp As Single, ByVal outletTemp As Single, ByVal inletWallTemp As Single, ByVal outletWallTemp As Single,
                         ByVal authorisationLevel As Integer, ByVal showDataValues As Boolean, ByVal bundleType As String)
        SetInputData(tubes, passes, tubeLength, bore, allowablePresDrop, flowRate, viscosityInlet, viscosityOutlet, wallViscosityInlet, wallViscosityOutlet,
                     densityInlet, densityOutlet, fouling, specificHeatInlet, specificHeatOutlet, conductivityInlet, conductivityOutlet, nozzlePresDrop,
                     ratingMode, partNumber, inletTemp, outletTemp, inletWallTemp, outletWallTemp, authorisationLevel, showDataValues, bundleType)
        Compute()
    End Sub

    ''' <summary>
    ''' Fills the chart with the mean HTC against the mean pressure drop, for flows from 1/20 of the
    ''' one that reaches maxPresDrop up to it; both in the units the form shows (htcUnit, presUnit).
    ''' </summary>
    Public Sub Calculate(ByVal chart As Gigasoft.ProEssentials.Pesgo, ByVal maxPresDrop As Single, ByVal htcUnit As String, ByVal presUnit As String)
        Dim htcPerSi As Double = ShownPerSi(UnitConversion.UnitKind.HeatTransferCoefficient, htcUnit)
        Dim presPerSi As Double = ShownPerSi(UnitConversion.UnitKind.Pressure, presUnit)
        Dim reynolds, htc, presDrop As Double
        chart.PeData.Subsets = 1
        chart.PeData.Points = 0
        If InputFault(String.Empty) = 0 AndAlso HiPerfCheckMissingViscosities() = 0 AndAlso maxPresDrop > 0 Then
            ' The flow that gives maxPresDrop: doubled until past it, then halved in on it.
            Dim low As Double = 0, high As Double = _flow
            Dim limit As Double = maxPresDrop / presPerSi
            RateTube(_fluid(2), high, reynolds, htc, presDrop)
            While presDrop < limit
                low = high : high *= 2
                RateTube(_fluid(2), high, reynolds, htc, presDrop)
            End While
            For i As Integer = 1 To 50
                RateTube(_fluid(2), (low + high) / 2, reynolds, htc, presDrop)
                If presDrop < limit Then low = (low + high) / 2 Else high = (low + high) / 2
            Next
            chart.PeData.Points = PointCount
            For p As Integer = 0 To PointCount - 1
                Dim flow As Double = high * (p + 1) / PointCount
                RateTube(_fluid(2), flow, reynolds, htc, presDrop)
                chart.PeData.X(0, p) = CSng(presDrop * presPerSi)
                chart.PeData.Y(0, p) = CSng(htc * htcPerSi)
                chart.PeString.PointLabels(p) = Math.Round(100 * flow / _flow) & " % flow"
            Next
        End If
        chart.PeString.SubsetLabels(0) = "Plain tube: " & htcUnit & " against " & presUnit
        chart.Invalidate()
    End Sub

    ''' <summary>
    ''' Computes and raises CalculationDone, or CalculationFailed when an input makes the calculation
    ''' impossible. Missing viscosities are left to the form (HiPerfCheckMissingViscosities).
    ''' </summary>
    Public Sub UpdateResults()
        Dim message As String = String.Empty
        Dim fault As Integer = InputFault(message)
        If fault <> 0 Then
            RaiseEvent CalculationFailed(fault, message)
            Return
        End If
        Compute()
        RaiseEvent CalculationDone(NoteText())
    End Sub

    Public Sub ShowResults()
        UpdateResults()
    End Sub

    ''' <summary>
    ''' 4 when an inlet viscosity (bulk or wall) is missing, 8 when an outlet one is, else 0.
    ''' </summary>
    Public Function HiPerfCheckMissingViscosities() As Integer
        If _fluid(0).Viscosity <= 0 OrElse _fluid(0).WallViscosity <= 0 Then Return 4
        If _fluid(1).Viscosity <= 0 OrElse _fluid(1).WallViscosity <= 0 Then Return 8
        Return 0
    End Function

    ''' <summary>
    ''' 51 when the outlet temperature is missing, 52 when the outlet wall temperature is, else 0.
    ''' The form keeps 0 for a box left empty.
    ''' </summary>
    Public Function HiPerfCheckOutletTempsPresence() As Integer
        If _outletTemp = 0 Then Return 51
        If _outletWallTemp = 0 Then Return 52
        Return 0
    End Function

    Public Function GetTubesideHTC() As Single
        Return CSng(_htc(2))
    End Function

    Public Function GetInletCoefficient() As Single
        Return CSng(_htc(0))
    End Function

    Public Function GetOutletCoefficient() As Single
        Return CSng(_htc(1))
    End Function

    Public Function GetTotalPresDrop() As Single
        Return CSng(_presDrop(2))
    End Function

    Public Function GetInletPresDrop() As Single
        Return CSng(_presDrop(0))
    End Function

    Public Function GetOutletPresDrop() As Single
        Return CSng(_presDrop(1))
    End Function

    Public Function GetInletReynolds() As Integer
        Return CInt(_reynolds(0))
    End Function

    Public Function GetOutletReynolds() As Integer
        Return CInt(_reynolds(1))
    End Function

    Public Function GetMeanReynolds() As Integer
        Return CInt(_reynolds(2))
    End Function

    ''' <summary>
    ''' In rating mode the part number it was given (without the "X" padding to 50), in design mode
    ''' none: with no insert data it designs no insert.
    ''' </summary>
    Public Function GetPartNumber() As String
        If Not _ratingMode Then Return String.Empty
        Return If(_partNumber.Length = 50, _partNumber.TrimEnd("X"c), _partNumber)
    End Function

    Private Sub Compute()
        ReDim _reynolds(2), _htc(2), _presDrop(2)
        If InputFault(String.Empty) <> 0 OrElse HiPerfCheckMissingViscosities() <> 0 Then Return
        For i As Integer = 0 To 2
            RateTube(_fluid(i), _flow, _reynolds(i), _htc(i), _presDrop(i))
        Next
    End Sub

    ''' <summary>
    ''' Reynolds number, HTC (W/m²K) and pressure drop over all passes (kPa) of the plain tube at a flow.
    ''' </summary>
    Private Sub RateTube(ByVal fluid As Fluid, ByVal flow As Double, ByRef reynolds As Double, ByRef htc As Double, ByRef presDrop As Double)
        Dim flowArea As Double = Math.PI * _bore ^ 2 / 4 * _tubes / _passes
        Dim velocity As Double = flow / (fluid.Density * flowArea)
        reynolds = fluid.Density * velocity * _bore / fluid.Viscosity
        Dim prandtl As Double = fluid.Viscosity * fluid.SpecificHeat / fluid.Conductivity
        Dim wallCorrection As Double = (fluid.Viscosity / fluid.WallViscosity) ^ 0.14

        Dim laminarRe As Double = Math.Min(reynolds, 2300)
        Dim laminarNu As Double = Math.Max(1.86 * (laminarRe * prandtl * _bore / _length) ^ (1 / 3), 3.66)
        Dim laminarF As Double = 64 / laminarRe
        Dim turbulentRe As Double = Math.Max(reynolds, 10000)
        Dim turbulentF As Double = (0.79 * Math.Log(turbulentRe) - 1.64) ^ -2
        Dim turbulentNu As Double = turbulentF / 8 * (turbulentRe - 1000) * prandtl / (1 + 12.7 * Math.Sqrt(turbulentF / 8) * (prandtl ^ (2 / 3) - 1))
        Dim share As Double = Math.Min(Math.Max((reynolds - 2300) / (10000 - 2300), 0), 1)

        htc = ((1 - share) * laminarNu + share * turbulentNu) * wallCorrection * fluid.Conductivity / _bore
        presDrop = ((1 - share) * laminarF + share * turbulentF) * _length * _passes / _bore * fluid.Density * velocity ^ 2 / 2 / wallCorrection / 1000
    End Sub

    ''' <summary>
    ''' Viscosity at the mean temperature, with ln μ linear in 1/T through the two given values
    ''' (Utilities.CalculateLogRatio, as the window's report takes it).
    ''' </summary>
    Private Shared Function MeanViscosity(ByVal inlet As Double, ByVal outlet As Double, ByVal inletTemp As Double, ByVal outletTemp As Double) As Double
        If inletTemp = outletTemp Then Return Math.Sqrt(inlet * outlet)
        Return Utilities.CalculateLogRatio(inlet, outlet, inletTemp, outletTemp, (inletTemp + outletTemp) / 2)
    End Function

    ''' <summary>
    ''' 1 for the tube count, passes, length or bore, 2 for the flow, 3 for density, specific heat or
    ''' conductivity, when not above zero; else 0.
    ''' </summary>
    Private Function InputFault(ByRef message As String) As Integer
        If _tubes <= 0 OrElse _passes <= 0 OrElse _length <= 0 OrElse _bore <= 0 Then
            message = "The tube count, tube passes, tube length and tube bore must be above zero."
            Return 1
        End If
        If _flow <= 0 Then
            message = "The flow rate must be above zero."
            Return 2
        End If
        For Each fluid As Fluid In _fluid
            If fluid.Density <= 0 OrElse fluid.SpecificHeat <= 0 OrElse fluid.Conductivity <= 0 Then
                message = "Densities, specific heats and thermal conductivities must be above zero."
                Return 3
            End If
        Next
        Return 0
    End Function

    Private Function NoteText() As String
        If HiPerfCheckMissingViscosities() <> 0 Then Return String.Empty
        Dim regime As String = If(_reynolds(2) <= 2300, "laminar", If(_reynolds(2) < 10000, "transitional", "turbulent"))
        Return "Plain tube (no insert data), " & regime & " flow at mean conditions" &
            If(_presDrop(2) * 1000 > _allowablePresDrop, ", pressure drop above the allowable.", ".")
    End Function

    ''' <summary>
    ''' How many of the named unit make one kPa or one W/m²K, by the program's own UnitConversion.
    ''' </summary>
    Private Shared Function ShownPerSi(ByVal kind As UnitConversion.UnitKind, ByVal unitName As String) As Double
        Dim factor As Double = UnitConversion.ConvertUnitValueByNames(UnitConversion.GetUnitSymbol(kind, StringTable.GetString(-1645763389)), unitName, 1.0F, kind)
        Return If(factor > 0, factor, 1)
    End Function
End Class
