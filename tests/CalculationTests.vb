Public Class CalculationTests

    ' A water-like case: 100 tubes of 25.4 mm OD and 2.11 mm wall, 2 passes, 4 m long, 20 kg/s,
    ' 40 °C in and 60 °C out, walls at 70 and 80 °C, 50 kPa allowed of which 5 kPa in the nozzles.
    Private Const TubeOD As Single = 25.4F, Wall As Single = 2.11F, TubeLength As Single = 4.0F
    Private Const Tubes As Integer = 100, Passes As Integer = 2, Flow As Single = 20.0F
    Private Const InletTemp As Single = 40.0F, OutletTemp As Single = 60.0F, InletWallTemp As Single = 70.0F, OutletWallTemp As Single = 80.0F
    Private Const DensityIn As Single = 990.0F, DensityOut As Single = 980.0F
    Private Const CpIn As Single = 4.18F, CpOut As Single = 4.19F, KIn As Single = 0.63F, KOut As Single = 0.65F
    Private Const MuIn As Single = 0.6F, MuOut As Single = 0.45F, MuWallIn As Single = 0.5F, MuWallOut As Single = 0.4F
    Private Const Allowed As Single = 50.0F, Nozzle As Single = 5.0F

    ''' <summary>
    ''' File New, then the case typed into its boxes (the report and the printout read them) and
    ''' stored in the form's fields in the units ParseInputValues stores (mm, m, kg/s, °C, kPa,
    ''' kg/m³, W/m·K, kJ/kg·K, mPa·s). Validation can't complete (it reads a member named by a
    ''' hidden string), so the program never enables Recompute itself: setting
    ''' CalculationButtonsEnabled stands for "the inputs are valid".
    ''' </summary>
    Private Shared Function NewCase(ByVal main As hitransp.mainform, ByVal inletViscosity As Single) As hitransp.calcform
        main.NewCalculationToolStripMenuItem.PerformClick()
        Dim calc = DirectCast(main.ActiveMdiChild, hitransp.calcform)
        With calc
            .TubeODTxt.Text = CStr(TubeOD) : .WallThicknessTxt.Text = CStr(Wall) : .TubeLengthTxt.Text = CStr(TubeLength)
            TypeIgnoringValidation(.NoTubePassPerBundleTxt, CStr(Passes)) : TypeIgnoringValidation(.TotalTubesPerBundleTxt, CStr(Tubes)) : .totalFlowRateTxt.Text = CStr(Flow)
            .allowedPresDropTubesideTxt.Text = CStr(Allowed) : .nozzlePresDropTubesideTxt.Text = CStr(Nozzle)
            .inletTempTxt.Text = CStr(InletTemp) : .outletTempTxt.Text = CStr(OutletTemp)
            .inletWallTempTxt.Text = CStr(InletWallTemp) : .outletWallTempTxt.Text = CStr(OutletWallTemp)
            .tubesideInletDensityTxt.Text = CStr(DensityIn) : .tubesideOutletDensityTxt.Text = CStr(DensityOut) : .tubesideInletSpecHeatTxt.Text = CStr(CpIn) : .tubesideOutletSpecHeatTxt.Text = CStr(CpOut)
            .tubesideInletConductTxt.Text = CStr(KIn) : .tubesideOutletConductTxt.Text = CStr(KOut) : .tubesideInletFluidViscTxt.Text = CStr(inletViscosity) : .tubesideOutletFluidViscTxt.Text = CStr(MuOut)
            .fluidViscWallInletTxt.Text = CStr(MuWallIn) : .fluidViscWallOutletTxt.Text = CStr(MuWallOut)
            .TubeOD = TubeOD : .WallThickness = Wall : .TubeLength = TubeLength
            .NumTubePassesBundle = Passes : .TotalTubesBundle = Tubes : .TotalFlowRate = Flow
            .AllowTubesidePresDrop = Allowed : .NozzlePresDrop = Nozzle
            .InletTempTubeside = InletTemp : .OutletTempTubeside = OutletTemp : .InletWallTemp = InletWallTemp : .OutletTempWall = OutletWallTemp
            .DensityInlet = DensityIn : .DensityOutlet = DensityOut : .SpecificHeatInlet = CpIn : .SpecificHeatOutlet = CpOut
            .ConductivityInlet = KIn : .ConductivityOutlet = KOut : .FluidViscosityInlet = inletViscosity : .FluidViscosityOutlet = MuOut
            .FluidViscoWallInlet = MuWallIn : .FluidViscoWallOutlet = MuWallOut
        End With
        main.CalculationButtonsEnabled = True
        Return calc
    End Function

    ''' <summary>
    ''' These two boxes run OnInputChanged, whose validation stops at a hidden string after the text is in.
    ''' </summary>
    Private Shared Sub TypeIgnoringValidation(ByVal box As TextBox, ByVal text As String)
        Assert.Throws(Of MissingMemberException)(Sub() box.Text = text)
    End Sub

    ''' <summary>
    ''' Viscosity at a temperature, with ln μ linear in 1/T (K) through two points.
    ''' </summary>
    Private Shared Function ViscosityAt(ByVal mu1 As Double, ByVal mu2 As Double, ByVal t1 As Double, ByVal t2 As Double, ByVal t As Double) As Double
        Dim share = (1 / (t + 273.15) - 1 / (t1 + 273.15)) / (1 / (t2 + 273.15) - 1 / (t1 + 273.15))
        Return Math.Exp(Math.Log(mu1) + share * (Math.Log(mu2) - Math.Log(mu1)))
    End Function

    ' The boxes show the value rounded to the unit's display precision: equal within half its last digit.
    Private Shared Sub AssertClose(ByVal expected As Double, ByVal actual As String)
        Dim decimals = If(actual.Contains("."), actual.Length - actual.IndexOf(".") - 1, 0)
        Assert.InRange(CDbl(actual) - expected, -0.5 * 10 ^ -decimals - expected * 0.00001, 0.5 * 10 ^ -decimals + expected * 0.00001)
    End Sub

    <Fact>
    Public Sub RecomputeShowsTheHandCalculatedHtcAndPressureDropOnTheResultsPage()
        Dim main = hitransp.My.MyProject.Forms.mainform
        main.Show()
        Using closer As New DialogCloser()
            Dim calc = NewCase(main, MuIn)
            main.RunCalculationToolStripMenuItem.PerformClick()

            ' Hand calculation at mean conditions (mean of the two temperatures, mean properties),
            ' turbulent: Petukhov f = (0.790 ln Re - 1.64)^-2, Gnielinski
            ' Nu = (f/8)(Re - 1000)Pr / (1 + 12.7 (f/8)^0.5 (Pr^(2/3) - 1)) times (μ/μw)^0.14,
            ' ΔP = f (L n / D) ρ v² / 2 over (μ/μw)^0.14.
            Dim bore As Double = CSng((TubeOD - 2 * Wall) / 1000)
            Dim mu = ViscosityAt(CSng(MuIn / 1000), CSng(MuOut / 1000), InletTemp, OutletTemp, (InletTemp + OutletTemp) / 2)
            Dim muWall = ViscosityAt(CSng(MuWallIn / 1000), CSng(MuWallOut / 1000), InletWallTemp, OutletWallTemp, (InletWallTemp + OutletWallTemp) / 2)
            Dim rho As Double = (DensityIn + DensityOut) / 2, k As Double = (KIn + KOut) / 2
            Dim cp As Double = (CSng(CpIn * 1000) + CSng(CpOut * 1000)) / 2
            Dim velocity = Flow / (rho * Math.PI * bore ^ 2 / 4 * Tubes / Passes)
            Dim re = rho * velocity * bore / mu, pr = mu * cp / k
            Dim f = (0.79 * Math.Log(re) - 1.64) ^ -2, phi = (mu / muWall) ^ 0.14
            Dim htc = f / 8 * (re - 1000) * pr / (1 + 12.7 * Math.Sqrt(f / 8) * (pr ^ (2 / 3) - 1)) * phi * k / bore
            Dim presDrop = f * TubeLength * Passes / bore * rho * velocity ^ 2 / 2 / phi / 1000
            Assert.InRange(re, 10000, 100000)

            Assert.Same(calc.CalcTab, calc.TabControl1.SelectedTab)
            AssertClose(htc, calc.TubesideHTCCalcTxt.Text)
            AssertClose(htc, calc.tubesideHTCTxt.Text)
            AssertClose(presDrop, calc.PressureDropCalcTxt.Text)
            AssertClose(presDrop + Nozzle, calc.TotalPDCalcTxt.Text)
            ' The status text of a complete run, and eight ΔP limits from 0.1 of the allowed drop
            ' up by 2.3 each, the fourth chosen.
            Assert.Equal(Drawing.Color.Green, calc.RecommendationsTxt.ForeColor)
            Assert.NotEmpty(calc.RecommendationsTxt.Text)
            Assert.Equal(8, calc.MaxDisplayedPresCombo.Items.Count)
            Assert.Equal("5", calc.MaxDisplayedPresCombo.Items(0))
            Assert.Equal(calc.MaxDisplayedPresCombo.Items(3), calc.MaxDisplayedPresCombo.Text)
            ' The report is written, from the template whose placeholders are hidden strings, so
            ' with the stand-in string table it holds the template's key texts and none of the values.
            Assert.StartsWith(hitransp.StringTable.GetString(-1645762434), calc.resultsBoxRTxt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PointingAtTheGraphNamesThePointAndItsMenuSwitchesTheDataCursor()
        Dim main = hitransp.My.MyProject.Forms.mainform
        main.Show()
        Using closer As New DialogCloser()
            Dim calc = NewCase(main, MuIn)
            main.RunCalculationToolStripMenuItem.PerformClick()
            Dim chart = calc.Pego1
            Assert.True(chart.Visible)
            Assert.Equal(20, chart.PeData.Points)

            Dim spot = chart.ToScreen(chart.PeData.X(0, 4), chart.PeData.Y(0, 4))
            Dim raiseMouseMove = GetType(Control).GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            raiseMouseMove.Invoke(chart, {New MouseEventArgs(MouseButtons.None, 0, CInt(spot.X), CInt(spot.Y), 0)})
            Assert.Equal("5 Points", calc.ToolTip1.GetToolTip(chart))

            chart.ContextMenuStrip.Items(0).PerformClick()
            Assert.Equal(Gigasoft.ProEssentials.Enums.CursorMode.DataCross, chart.PeUserInterface.Cursor.Mode)
        End Using
    End Sub

    <Fact>
    Public Sub AMissingInletViscosityEndsTheRunWithItsStatusOnTheReportPage()
        Dim main = hitransp.My.MyProject.Forms.mainform
        main.Show()
        Using closer As New DialogCloser()
            Dim calc = NewCase(main, 0)
            main.RunCalculationToolStripMenuItem.PerformClick()

            Assert.Equal(4, calc.CalculationEngine.HiPerfCheckMissingViscosities())
            Assert.Same(calc.resultsTab, calc.TabControl1.SelectedTab)
            Assert.Contains("Inlet Height", calc.resultsBoxRTxt.Text)
            Assert.Equal(String.Empty, calc.TubesideHTCCalcTxt.Text)
            Assert.Equal(0, calc.MaxDisplayedPresCombo.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PrintingTheReportAndTheWindowToFilesWritesAPageAndAnImage()
        Dim main = hitransp.My.MyProject.Forms.mainform
        main.Show()
        Dim calc As hitransp.calcform
        Using closer As New DialogCloser()
            calc = NewCase(main, MuIn)
            main.RunCalculationToolStripMenuItem.PerformClick()
        End Using
        Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        ' A real printer prints these; print to file is set where a user's print dialog would set it.
        calc.PrintDocument1.PrinterSettings.PrintToFile = True
        calc.PrintDocument1.PrinterSettings.PrintFileName = IO.Path.Combine(folder, "report.ps")
        main.PrintForm.PrintAction = Drawing.Printing.PrintAction.PrintToFile
        main.PrintForm.PrintFileName = IO.Path.Combine(folder, "window.png")
        Try
            Using accepter As New DialogCloser(DialogResult.OK)
                main.PrintReportToolStripMenuItem.PerformClick()
                main.PrintToolStripMenuItem.PerformClick()
                Assert.Equal(2, accepter.Texts.Where(Function(t) t.StartsWith("Page Setup: ")).Count())
                ' The window's page setup starts on landscape, and that choice reaches the printout.
                Assert.True(main.PrintForm.PrinterSettings.DefaultPageSettings.Landscape)
            End Using
        Finally
            main.PrintForm.PrintAction = Drawing.Printing.PrintAction.PrintToPrinter
        End Try

        Assert.StartsWith("%!PS", IO.File.ReadAllText(IO.Path.Combine(folder, "report.ps")))
        Using image As New Drawing.Bitmap(IO.Path.Combine(folder, "window.png"))
            ' The window as far as it is on the screen.
            Assert.InRange(image.Width, 1, calc.Width)
            Assert.InRange(image.Height, 1, calc.Height)
        End Using
    End Sub

    <Fact>
    Public Sub SendingAnEnquiryAsksToSaveAnUnsavedCaseFirstAndFallsBackToTheMailClientWhenItCannotBeSent()
        Dim main = hitransp.My.MyProject.Forms.mainform
        main.Show()
        Using closer As New DialogCloser()
            Dim calc = NewCase(main, MuIn)
            main.RunCalculationToolStripMenuItem.PerformClick()
            ' Next from the results page, then from the report page, to the enquiry page.
            calc.NextCalcBtn.PerformClick()
            calc.NextResultsBtn.PerformClick()
            Assert.Same(calc.enquiryTab, calc.TabControl1.SelectedTab)
            calc.contactNameTxt.Text = "Jo Bloggs"
            ' The address check looks for two hidden strings; with the stand-in string table an
            ' address passes when it holds their key texts.
            calc.emailAddressTxt.Text = "jo-1645756939example-1645762911org"
            Dim shown = closer.Texts.Count
            calc.enquiryButton.PerformClick()

            ' The notice that the case is saved first (its texts are hidden strings), then the save
            ' dialog, which the closer cancels; with no file the enquiry is not sent.
            Assert.Equal(2, closer.Texts.Count - shown)
            Assert.StartsWith("-1645756541", closer.Texts(shown))
            Assert.StartsWith("Save the Calculation", closer.Texts(shown + 1))
            Assert.Null(calc.SavedFilename)

            ' Once saved, the message can't be built (its sender's address is a hidden string): the
            ' send reports failure and the mail-client fallback runs, with the cursor back.
            Dim file = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
            IO.File.WriteAllText(file, "case")
            calc.SavedFilename = file
            calc.enquiryButton.PerformClick()
            Assert.DoesNotContain(closer.Texts, Function(t) t.StartsWith("-1645757061"))
            Assert.Equal(Cursors.Default, calc.Cursor)
        End Using
    End Sub
End Class
