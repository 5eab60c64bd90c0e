''' <summary>
''' Writes cases to disk through the main form's SaveCalc and reads them back through OpenCalc or
''' the Recent Documents menu. The tests check that field values, units and the file name survive,
''' that a file failing the schema opens no window, and that a recent entry whose file is gone is
''' dropped. SaveCalc(False) is given no window, so SaveAndClose calls it while calc is still the
''' child that NewCalc left active. Each test writes into its own folder from TempFolder, and the
''' two tests that save take their file off RecentFilesList at the end.
''' </summary>
Public Class CaseFileTests

    ''' <summary>
    ''' The cast takes the active MDI child to be the window File New just opened.
    ''' </summary>
    Private Shared Function NewCalc(ByVal main As hitransp.mainform) As hitransp.calcform
        main.NewCalculationToolStripMenuItem.PerformClick()
        Return DirectCast(main.ActiveMdiChild, hitransp.calcform)
    End Function

    ' Saves the active case to FileName as the close prompt does (SaveCalc(False) on a case that
    ' has its file already), then closes its window.
    Private Shared Sub SaveAndClose(ByVal main As hitransp.mainform, ByVal calc As hitransp.calcform, ByVal FileName As String)
        ' Setting the path and SavedYet before SaveCalc(False) gives the save its target file; the
        ' window is closed only after the save returns.
        calc.SavedFilename = FileName
        calc.SavedYet = True
        main.SaveCalc(False)
        calc.Close()
    End Sub

    Private Shared Function TempFolder() As String
        ' The GUID in format N (32 hex digits, no hyphens) gives each call a folder of its own,
        ' and CreateDirectory makes the shared CaseFileTests parent as well, so files from
        ' different calls don't meet.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "CaseFileTests", Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function

    <Fact>
    Public Sub ACaseWithEveryFieldSetIsSavedAndReopensWithTheSameValues()
        Dim main = hitransp.My.MyProject.Forms.mainform
        main.Show()
        Dim file = IO.Path.Combine(TempFolder(), "Full Case.hvd")
        Using closer As New DialogCloser()
            Dim calc = NewCalc(main)
            ' Typing into the boxes runs validation, which stops at a hidden string; the values
            ' are set in the form's stored fields, where the input handlers put them.
            With calc
                .CaseDescription = "Crude preheat" : .FluidName = "Crude" : .JobRunNumber = "J-7" : .ItemNumber = "E-101"
                .RemarksSpec = "Spare bundle" : .BundleType = "U-tube" : .HitranPartNum = "PN-42" : .MaterialRequired = "316L"
                .TotalFlowRate = 12.5 : .AllowTubesidePresDrop = 70 : .NozzlePresDrop = 8.25
                .InletTempShellside = 180 : .OutletTempShellside = 120 : .InletTempTubeside = 30 : .OutletTempTubeside = 95.5
                .InletWallTemp = 60 : .OutletTempWall = 110 : .ShellsideFlowDirection = "Counter"
                .ShellsideHTC = 1500 : .TubesideHTC = 900 : .FoulingResistShell = 0.0002 : .FoulingResistTube = 0.0003
                .FoulingTendency = "High" : .FoulingType = "Coking"
                .NumTubePassesBundle = 4 : .TubeOD = 19.05 : .WallThickness = 2.11 : .TotalTubesBundle = 320 : .TubeLength = 6.1
                .DensityInlet = 850 : .SpecificHeatInlet = 2.1 : .FluidViscosityInlet = 3.2 : .ConductivityInlet = 0.13
                .DensityOutlet = 800 : .SpecificHeatOutlet = 2.4 : .FluidViscosityOutlet = 1.1 : .ConductivityOutlet = 0.12
                .FluidViscoWallInlet = 2.2 : .FluidViscoWallOutlet = 0.9
                .UnitsPerCalc = "(SI)" : .ProcessOptWalltempProgramSet = True : .PropOptWallViscoProgramset = True
                ' Each unit is stored from its label as the case is saved; two viscosity labels differ.
                .tubesideOutletFluidViscUnitsLbl.Text = "cP" : .fluidViscWallOutletUnitsLbl.Text = "Pa s"
            End With
            SaveAndClose(main, calc, file)

            ' OpenCalc leaves the reopened case as the active MDI child; NotSame shows it is a new
            ' window and not the closed one.
            main.OpenCalc(file)
            Dim reopened = DirectCast(main.ActiveMdiChild, hitransp.calcform)
            Assert.NotSame(calc, reopened)
            Assert.Equal(file, reopened.SavedFilename)
            ' GetFields with no flags returns only public fields; of those, names starting with an
            ' underscore and types other than String, Single, Integer and Boolean are skipped.
            ' Each value is compared as text with its field name in front, so a mismatch names the
            ' field; a Nothing string and an empty one both print as empty and count as equal.
            For Each field In GetType(hitransp.calcform).GetFields().Where(Function(f) Not f.Name.StartsWith("_") AndAlso
                    {GetType(String), GetType(Single), GetType(Integer), GetType(Boolean)}.Contains(f.FieldType))
                ' Fields listed in NotCarried are skipped, since the file does not bring them
                ' back.
                If NotCarried.Contains(field.Name) Then Continue For
                Assert.Equal(field.Name & " " & Convert.ToString(field.GetValue(calc)), field.Name & " " & Convert.ToString(field.GetValue(reopened)))
            Next
            Assert.Equal("(SI)", reopened.UnitsPerCalc)
            ' The units are stored from the labels set before saving, so the two viscosity units
            ' that differ, cP and Pa s, must come back as typed.
            Assert.Equal("cP", reopened.FluidViscosityOutlet_Units)
            Assert.Equal("Pa s", reopened.FluidViscoWallOutlet_Units)
            reopened.Close()
        End Using
        ' Removing the entry keeps this file out of the recent list, whose first item another test
        ' reads.
        main.RecentFilesList.RemoveFile(file)
    End Sub

    ' Fields of the form that the case file does not carry back (written only, or not written).
    Private Shared ReadOnly NotCarried As String() = {"AppNameOutput", "UnitType", "FlowDirectionFirstPass", "PDTotaltubePlainImported",
        "TubeWallResistance", "TubesideMeanTempInlet", "TubesideMeanTempOutlet", "NumShellsParallel", "NumShellsSeries", "TubePitch",
        "AreaRatioFinBare", "FinEfficiency", "UnheatedUnfinnedLength", "NoBundlesinBay", "NoBaysinParallel", "GeometryOptTubeside",
        "ReynoldsInlet", "ReynoldsOutlet", "PrandtlInlet", "PrandtlOutlet", "RatingEnabled", "TubesideHTChiTRAN", "TotalPresDrophiTRAN",
        "HeatingOrCoolingCase"}

    <Fact>
    Public Sub AFileThatFailsTheSchemaIsRefusedWithNoWindowLeft()
        Dim main = hitransp.My.MyProject.Forms.mainform
        main.Show()
        Dim file = IO.Path.Combine(TempFolder(), "Other.hvd")
        ' The file is well-formed XML, but the schema refuses it.
        IO.File.WriteAllText(file, "<?xml version=""1.0""?><Case><CaseDescription>Old names</CaseDescription></Case>")
        ' The count of open windows taken before opening is compared afterwards, to show that no
        ' half-loaded window stays open.
        Dim windows = main.MdiChildren.Length
        Using closer As New DialogCloser()
            main.OpenCalc(file)
        End Using
        Assert.Equal(windows, main.MdiChildren.Length)
        Assert.DoesNotContain(main.RecentDocumentsToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem)(), Function(i) i.Text.EndsWith("Other.hvd"))
    End Sub

    <Fact>
    Public Sub ASavedCaseIsOnTheRecentListAndItsItemReopensIt()
        Dim main = hitransp.My.MyProject.Forms.mainform
        main.Show()
        ' Upper and lower case in the path: it must be kept to find the file again.
        Dim file = IO.Path.Combine(TempFolder(), "Recent Case.hvd")
        Using closer As New DialogCloser()
            Dim calc = NewCalc(main)
            calc.CaseDescription = "From the recent list"
            SaveAndClose(main, calc, file)

            ' The save put this file first in the recent list, and the item's text ends with the
            ' file name in the same case as the path.
            Dim item = main.RecentDocumentsToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem)().First()
            Assert.EndsWith("Recent Case.hvd", item.Text)
            item.PerformClick()
            Dim reopened = DirectCast(main.ActiveMdiChild, hitransp.calcform)
            Assert.NotSame(calc, reopened)
            Assert.Equal(file, reopened.SavedFilename)
            Assert.Equal("From the recent list", reopened.CaseDescription)
            reopened.Close()
        End Using
        ' The file is taken off the recent list again, so the first item in later tests is not
        ' this file.
        main.RecentFilesList.RemoveFile(file)
    End Sub

    <Fact>
    Public Sub AMissingRecentFileIsDroppedWhenItsItemIsClicked()
        Dim main = hitransp.My.MyProject.Forms.mainform
        main.Show()
        Dim file = IO.Path.Combine(TempFolder(), "Gone.hvd")
        ' The folder exists but Gone.hvd is never written, so the recent entry points at a missing
        ' file; the click below expects it to be the first item.
        main.RecentFilesList.AddFile(file)
        Dim windows = main.MdiChildren.Length
        Using closer As New DialogCloser()
            main.RecentDocumentsToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem)().First().PerformClick()
            Assert.Equal(windows, main.MdiChildren.Length)
        End Using
        ' After the click the entry is gone from the menu, and the unchanged window count above
        ' shows that no window opened for it.
        Assert.DoesNotContain(main.RecentDocumentsToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem)(), Function(i) i.Text.EndsWith("Gone.hvd"))
    End Sub
End Class
