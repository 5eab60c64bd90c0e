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
        MyMrulist = New RecentFilesMenu(Application.ProductName, ToolStripMenuItem17, 8)
        MyMrulist.AddListener(AddressOf OpenCalcFile)
        GetToolStripLabel03().Text = T1_0reference_data.StandardSpecNumText
        GetToolStripLabel04().Text = T1_0reference_data.StandardTubeSpecText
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

    Private Sub NewCalculationClick(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem08.Click, ToolStripButton01.Click
        NewCalculationForm()
    End Sub

    Private Sub ExitClick(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem03.Click
        Me.Close()
    End Sub

    Private Sub ToggleStatusBar(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem35.Click
        If ToolStripMenuItem35.Checked Then
            StatusStrip.Show()
        Else
            StatusStrip.Hide()
        End If
    End Sub

    Private Sub ArrangeClick(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem10.Click, ToolStripMenuItem11.Click, ToolStripMenuItem12.Click
        If sender Is ToolStripMenuItem10 Then
            LayoutMdi(MdiLayout.Cascade)
        ElseIf sender Is ToolStripMenuItem11 Then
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

    Private Sub CutClick(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem19.Click
        Dim Target As TextBoxBase = FocusedTextBox()
        If Target IsNot Nothing Then Target.Cut()
    End Sub

    Private Sub CopyClick(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem20.Click
        Dim Target As TextBoxBase = FocusedTextBox()
        If Target IsNot Nothing Then Target.Copy()
    End Sub

    Private Sub PasteClick(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem21.Click
        Dim Target As TextBoxBase = FocusedTextBox()
        If Target IsNot Nothing Then Target.Paste()
    End Sub

    Private Sub AboutClick(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem05.Click
        Dim AboutForm As New AboutBox1
        AboutForm.ShowDialog()
        AboutForm.Dispose()
    End Sub

    Private Sub CheckForUpdatesClick(ByVal sender As Object, ByVal e As EventArgs) Handles HelpHeadsMenuItem.Click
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

    Private Function GetToolStripLabel03() As ToolStripLabel
        Return ToolStripLabel03
    End Function

    Private Function GetToolStripLabel04() As ToolStripLabel
        Return ToolStripLabel04
    End Function

    ' Other names the code uses for this window's parts.
    Private ReadOnly Property RecentFilesList As RecentFilesMenu
        Get
            Return MyMrulist
        End Get
    End Property

    Private ReadOnly Property FormPrintDocument As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
        Get
            Return PrintForm
        End Get
    End Property

    Private ReadOnly Property ContinueCalcInHTPButton As ToolStripDropDownButton
        Get
            Return ToolStripDropDownButton
        End Get
    End Property

    Private ReadOnly Property frmTOC As SplashScreen1
        Get
            Return mySplashScreen
        End Get
    End Property

    ' The level-1 calculation tool strip. This window has none of its own (its one tool strip holds
    ' New, Open, Save, Help and the steps, which every level uses), so the strip a calculation
    ' window shows or hides is not placed on it.
    Friend ReadOnly CalcToolStrip As New ToolStrip

    Friend ReadOnly Property CalculationToolBar As ToolStrip
        Get
            Return ToolStrip
        End Get
    End Property

    Friend ReadOnly Property CalculationButtonsToolBar As ToolStrip
        Get
            Return ToolStrip
        End Get
    End Property

    Friend ReadOnly Property ViewStandardCalcsToolStripMenuItem As ToolStripMenuItem
        Get
            Return ToolStripMenuItem07
        End Get
    End Property
End Class
