''' <summary>
''' The calculation window's inputs: entry, validation, one field's unit, the unit system,
''' and the wall temperature and wall viscosity options. Validation reads a property whose name is a
''' hidden string and so throws MissingMemberException; the tests check what runs up to
''' that point.
''' </summary>
Public Class InputTests

    Private Shared ReadOnly Main As hitransp.mainform = hitransp.My.MyProject.Forms.mainform

    ''' <summary>
    ''' File New, as the user opens a calculation window (its activation shows a message box).
    ''' </summary>
    Private Shared Function NewCalc() As hitransp.calcform
        Main.Show()
        Using closer As New DialogCloser()
            Main.NewCalculationToolStripMenuItem.PerformClick()
        End Using
        Return DirectCast(Main.ActiveMdiChild, hitransp.calcform)
    End Function

    Private Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {args})
    End Sub

    ''' <summary>
    ''' Types a value into a box as a user does: its text, a key press and a key up. Returns what
    ''' stopped the key-up handler (the validation at its end), or Nothing.
    ''' </summary>
    Private Shared Function TypeInto(ByVal box As TextBox, ByVal text As String) As Exception
        box.Text = text
        Raise(box, "OnKeyPress", New KeyPressEventArgs(text.Last()))
        Try
            Raise(box, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Catch ex As Reflection.TargetInvocationException
            Return ex.InnerException
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs a unit-system menu item, presses the given button of the UnitSelector it shows, and lets a
    ''' DialogCloser close the message boxes that follow. Returns what the click threw, or Nothing.
    ''' </summary>
    Private Shared Function ChooseUnits(ByVal item As ToolStripItem, ByVal choice As String, ByVal texts As List(Of String)) As Exception
        Dim closer As DialogCloser = Nothing
        Dim chooser As New Timer With {.Interval = 20}
        AddHandler chooser.Tick, Sub()
                                     Dim selector = Application.OpenForms.OfType(Of hitransp.UnitSelector)().FirstOrDefault()
                                     If selector IsNot Nothing Then
                                         chooser.Stop()
                                         closer = New DialogCloser()
                                         selector.Controls.OfType(Of Button)().First(Function(b) b.Text = choice).PerformClick()
                                     End If
                                 End Sub
        chooser.Start()
        Try
            item.PerformClick()
            Return Nothing
        Catch ex As Exception
            Return ex
        Finally
            chooser.Dispose()
            If closer IsNot Nothing Then
                texts.AddRange(closer.Texts)
                closer.Dispose()
            End If
        End Try
    End Function

    ' Entry

    <Fact>
    Public Sub TypedValuesAreStoredInTheStoredUnitsAndMarkTheCaseChanged()
        Dim calc = NewCalc()
        ' The window shows imperial units, as the case importers set them.
        calc.UnitsPerCalc = hitransp.UnitConversion.UnitSystemNames(1)
        calc.InitializeDefaultUnits()
        Assert.False(calc.ChangesMadeSinceSaved)

        ' Each key-up stores the value first; the validation after it stops at the hidden name.
        Assert.IsType(Of MissingMemberException)(TypeInto(calc.TubeODTxt, "1"))
        TypeInto(calc.TubeLengthTxt, "10")
        TypeInto(calc.inletTempTxt, "212")
        TypeInto(calc.allowedPresDropTubesideTxt, "14.5")
        TypeInto(calc.foulingResistanceTxt, "0.001")
        Assert.Throws(Of MissingMemberException)(Sub() calc.caseDescTxt.Text = "Case A")

        Assert.Equal(25.4, CDbl(calc.TubeOD), 2)
        Assert.Equal(3.048, CDbl(calc.TubeLength), 3)
        Assert.Equal(100.0, CDbl(calc.InletTempTubeside), 1)
        Assert.Equal(100.0, CDbl(calc.AllowTubesidePresDrop), 0)
        Assert.Equal(0.00017611, CDbl(calc.FoulingResistTube), 7)
        Assert.Equal("Case A", calc.CaseDescription)
        Assert.True(calc.ChangesMadeSinceSaved)
    End Sub

    ' Validation

    <Fact>
    Public Sub AnOutOfRangeAndAnEmptyFieldKeepCalculateDisabledButValidationStopsBeforeMarkingThem()
        Dim calc = NewCalc()
        ' Calculation tests set Calculate enabled to stand for valid inputs; start from disabled.
        Main.CalculationButtonsEnabled = False

        ' 100 mm is above the tube OD limit of 42 mm, and the wall thickness stays empty. The first
        ' check of PerformValidation throws, so no field is marked and Calculate keeps its state.
        Assert.IsType(Of MissingMemberException)(TypeInto(calc.TubeODTxt, "100"))
        Assert.Equal(String.Empty, calc.ErrorProvider1.GetError(calc.TubeODTxt))
        Assert.Equal(String.Empty, calc.ErrorProvider1.GetError(calc.WallThicknessTxt))
        Assert.False(Main.CalculationButtonsEnabled)
    End Sub

    ' One field's unit

    <Fact>
    Public Sub ClickingAUnitLabelFindsNoValueBoxAndLeavesTheField()
        Dim calc = NewCalc()
        TypeInto(calc.TubeODTxt, "25")
        Dim unitShown = calc.TubeODUnitsLbl.Text

        ' EditLabelValue looks for a box named as the label less Prefix plus "_"; the value boxes
        ' carry the names ParseInputValues compares, so the pairing finds none.
        Using closer As New DialogCloser()
            Raise(calc.TubeODUnitsLbl, "OnClick", EventArgs.Empty)
            ' The missing-component message alone: the click ends there.
            Assert.Single(closer.Texts)
        End Using
        Assert.Equal("25", calc.TubeODTxt.Text)
        Assert.Equal(unitShown, calc.TubeODUnitsLbl.Text)
        Assert.Equal(25.0, CDbl(calc.TubeOD), 3)
    End Sub

    <Fact>
    Public Sub TheUnitDialogConvertsTheStoredKilopascalsToThePickedUnit()
        Dim calc = NewCalc()
        TypeInto(calc.allowedPresDropTubesideTxt, "250")
        Dim dialog As New hitransp.UnitConverterDialog(calc)

        ' As EditLabelValue calls it, with the box name under which ReadCalcFormValue knows the
        ' allowable pressure drop.
        dialog.InitializeUnits(hitransp.StringTable.GetString(-1645766963), calc.allowedPresDropTubesideUnitsLbl.Text, CStr(calc.allowedPresDropTubesideUnitsLbl.Tag), 250)
        dialog.ComboBox1.Text = hitransp.UnitConversion.UnitCodeToName(hitransp.UnitConversion.UnitCode.SI_bar)
        Raise(dialog.ConvertButtonCmd, "OnClick", EventArgs.Empty)

        Assert.True(dialog.IsConfirmed())
        Assert.Equal(2.5, CDbl(dialog.GetResultValue()), 3)
    End Sub

    ' Unit system

    <Fact>
    Public Sub ResettingTheUnitSystemShowsTheNewSystemsUnits()
        Dim calc = NewCalc()
        Dim texts As New List(Of String)

        Assert.IsType(Of MissingMemberException)(ChooseUnits(Main.USUnitsMenuItem, "Reset values", texts))

        Assert.Equal(hitransp.UnitConversion.UnitSystemNames(1), calc.UnitsPerCalc)
        Assert.Equal(hitransp.UnitConversion.UnitCodeToName(hitransp.UnitConversion.UnitCode.ENG_in), calc.TubeODUnitsLbl.Text)
        Assert.Equal(hitransp.UnitConversion.UnitCodeToName(hitransp.UnitConversion.UnitCode.ENG_ft), calc.TubeLengthUnitsLbl.Text)
        Assert.Equal(hitransp.UnitConversion.UnitCodeToName(hitransp.UnitConversion.UnitCode.ENG_F), calc.inletTempUnitsLbl.Text)
        Assert.Equal(hitransp.UnitConversion.UnitCodeToName(hitransp.UnitConversion.UnitCode.ENG_psi), calc.allowedPresDropTubesideUnitsLbl.Text)
    End Sub

    <Fact>
    Public Sub ConvertingTheUnitSystemKeepsEachValuesSizeButCannotRewriteTheFields()
        Dim calc = NewCalc()
        TypeInto(calc.TubeODTxt, "25")
        Dim texts As New List(Of String)

        Assert.IsType(Of MissingMemberException)(ChooseUnits(Main.USToolStripMenuItem, "Convert values", texts))

        Assert.Equal(hitransp.UnitConversion.UnitSystemNames(1), calc.UnitsPerCalc)
        Assert.Equal(25.0, CDbl(calc.TubeOD), 3)
        ' FormatTaggedControls pairs each unit label with its box as EditLabelValue does and finds
        ' none: each group of labels ends in an error message, and box and label stay in millimetres.
        Assert.NotEmpty(texts)
        Assert.All(texts, Sub(t) Assert.StartsWith("Error!", t))
        Assert.Equal("25", calc.TubeODTxt.Text)
        Assert.Equal(hitransp.UnitConversion.UnitCodeToName(hitransp.UnitConversion.UnitCode.SI_mm), calc.TubeODUnitsLbl.Text)
    End Sub

    ' Wall temperature and wall viscosity

    <Fact>
    Public Sub TheOptionsSwitchTheWallFieldsBetweenUserAndProgramValues()
        Dim calc = NewCalc()

        Assert.Throws(Of MissingMemberException)(Sub() calc.wallTempProgSetOpt.PerformClick())
        Assert.True(calc.ProcessOptWalltempProgramSet)
        Assert.True(calc.wallTempPanel1.Enabled)
        Assert.True(calc.wallTempPanel2.Enabled)
        Assert.True(calc.inletWallTempTxt.ReadOnly)
        Assert.True(calc.outletWallTempTxt.ReadOnly)
        ' ValidateAndComputeTubeside would fill in the wall temperatures, but it stops at its first check.
        Assert.Equal(String.Empty, calc.inletWallTempTxt.Text)

        Assert.Throws(Of MissingMemberException)(Sub() calc.wallViscoUserSetOpt.PerformClick())
        Assert.False(calc.PropOptWallViscoProgramset)
        Assert.False(calc.fluidViscWallInletTxt.ReadOnly)
        Assert.False(calc.fluidViscWallOutletTxt.ReadOnly)
    End Sub
End Class
