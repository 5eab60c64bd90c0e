''' <summary>
''' Drives the main MDI window through its menus as a user would: exit, hiding and showing the
''' strips, arranging calculation windows, clipboard edits, preferences and the About box. Every
''' test goes through ShownMainWindow, which returns the project's shared default instance, so the
''' tests see calculation windows that earlier tests left open. A modal dialog blocks the menu click
''' that opens it. WhenOpen therefore polls for that dialog from a timer that ticks inside the modal
''' loop. Clicks that raise message boxes run inside a DialogCloser.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' After Exit disposes the window, the My.Forms default instance is created anew, so later
    ''' tests still get a live window.
    ''' </summary>
    Private Shared Function ShownMainWindow() As hitransp.mainform
        Dim main = hitransp.My.MyProject.Forms.mainform
        main.Show()
        Return main
    End Function

    ' Acts on the dialog of type T once it is open (its ShowDialog blocks the test until then).
    Private Shared Function WhenOpen(Of T As Form)(ByVal act As Action(Of T)) As Timer
        ' This is a WinForms timer, so its Tick runs on the UI thread while ShowDialog pumps
        ' messages.
        Dim waiter As New Timer With {.Interval = 50}
        AddHandler waiter.Tick,
            Sub()
                Dim dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                If dialog Is Nothing Then Exit Sub
                ' The timer stops before the action runs, so a later tick cannot act a second time
                ' while the action's click is closing the dialog.
                waiter.Stop()
                act(dialog)
            End Sub
        waiter.Start()
        ' The caller disposes the timer with Using, which also ends the polling if the dialog
        ' never opened.
        Return waiter
    End Function

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        Dim main = ShownMainWindow()
        ' Windows that other tests left with changes would ask to save, which the closer cancels.
        For Each calc In main.MdiChildren.OfType(Of hitransp.calcform)()
            calc.ChangesMadeSinceSaved = False
        Next
        Using closer As New DialogCloser()
            main.ExitToolStripMenuItem.PerformClick()
        End Using
        ' Closing the main window through Exit disposes it.
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub ToolbarsAndStatusBarItemsHideAndShowTheirStrips()
        Dim main = ShownMainWindow()
        ' Each item toggles its strip, so the second pair of clicks restores the shared window to
        ' visible strips.
        main.ToolbarsToolStripMenuItem.PerformClick()
        main.StatusBarToolStripMenuItem.PerformClick()
        Assert.False(main.ToolStrip.Visible)
        Assert.False(main.StatusStrip.Visible)
        main.ToolbarsToolStripMenuItem.PerformClick()
        main.StatusBarToolStripMenuItem.PerformClick()
        Assert.True(main.ToolStrip.Visible)
        Assert.True(main.StatusStrip.Visible)
    End Sub

    <Fact>
    Public Sub ArrangeItemsLayOutTheCalculationWindows()
        Dim main = ShownMainWindow()
        ' Each new calculation window shows the activation message; the closer clicks it away.
        Using closer As New DialogCloser()
            main.NewCalculationToolStripMenuItem.PerformClick()
            main.NewCalculationToolStripMenuItem.PerformClick()
            ' The test takes the last two entries as the windows it has just opened, whatever
            ' windows earlier tests left open.
            Dim first = main.MdiChildren(main.MdiChildren.Length - 2)
            Dim second = main.MdiChildren(main.MdiChildren.Length - 1)

            main.TileVerticalToolStripMenuItem.PerformClick()
            Assert.NotEqual(first.Left, second.Left)
            Assert.Equal(first.Top, second.Top)

            main.TileHorizontalToolStripMenuItem.PerformClick()
            Assert.Equal(first.Left, second.Left)
            Assert.NotEqual(first.Top, second.Top)

            main.CascadeToolStripMenuItem.PerformClick()
            Assert.NotEqual(first.Left, second.Left)
            Assert.NotEqual(first.Top, second.Top)
        End Using
    End Sub

    <Fact>
    Public Sub CutCopyAndPasteMoveTextThroughTheClipboardInACalculationWindow()
        Dim main = ShownMainWindow()
        Using closer As New DialogCloser()
            main.NewCalculationToolStripMenuItem.PerformClick()
            Dim calc = DirectCast(main.ActiveMdiChild, hitransp.calcform)
            ' The calculation window's own page steps lead to the enquiry page and its name box,
            ' whose edits run no validation (which stops at a hidden string).
            For page = 1 To 6
                calc.MoveNextTab()
            Next
            ' Focus returns True only when the box can take focus, which confirms the page steps
            ' made it visible.
            Assert.True(calc.contactNameTxt.Focus())
            calc.contactNameTxt.Text = "Case A"
            ' Selecting all lets Copy and Cut take the whole text.
            calc.contactNameTxt.SelectAll()

            ' Copy runs before Cut, so the clipboard check does not depend on Cut.
            main.CopyToolStripMenuItem.PerformClick()
            Assert.Equal("Case A", Clipboard.GetText())
            main.CutToolStripMenuItem.PerformClick()
            Assert.Equal("", calc.contactNameTxt.Text)
            main.PasteToolStripMenuItem.PerformClick()
            Assert.Equal("Case A", calc.contactNameTxt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PreferencesOkSavesTheChosenUnitSystem()
        Dim main = ShownMainWindow()
        ' The user setting is saved here and restored in Finally, so the test leaves the stored
        ' default unchanged.
        Dim before = hitransp.My.Settings.DefaultUnitMeasure
        Using chooser = WhenOpen(Of hitransp.preferencesform)(
            Sub(prefs)
                ' Index 1 is the entry the assertion expects to match UnitSystemNames(1).
                prefs.StoredUnitMeasureCombo.SelectedIndex = 1
                prefs.OKCmd.PerformClick()
            End Sub)
            ' This click returns only after OK has closed the dialog.
            main.ProgramPreferencesToolStripMenuItem.PerformClick()
        End Using
        Try
            Assert.Equal(hitransp.UnitConversion.UnitSystemNames(1), hitransp.My.Settings.DefaultUnitMeasure)
        Finally
            hitransp.My.Settings.DefaultUnitMeasure = before
            hitransp.My.Settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheLicenceFromTheSettings()
        Dim main = ShownMainWindow()
        Dim licence As String = Nothing
        Using reader = WhenOpen(Of hitransp.AboutBox1)(
            Sub(about)
                ' The label is read inside the callback, before OK closes the box.
                licence = about.LicensedToLbl.Text
                about.OK_Button.PerformClick()
            End Sub)
            main.AboutToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("Licensed to: " & vbCrLf & "Customer Number: 0", licence)
    End Sub
End Class
