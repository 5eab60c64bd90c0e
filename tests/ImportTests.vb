Public Class ImportTests

    ' An export file in the layout the README states: a title line, the worksheet line "[tran]"
    ' that marks the file, then one row per value with its label, value and unit.
    Private Shared Function WriteExportFile(ByVal secondLine As String) As String
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim file = IO.Path.Combine(folder, "case.txt")
        IO.File.WriteAllLines(file, {
            "Export of case 7",
            secondLine,
            "Tube outside diameter" & vbTab & "25.4" & vbTab & "mm",
            "Tube wall thickness" & vbTab & "2.11" & vbTab & "mm",
            "Tube length" & vbTab & "6.1" & vbTab & "m",
            "Tubes per bundle" & vbTab & "324",
            "Tube passes per bundle" & vbTab & "2",
            "Head type" & vbTab & "17",
            "Case description" & vbTab & "Crude cooler",
            "Job/run number" & vbTab & "J-114",
            "Item number" & vbTab & "E-101",
            "Remarks" & vbTab & "rated"})
        Return file
    End Function

    Private Shared Function NewWindows(ByVal main As hitransp.mainform, ByVal before As Form()) As hitransp.calcform()
        Return main.MdiChildren.Except(before).Cast(Of hitransp.calcform)().ToArray()
    End Function

    <Fact>
    Public Sub AnExportFileImportsItsGeometryIntoANewCalculationWindow()
        Dim main = hitransp.My.MyProject.Forms.mainform
        main.Show()
        Dim before = main.MdiChildren
        Using answer As New FileDialogAnswer(WriteExportFile("[tran]"))
            main.ExcelDataToolStripMenuItem.PerformClick()
            ' Under Mono a message box shows its text by drawing it, so only captions and buttons are kept;
            ' "Error" is the caption of the import's refusal and read-error messages.
            Assert.DoesNotContain("Error: OK", answer.Closer.Texts)
        End Using
        Dim calc = Assert.Single(NewWindows(main, before))
        ' The values land in the window's case fields; copying them on into the boxes
        ' (RetrieveAllFieldsandUnits) stops at the first box's validation, which needs a hidden string.
        Assert.Equal(25.4F, calc.TubeOD)
        Assert.Equal(2.11F, calc.WallThickness)
        Assert.Equal(6.1F, calc.TubeLength)
        Assert.Equal(324, calc.TotalTubesBundle)
        Assert.Equal(2, calc.NumTubePassesBundle)
        Assert.Equal("-1645764168", calc.BundleType)
        Assert.Equal("Crude cooler", calc.CaseDescription)
        Assert.True(calc.ChangesMadeSinceSaved)
    End Sub

    <Fact>
    Public Sub AnExportFileWithoutTheMarkerOnItsSecondLineIsRefusedAndItsWindowClosed()
        Dim main = hitransp.My.MyProject.Forms.mainform
        main.Show()
        Dim before = main.MdiChildren
        Using answer As New FileDialogAnswer(WriteExportFile("[case]"))
            main.ExcelDataToolStripMenuItem.PerformClick()
            Assert.Contains("Error: OK", answer.Closer.Texts)
        End Using
        Assert.Empty(NewWindows(main, before))
        ' The refusal leaves Excel's stand-in in the main window's field; quitting it dropped its workbooks.
        Dim excel = GetType(hitransp.mainform).GetField("_excelApplication", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main)
        Assert.Null(excel.Workbooks)
    End Sub

    <Fact>
    Public Sub TheCaseFileImportEndsInItsErrorMessageAndLeavesNoWindow()
        Dim main = hitransp.My.MyProject.Forms.mainform
        main.Show()
        Dim before = main.MdiChildren
        Using closer As New DialogCloser()
            ' The COM reader's ProgID is a hidden string, so creating it fails before any file dialog.
            main.HTRIXchangerToolStripMenuItem.PerformClick()
            Assert.StartsWith("-1645744009: ", Assert.Single(closer.Texts))
        End Using
        Assert.Empty(NewWindows(main, before))
    End Sub
End Class

''' <summary>
''' Answers the open-file dialog that the program shows with a file name, as a user would: it types
''' the name in the dialog's file-name box and presses Open. The message boxes that follow are closed
''' by a DialogCloser (Closer), which keeps their texts.
''' </summary>
Public NotInheritable Class FileDialogAnswer
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 50}
    Private ReadOnly _fileName As String
    Public Closer As DialogCloser

    Public Sub New(ByVal fileName As String)
        _fileName = fileName
        AddHandler _timer.Tick, AddressOf Answer
        _timer.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            Dim nameBox = f.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
            If f.Modal AndAlso nameBox IsNot Nothing Then
                _timer.Stop()
                Closer = New DialogCloser()
                nameBox.Text = _fileName
                f.AcceptButton.PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
        If Closer IsNot Nothing Then Closer.Dispose()
    End Sub
End Class
