''' <summary>
''' Opens calculation windows through the main form's File New item and checks the first page, the
''' Next and Previous walk through the tab pages, and whether closing asks to save. Each test runs
''' inside a DialogCloser, which answers any modal dialog with Cancel and records its text. Each
''' test closes the windows it opened before that closer is disposed.
''' </summary>
Public Class CalcWindowTests

    ''' <summary>
    ''' Returns the main form's active MDI child, taken to be the window File New just created;
    ''' DirectCast throws if that child is some other kind of form.
    ''' </summary>
    Private Shared Function NewCalculation(ByVal closer As DialogCloser) As hitransp.calcform
        Dim main = hitransp.My.MyProject.Forms.mainform
        main.Show()
        main.NewCalculationToolStripMenuItem.PerformClick()
        Return DirectCast(main.ActiveMdiChild, hitransp.calcform)
    End Function

    <Fact>
    Public Sub FileNewOpensACalculationWindowOnItsIntroductionPage()
        Using closer As New DialogCloser()
            Dim calc = NewCalculation(closer)
            Assert.Equal("-1645770796", calc.TabControl1.SelectedTab.Name)
            Assert.Single(calc.TabControl1.TabPages)
            calc.Close()
        End Using
    End Sub

    <Fact>
    Public Sub NextAndPreviousWalkThePagesInOrder()
        Using closer As New DialogCloser()
            Dim calc = NewCalculation(closer)
            Dim nextButtons = {calc.NextHitranBtn, calc.NextGeometryBtn, calc.NextProcessBtn, calc.NextPropertiesBtn, calc.NextCalcBtn, calc.NextResultsBtn}
            Dim previousButtons = {calc.PrevGeometryBtn, calc.PrevProcessBtn, calc.PrevPropertiesBtn, calc.PrevCalcBtn, calc.PrevResultsBtn, calc.PrevEnquiryBtn}
            Dim pages = {calc.HitranTab, calc.GeometryTab, calc.processTab, calc.propertiesTab, calc.CalcTab, calc.resultsTab, calc.enquiryTab}
            ' Each of the six Next clicks is checked from the page before it: NextHitranBtn leaves
            ' HitranTab (pages 0), and after NextResultsBtn the window is on enquiryTab (pages 6).
            For i = 0 To nextButtons.Length - 1
                Assert.Same(pages(i), calc.TabControl1.SelectedTab)
                nextButtons(i).PerformClick()
            Next
            Assert.Same(pages(6), calc.TabControl1.SelectedTab)
            ' The Previous buttons run from last to first, so PrevEnquiryBtn (index 5) lands on
            ' pages(5), resultsTab, and PrevGeometryBtn (index 0) brings the window back to
            ' HitranTab.
            For i = previousButtons.Length - 1 To 0 Step -1
                previousButtons(i).PerformClick()
                Assert.Same(pages(i), calc.TabControl1.SelectedTab)
            Next
            calc.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ClosingAfterAnEditAsksToSaveAndClosingWithoutOneDoesNot()
        Using closer As New DialogCloser()
            Dim untouched = NewCalculation(closer)
            Dim edited = NewCalculation(closer)
            ' Texts recorded while the two windows opened are cleared, so the Empty check sees
            ' only dialogs shown by closing the untouched window.
            closer.Texts.Clear()
            untouched.Close()
            Assert.True(untouched.IsDisposed)
            Assert.Empty(closer.Texts)

            ' A key typed into a value box marks the case changed (MarkChanged).
            GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(edited.TubeODTxt, {New KeyPressEventArgs("7"c)})
            hitransp.My.MyProject.Forms.mainform.CalculationButtonsEnabled = True
            edited.Close()
            ' The closer answers the save question with Cancel, which keeps the window open and
            ' its case still able to run.
            Assert.Single(closer.Texts)
            Assert.False(edited.IsDisposed)
            Assert.True(hitransp.My.MyProject.Forms.mainform.CalculationButtonsEnabled)
            ' With the flag cleared, the second Close no longer asks to save, so the edited window
            ' is closed before the closer stops.
            edited.ChangesMadeSinceSaved = False
            edited.Close()
        End Using
    End Sub
End Class
