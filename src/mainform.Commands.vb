Imports System.IO
Imports System.Drawing.Printing

Partial Public Class mainform
    Inherits Form

#Region "DLL Customer details"

    'Variables used to store the content of the COM properties


#End Region


#Region "File Open / Check Version"
    Public Sub OpenCalc(Optional ByVal SelectedFilename As String = "")
        'This can be called in four ways:
        'from manual selection of an existing Hit file
        'from manual selection of a Legacy Hit file
        'from double-click on a calc file via Windows explorer (new)
        'from double-click on a Legacy calc file via Windows explorer (new)
        '  -> note that this version of HiT cannot data migrate HITVM5 files
        'for the latter two (explorer), need to pass in a filename as Str 

        Dim TargetCalc As calcform
        Dim HitFilename As String = String.Empty

        Try
            ' A non-empty name comes from an explorer double-click or from OpenCalcFile. An empty
            ' name falls through to the open dialog.
            If SelectedFilename.Length > 0 Then
                'THIS HANDLES AN EXPLORER CALL WHEN  A CALC IS DOUBLE-CLICKED ON

                If FocusOpenDocument(SelectedFilename) Then
                    MessageBox.Show("The selected file appears to be a HiT file but is corrupt" & vbCrLf &
                                    "it cannot be opened.", "hiTRAN file failure", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' Only this path checks for existence, because a name passed in may be stale. A
                ' missing file is also dropped from the recent list.
                If Not New System.IO.FileInfo(SelectedFilename).Exists() Then
                    'Does not exist anymore
                    RecentFilesList.RemoveFile(SelectedFilename)
                    MessageBox.Show("This calculation file no longer appears to exists, it may have been moved or deleted." & vbCrLf &
                                    "It has been removed from the list.", "hiTRAN File Failure", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' The legacy check must come before ValidateXmlFile, because a legacy file leaves
                ' the routine here and is never validated as XML.
                If IsLegacyHitFile(SelectedFilename) Then
                    'Appears to be a legacy file, attempt to open using our partial conversion
                    'For HITVM5+ we have to block the creation... for HITVM4- we can proceed.
                    Me.Cursor = Cursors.WaitCursor
                    ' NewCalculationForm has to run first, because the cast on the next line takes
                    ' whatever is the active MDI child to be the new calcform.
                    NewCalculationForm()
                    TargetCalc = DirectCast(ActiveMdiChild, calcform)
                    TargetCalc.SavedFilename = SelectedFilename
                    ReadInputFileIntoForm(SelectedFilename, TargetCalc)
                    TargetCalc.RetrieveFieldsUnits_OldHITFile()
                    ' Marking the calc unsaved with changes pending means it is treated as not yet
                    ' written in the new format. Legacy files are never added to the recent list.
                    TargetCalc.SavedYet = False
                    TargetCalc.ChangesMadeSinceSaved = True
                    Me.Cursor = Cursors.Default

                    MessageBox.Show("The selected file is from a previous version of hiTRAN VM SP. You can analyse the results but you should note the following:" & vbCrLf &
                                    "1) The geometry in any image will be incorrect." & vbCrLf &
                                    "2) When saved, the calculation will be in the new hiTRAN format, preserving all existing content", "Opening older version file", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                End If

                If ValidateXmlFile(SelectedFilename) Then
                    'Create a new instance of the screen and retrieve the calc
                    Me.Cursor = Cursors.WaitCursor
                    NewCalculationForm()
                    TargetCalc = DirectCast(ActiveMdiChild, calcform)
                    TargetCalc.SavedFilename = SelectedFilename
                    ' The file goes on the recent list before the import, so it stays listed even
                    ' if ImportXmlToCalc throws.
                    RecentFilesList.AddFile(SelectedFilename)
                    ImportXmlToCalc(SelectedFilename, TargetCalc)
                    TargetCalc.RetrieveAllFieldsandUnits()
                    Me.Cursor = Cursors.Default
                End If


            Else
                'THIS IS THE OPEN FILE DIALOG FOR MANUAL SELECTION OF CALCULATION FILENAME 
                Dim HiTOpenFileDialog As OpenFileDialog = OpenFileDialog
                HiTOpenFileDialog.Filter = "HiT calculation files (*.hvd)|*.hvd|All files (*.*)|*.*"
                HiTOpenFileDialog.Title = "Open a Calculation"
                HiTOpenFileDialog.FileName = String.Empty
                HiTOpenFileDialog.DefaultExt = "*.hvd"
                ' With no stored directory, the dialog keeps its own default start folder.
                If Not String.IsNullOrEmpty(My.Settings.HITFileDirectory) Then
                    'Ensure that if a file directory was stored from last file-save operation, it is set as the initial directory
                    HiTOpenFileDialog.InitialDirectory = My.Settings.HITFileDirectory
                End If

                If HiTOpenFileDialog.ShowDialog = DialogResult.OK Then
                    HitFilename = HiTOpenFileDialog.FileName

                    If FocusOpenDocument(HitFilename) Then
                        MessageBox.Show("The selected file appears to be a HiT file but is corrupt" & vbCrLf &
                                        "it cannot be opened.", "hiTRAN file failure", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    If IsLegacyHitFile(HitFilename) Then
                        'Appears to be a legacy file, attempt to open using our partial conversion
                        Me.Cursor = Cursors.WaitCursor
                        NewCalculationForm()
                        TargetCalc = DirectCast(ActiveMdiChild, calcform)
                        TargetCalc.SavedFilename = HitFilename
                        ReadInputFileIntoForm(HitFilename, TargetCalc)
                        TargetCalc.RetrieveFieldsUnits_OldHITFile()
                        TargetCalc.SavedYet = False
                        TargetCalc.ChangesMadeSinceSaved = True
                        Me.Cursor = Cursors.Default

                        MessageBox.Show("The selected file is from a previous version of hiTRAN VM SP. You can analyse the results but you should note the following:" & vbCrLf &
                                        "1) The geometry in any image will be incorrect." & vbCrLf &
                                        "2) When saved, the calculation will be in the new hiTRAN format, preserving all existing content", "Opening older version file", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub

                    End If

                    If ValidateXmlFile(HitFilename) Then
                        'Create a new instance of the screen and retrieve the calc
                        Me.Cursor = Cursors.WaitCursor
                        NewCalculationForm()
                        TargetCalc = DirectCast(ActiveMdiChild, calcform)

                        TargetCalc.SavedFilename = HitFilename
                        RecentFilesList.AddFile(HitFilename)

                        ImportXmlToCalc(HitFilename, TargetCalc)

                        TargetCalc.RetrieveAllFieldsandUnits()
                        Me.Cursor = Cursors.Default
                    Else
                        MessageBox.Show("The selected file appears to be damaged or invalid. It cannot be opened within hiTRAN VM SP", "hiTRAN File Failure", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If

                End If
                HiTOpenFileDialog = Nothing
            End If

            TargetCalc = Nothing

        Catch ex As Exception
            ' Any exception from the helpers or the casts ends the open here with a message; the
            ' cursor is reset and a window made for the file is closed.
            Me.Cursor = Cursors.Default
            If TargetCalc IsNot Nothing Then TargetCalc.Close()
            MessageBox.Show("An ERROR has occurred while attempting to open the selected calc file:" & vbCrLf & ex.Message &
                            vbCrLf & vbCrLf, "Warning", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

#Region "Table of Contents"

    Private Sub OpenCaseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenCaseToolStripMenuItem.Click, OpenBtn.Click
        ' Passing an empty name makes OpenCalc show the file dialog.
        OpenCalc(String.Empty)
    End Sub

#End Region

#Region "Form Control Events"

    Private Sub RefreshUnitsDisplay(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        'We need to manage access to certain menu functions based on what forms are open.
        'We need to inform the user as to which calculation units they will be dealing with.

        'This event will fire when the last child is closed, however it suffers from the normal lag errors where the form property hasn't been reset yet.

        Try
            ' Any MDI child that is not a calcform makes this cast throw, and the catch below
            ' reports it.
            Dim ActiveCalc = DirectCast(ActiveMdiChild, calcform)

            If ActiveCalc Is Nothing Then
                'Disable anything that requires a calculation to be open:
                UnitMainCombo.Enabled = False
                UnitMainCombo.Text = String.Empty
                Exit Sub
            Else
                UnitMainCombo.Enabled = True
                With ActiveCalc
                    ' The button text shows the active calculation's unit system, and it is
                    ' cleared when no calculation is open.
                    UnitMainCombo.Text = .UnitsPerCalc
                End With
                'For this instance rerun the validation of the calculation
                ActiveCalc.PerformValidation()
            End If
            ActiveCalc = Nothing

        Catch ex As Exception

            MessageBox.Show("A problem has been encountered processing an ON ACTIVATE event:" & vbCrLf & ex.Message &
                            vbCrLf & ex.Source, "Warning", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This runs on every repaint of the main form, so the splash screen is closed whenever the
    ''' form paints.
    ''' </summary>
    Private Sub CloseSplashOnPaint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        mySplashScreen.Close()
    End Sub

    ''' <summary>
    ''' VisibleChanged fires on both show and hide, and each time the window is set back to
    ''' maximized.
    ''' </summary>
    Private Sub MaximizeWindow(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Try
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception
            MessageBox.Show("A problem has been encountered processing a FORMACTIVATE event.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

    Private Sub RunCalculationClick(sender As Object, e As EventArgs) Handles RunCalculationToolStripMenuItem.Click, CalcBtn.Click

        Dim ActiveCalc = DirectCast(ActiveMdiChild, calcform)

        If ActiveCalc Is Nothing Then
            Exit Sub
        End If

        ActiveCalc.RunCalculation()
        ActiveCalc = Nothing

    End Sub

#Region " Windows ToolStrip"

    Public ReadOnly Property DLLCustomerNumber() As Int64
        Get
            Return My_DLLCustomerNumber
        End Get
    End Property

    Public ReadOnly Property DLLCustomerName() As String
        Get
            Return My_DLLCustomerName
        End Get
    End Property

    Public ReadOnly Property DLLAuthorisationLevel() As Int32
        Get
            Return My_DLLAuthorisationLevel
        End Get
    End Property

    Public ReadOnly Property DLLVersion() As String
        Get
            Return My_DLLVersion
        End Get
    End Property

    Public Property CalculationButtonsEnabled() As Boolean
        Get

            ' The getter reports RunCalculationToolStripMenuItem only, because its value overwrites the first
            ' read. The setter keeps both controls in step, so they agree whenever the value is
            ' set through this property.
            Dim IsEnabled As Boolean = CalcBtn.Enabled
            IsEnabled = RunCalculationToolStripMenuItem.Enabled

            Return IsEnabled

        End Get
        Set(value As Boolean)

            CalcBtn.Enabled = value
            RunCalculationToolStripMenuItem.Enabled = value

        End Set
    End Property

    Private Sub PrintCalc(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        'Load in the page setup dialog and allow their choice to be saved in preparation for a printout
        Try
            Dim ActiveCalc = DirectCast(ActiveMdiChild, calcform)
            If ActiveCalc Is Nothing Then
                Exit Sub
            Else
                Dim PrinterSetupDialog As New PageSetupDialog
                Dim PrintDocumentSettings As New PrintDocument
                PrinterSetupDialog.Document = PrintDocumentSettings
                ' Landscape is only the starting choice; the user can change it in the dialog.
                PrinterSetupDialog.PageSettings.Landscape = True
                If PrinterSetupDialog.ShowDialog() = DialogResult.OK Then
                    PrintForm.DocumentName = "hiTRAN - " & ActiveCalc.Text

                    PrintForm.PrinterSettings = PrinterSetupDialog.PrinterSettings
                    ' The printout takes the page choices (paper, orientation, margins) from the
                    ' printer settings.
                    PrintForm.PrinterSettings.DefaultPageSettings.PaperSize = PrinterSetupDialog.PageSettings.PaperSize
                    PrintForm.PrinterSettings.DefaultPageSettings.Landscape = PrinterSetupDialog.PageSettings.Landscape
                    PrintForm.PrinterSettings.DefaultPageSettings.Margins = PrinterSetupDialog.PageSettings.Margins

                    ' Printing is skipped without a message when the chosen printer settings are
                    ' not valid.
                    If PrintForm.PrinterSettings.IsValid() Then
                        PrintForm.Form = ActiveCalc

                        'This wait is intended to permit the drawing process to complete before the print command is issued
                        Application.DoEvents()
                        ' DoEvents lets pending paint messages of the calc form run before its
                        ' image is printed.
                        PrintForm.Print()
                    End If
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("A problem has been encountered attempting to print the current calculation form:" & vbCrLf & ex.Message &
                            vbCrLf & vbCrLf, "Warning", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ToggleToolbar(sender As Object, e As EventArgs) Handles ToolbarsToolStripMenuItem.Click
        'turn the visibility of the panel on or off via the menu option.
        If ToolbarsToolStripMenuItem.Checked Then
            ToolStrip.Show()
        Else
            ToolStrip.Hide()
        End If
    End Sub

    Private Sub OpenCalcFile(ByVal FileName As String)

        OpenCalc(FileName)

    End Sub

    Private Sub SendHelpKey(sender As Object, e As EventArgs) Handles HelpIndexToolStripMenuItem.Click, HelpBtn.Click
        ' The key goes to whichever control has focus, as if the user had pressed F1. F2 and F3
        ' below work the same way.
        System.Windows.Forms.SendKeys.Send("{F1}")
    End Sub

    Private Sub SendPreviousStepKey(sender As Object, e As EventArgs) Handles PreviousStepBtn.Click
        System.Windows.Forms.SendKeys.Send("{F2}")
    End Sub

    Private Sub SendNextStepKey(sender As Object, e As EventArgs) Handles NextStepBtn.Click
        System.Windows.Forms.SendKeys.Send("{F3}")
    End Sub

    Private Sub SaveCalcClick(sender As Object, e As EventArgs) Handles SaveCalculationToolStripMenuItem.Click, SaveBtn.Click, SaveAsToolStripMenuItem.Click
        SaveCalc(True)
    End Sub

    Private Sub ChangeUnitsClick(sender As Object, e As EventArgs) Handles SIUnitsMenuItem.Click, USUnitsMenuItem.Click, MKHUnitsMenuItem.Click, SIToolStripMenuItem.Click, USToolStripMenuItem.Click, MKHToolStripMenuItem.Click
        'The link on the main form is tied to whatever calculation is currently displayed 
        'we can therefore get the target and manage the calculation units there.

        Dim TargetCalc = DirectCast(ActiveMdiChild, calcform)

        If TargetCalc IsNot Nothing Then

            Dim SelectedTypeToShift As String
            ' Sender is read late-bound by its name, so each menu item and its toolbar button must
            ' keep these exact names.
            Select Case sender.name
                Case "SIunitsMenu", "SIunitsButton"
                    SelectedTypeToShift = UnitConversion.UnitSystemNames(0)
                Case "SI_DDunitsMenu", "SI_DDunitsButton"
                    SelectedTypeToShift = UnitConversion.UnitSystemNames(2)
                Case "ImperialunitsMenu", "ImperialunitsButton"
                    SelectedTypeToShift = UnitConversion.UnitSystemNames(1)
                ' An unrecognised sender passes an empty unit system to the selector dialog.
                Case Else
                    SelectedTypeToShift = String.Empty
            End Select

            'Read the units system and validate whether it needs to be changed.  If it does review whether there is something that does not convert.
            'if there are no problems mark the new _UnitSystem and nullify the old data.
            Dim Unitbox As New UnitSelector(TargetCalc.Text, TargetCalc.UnitsPerCalc, SelectedTypeToShift)

            Unitbox.ShowDialog()
            Dim ConvertDataShift As Boolean
            Dim InitialiseDataShift As Boolean

            ' If the dialog reports both convert and initialise, only the conversion is carried
            ' out.
            If Unitbox.ConvertValues() Then ConvertDataShift = True
            If Unitbox.InitialiseSystem() Then InitialiseDataShift = True
            Unitbox.Dispose()

            'Note I have used two different routines here in case I need to track why something occured
            'I may not need to do this.
            If ConvertDataShift Then
                'Capture the new UnitsPerCalc
                TargetCalc.UnitsPerCalc = SelectedTypeToShift
                'Convert all details
                TargetCalc.ConvertAllUnitFields()
                'Rerun the validation required to ensure that all arising units are dealt with.
                TargetCalc.PerformValidation()
            ElseIf InitialiseDataShift Then
                'Ensure that all values return to their initialised state
                TargetCalc.UnitsPerCalc = SelectedTypeToShift
                'Initialise the default values for all labels
                TargetCalc.InitializeDefaultUnits()
                'Rerun the validation required to ensure that all arising units are dealt with.
                TargetCalc.PerformValidation()
            End If

            TargetCalc = Nothing

        End If

    End Sub

#End Region

#Region " OldVersionCheck"

    Private Function IsLegacyHitFile(ByVal FileName As String) As Boolean
        'This retrieves the first line of a file to check for the version number.
        Dim ReturnValue As Boolean
        Dim filStream As FileStream
        Dim HiTStreamReader As StreamReader
        Dim LineCount As Integer = 0
        Try
            filStream = New FileStream(FileName, FileMode.Open, FileAccess.Read)
            HiTStreamReader = New StreamReader(filStream)

            ' On an empty file ReadLine returns Nothing, so the IndexOf call throws and the catch
            ' below reports the error and returns False.
            Dim VersionLine As String = HiTStreamReader.ReadLine
            LineCount = 1
            'Attempt to extract the Version number
            If VersionLine.IndexOf("hiTRAN VM SP V") >= 0 Then
                ReturnValue = False
                GoTo LeaveRoutine
            End If

            Do While Not HiTStreamReader.EndOfStream
                HiTStreamReader.ReadLine()
                LineCount = LineCount + 1
            Loop
            ' The line count is shown only when Utilities.HasRun is set.
            If Utilities.HasRun Then
                MessageBox.Show(LineCount & " lines contained within file", "HITVM FileVersion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Files of 541 lines or more are treated as legacy; shorter files return False and go
            ' on to XML validation in OpenCalc.
            If LineCount >= 541 Then
                'THIS NEEDED TO BE SET TO 515 in the HITVM5 instance. In HITVM6 we extended the file by a further 24 fields
                ReturnValue = True
            Else
                ReturnValue = False
            End If
' Both the marker branch and the counting branch reach here, so the reader is closed on either
' path.
LeaveRoutine:
            filStream.Close()
            HiTStreamReader.Close()
            filStream = Nothing
            HiTStreamReader = Nothing
        Catch ex As Exception
            MessageBox.Show("A problem has been encountered when attempting to identify and open the selected file:" & vbCrLf & ex.Message &
                            vbCrLf & vbCrLf, "Warning", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If HiTStreamReader IsNot Nothing Then HiTStreamReader.Close()
            If filStream IsNot Nothing Then filStream.Close()
            ReturnValue = False
        End Try

        Return ReturnValue

    End Function

#End Region

End Class
