Partial Public Class mainform

    ''' <summary>
    ''' The attribute of a case-file element that holds the value's units (see ReadUnitsAttribute).
    ''' </summary>
    Private Const TextAttribute As String = "Units"

    ''' <summary>
    ''' Opens a new, empty calculation window in this window. It becomes the active MDI child, which
    ''' is how the callers find it. It starts in the unit system chosen in the preferences, or in the
    ''' first one (the units the window stores its values in) when none is chosen.
    ''' </summary>
    Public Sub NewCalculationForm()
        Dim NewCalc As New calcform()
        NewCalc.MdiParent = Me
        If My.Settings.DefaultUnitMeasure.Length > 0 Then
            NewCalc.UnitsPerCalc = My.Settings.DefaultUnitMeasure
        Else
            NewCalc.UnitsPerCalc = UnitConversion.UnitSystemNames(0)
        End If
        NewCalc.Show()
        NewCalc.InitializeDefaultUnits()
    End Sub

    ''' <summary>
    ''' Shows the splash, builds the recent-files list under File, Recent and fills the status bar.
    ''' </summary>
    Private Sub MainformLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        mySplashScreen.Show()
        RecentFilesList = New RecentFilesMenu(Application.ProductName, RecentDocumentsToolStripMenuItem, 8)
        RecentFilesList.AddListener(AddressOf OpenCalcFile)
        CustNameLbl.Text = SpecificationTexts.StandardSpecNumText
        CustNumberLbl.Text = SpecificationTexts.StandardTubeSpecText
    End Sub

    Private Sub CloseSplash() Handles mySplashScreen.TimerExpired
        mySplashScreen.Close()
    End Sub

    ''' <summary>
    ''' The calculation windows close first, each asking to save its changes; the settings are
    ''' saved as the program ends.
    ''' </summary>
    Private Sub MainformClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.Save()
    End Sub

    Private Sub NewCalculationClick(ByVal sender As Object, ByVal e As EventArgs) Handles NewCalculationToolStripMenuItem.Click, NewBtn.Click
        NewCalculationForm()
    End Sub

    Private Sub ExitClick(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ToggleStatusBar(ByVal sender As Object, ByVal e As EventArgs) Handles StatusBarToolStripMenuItem.Click
        If StatusBarToolStripMenuItem.Checked Then
            StatusStrip.Show()
        Else
            StatusStrip.Hide()
        End If
    End Sub

    Private Sub ArrangeClick(ByVal sender As Object, ByVal e As EventArgs) Handles CascadeToolStripMenuItem.Click, TileVerticalToolStripMenuItem.Click, TileHorizontalToolStripMenuItem.Click
        If sender Is CascadeToolStripMenuItem Then
            LayoutMdi(MdiLayout.Cascade)
        ElseIf sender Is TileVerticalToolStripMenuItem Then
            LayoutMdi(MdiLayout.TileVertical)
        Else
            LayoutMdi(MdiLayout.TileHorizontal)
        End If
    End Sub

    ''' <summary>
    ''' The text box that has the focus in the active calculation window, or Nothing.
    ''' </summary>
    Private Function FocusedTextBox() As TextBoxBase
        Dim ActiveCalc = DirectCast(ActiveMdiChild, calcform)
        If ActiveCalc Is Nothing Then Return Nothing
        Dim Focused As Control = ActiveCalc.ActiveControl
        Do While TypeOf Focused Is ContainerControl
            Focused = DirectCast(Focused, ContainerControl).ActiveControl
        Loop
        Return TryCast(Focused, TextBoxBase)
    End Function

    Private Sub CutClick(ByVal sender As Object, ByVal e As EventArgs) Handles CutToolStripMenuItem.Click
        Dim Target As TextBoxBase = FocusedTextBox()
        If Target IsNot Nothing Then Target.Cut()
    End Sub

    Private Sub CopyClick(ByVal sender As Object, ByVal e As EventArgs) Handles CopyToolStripMenuItem.Click
        Dim Target As TextBoxBase = FocusedTextBox()
        If Target IsNot Nothing Then Target.Copy()
    End Sub

    Private Sub PasteClick(ByVal sender As Object, ByVal e As EventArgs) Handles PasteToolStripMenuItem.Click
        Dim Target As TextBoxBase = FocusedTextBox()
        If Target IsNot Nothing Then Target.Paste()
    End Sub

    Private Sub AboutClick(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim AboutForm As New AboutBox1
        AboutForm.ShowDialog()
        AboutForm.Dispose()
    End Sub

    Private Sub CheckForUpdatesClick(ByVal sender As Object, ByVal e As EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        Utilities.CheckForUpdates(True)
    End Sub

    ''' <summary>
    ''' Saves the active calculation. The file name is asked for when ShowSaveDialog is set or when
    ''' the case has never been saved; otherwise the case goes back to its own file.
    ''' </summary>
    Public Sub SaveCalc(ByVal ShowSaveDialog As Boolean)
        Dim ActiveCalc = DirectCast(ActiveMdiChild, calcform)
        If ActiveCalc Is Nothing Then Exit Sub

        Dim Filename As String = ActiveCalc.SavedFilename
        If ShowSaveDialog OrElse Not ActiveCalc.SavedYet OrElse String.IsNullOrEmpty(Filename) Then
            SaveFileDialog.Filter = "Calculation files (*.hvd)|*.hvd|All files (*.*)|*.*"
            SaveFileDialog.Title = "Save the Calculation"
            SaveFileDialog.DefaultExt = "hvd"
            SaveFileDialog.FileName = ActiveCalc.Text
            If Not String.IsNullOrEmpty(My.Settings.HITFileDirectory) Then
                SaveFileDialog.InitialDirectory = My.Settings.HITFileDirectory
            End If
            If SaveFileDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            Filename = SaveFileDialog.FileName
        End If

        SaveCalcReport(Filename, ActiveCalc)
        ActiveCalc.SavedFilename = Filename
        ActiveCalc.SavedYet = True
        ActiveCalc.ChangesMadeSinceSaved = False
        My.Settings.HITFileDirectory = System.IO.Path.GetDirectoryName(Filename)
        RecentFilesList.AddFile(Filename)
    End Sub

    ''' <summary>
    ''' Writes one case-file element holding the value, with its units in the TextAttribute
    ''' attribute (spaces as underscores, as ReadUnitsAttribute reads them back).
    ''' </summary>
    Private Sub writeelement(ByVal writer As System.Xml.XmlWriter, ByVal ElementName As String, ByVal Value As String, ByVal Units As String)
        writer.WriteStartElement(ElementName)
        If Not String.IsNullOrEmpty(Units) Then writer.WriteAttributeString(TextAttribute, Replace(Units, " ", "_"))
        writer.WriteString(Value)
        writer.WriteEndElement()
    End Sub

    ' The level-1 calculation tool strip. This window has none of its own (its one tool strip holds
    ' New, Open, Save, Help and the steps, which every level uses), so the strip a calculation
    ' window shows or hides is not placed on it.
    Friend ReadOnly CalcToolStrip As New ToolStrip
End Class
