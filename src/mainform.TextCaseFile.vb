Imports System.IO
Imports System.Text

Partial Public Class mainform
    Inherits System.Windows.Forms.Form
#Region " old calculator integrate "


    ''' <summary>
    ''' Fields are fixed by line position. Only the numbered lines are used, and all others are
    ''' skipped. A numeric line that fails IsNumeric leaves the form's prior value unchanged. Any
    ''' exception shows a message, and fields set before the failing line stay set.
    ''' </summary>
    Private Sub ReadInputFileIntoForm(ByVal file2read As String, ByVal TargetCalc As calcform)
        ' goalflowrate has no initializer, so it starts at 0, and only the UnitType branches after
        ' the loop assign it.
        Dim goalflowrate As Single
        ' Both references start as Nothing so that the Finally block can tell whether they were
        ' opened. If the FileStream constructor throws, both stay Nothing and Finally closes
        ' neither.
        Dim fs As FileStream = Nothing
        Dim sr As StreamReader = Nothing
        Dim linecounter As Integer = 0
        Dim linetext As String
        Try
            fs = New FileStream(file2read, FileMode.Open, FileAccess.Read)
            ' The encoding is looked up by a name from the string table. Encoding.GetEncoding
            ' throws for an unknown name, and the Catch block handles that before any field is
            ' set.
            sr = New StreamReader(fs, Encoding.GetEncoding(StringTable.qa(-1645743389)))
            ' Every line is read to the end of the stream, even past the last numbered field at
            ' 540. A file shorter than a given field number leaves that field and all later ones
            ' as the form had them. An empty file skips the loop, but the flow-rate step after it
            ' still runs.
            While sr.EndOfStream = False
                ' ReadLine returns the line without its terminator, so each Case below compares or
                ' converts the bare text.
                linetext = sr.ReadLine
                ' Counting starts at 1 and includes blank lines, so an extra or missing line
                ' shifts every later field.
                linecounter = linecounter + 1
                ' A line whose number has no Case is dropped without any check of its content.
                Select Case linecounter
                    Case 1
                        ' The first line must match one of three whole strings exactly. If none
                        ' matches, UnitsPerCalc keeps whatever unit system the form already had.
                        Select Case linetext
                            Case StringTable.qa(-1645744455)
                                TargetCalc.UnitsPerCalc = StringTable.qa(-1645763389)
                            Case StringTable.qa(-1645743340)
                                TargetCalc.UnitsPerCalc = StringTable.qa(-1645751849)
                            Case StringTable.qa(-1645746084)
                                TargetCalc.UnitsPerCalc = StringTable.qa(-1645751842)
                        End Select
                        TargetCalc.InitializeDefaultUnits()
                    Case 2
                        TargetCalc.CaseDescription = linetext
                    Case 14
                        TargetCalc.FlowDirectionFirstPass = linetext
                    Case 20
                        ' IsNumeric tests the raw line, while the conversion uses the text after
                        ' LocalizeDecimalSeparator. Converting a String to Integer rounds to the
                        ' nearest even number, so "2.5" gives 2 and "3.5" gives 4. A value too
                        ' large for Integer throws and ends the read in the Catch.
                        If IsNumeric(linetext) = True Then
                            TargetCalc.NumShellsParallel = CType(Utilities.LocalizeDecimalSeparator(linetext), Integer)
                        End If
                    Case 21
                        If IsNumeric(linetext) = True Then
                            TargetCalc.NumShellsSeries = CType(Utilities.LocalizeDecimalSeparator(linetext), Integer)
                        End If
                    Case 39
                        If IsNumeric(linetext) = True Then
                            TargetCalc.NumTubePassesBundle = CType(Utilities.LocalizeDecimalSeparator(linetext), Integer)
                        End If
                    Case 40
                        If IsNumeric(linetext) = True Then
                            TargetCalc.TubeOD = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 41
                        If IsNumeric(linetext) = True Then
                            TargetCalc.WallThickness = CType(Utilities.LocalizeDecimalSeparator(CType((TargetCalc.TubeOD - CType(linetext, Single)) / 2, String)), Single)
                        End If
                    Case 43
                        If IsNumeric(linetext) = True Then
                            TargetCalc.TubePitch = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 46
                        If IsNumeric(linetext) = True Then
                            TargetCalc.TotalTubesBundle = CType(Utilities.LocalizeDecimalSeparator(linetext), Integer)
                        End If
                    Case 53
                        If IsNumeric(linetext) = True Then
                            TargetCalc.TubeLength = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 68
                        If IsNumeric(linetext) = True Then
                            TargetCalc.TotalFlowRate = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 98
                        If IsNumeric(linetext) = True Then
                            TargetCalc.DensityInlet = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 100
                        If IsNumeric(linetext) = True Then
                            TargetCalc.SpecificHeatInlet = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 102
                        If IsNumeric(linetext) = True Then
                            TargetCalc.FluidViscosityInlet = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 104
                        If IsNumeric(linetext) = True Then
                            TargetCalc.ConductivityInlet = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 114
                        If IsNumeric(linetext) = True Then
                            TargetCalc.DensityOutlet = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 116
                        If IsNumeric(linetext) = True Then
                            TargetCalc.SpecificHeatOutlet = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 118
                        If IsNumeric(linetext) = True Then
                            TargetCalc.FluidViscosityOutlet = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 120
                        If IsNumeric(linetext) = True Then
                            TargetCalc.ConductivityOutlet = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 136
                        If IsNumeric(linetext) = True Then
                            TargetCalc.PDTotaltubePlainImported = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 142
                        If IsNumeric(linetext) = True Then
                            TargetCalc.AllowTubesidePresDrop = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 150
                        If IsNumeric(linetext) = True Then
                            TargetCalc.InletTempShellside = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 151
                        If IsNumeric(linetext) = True Then
                            TargetCalc.OutletTempShellside = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 152
                        If IsNumeric(linetext) = True Then
                            TargetCalc.InletTempTubeside = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 153
                        If IsNumeric(linetext) = True Then
                            TargetCalc.OutletTempTubeside = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 166
                        If IsNumeric(linetext) = True Then
                            TargetCalc.ShellsideHTC = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 168
                        If IsNumeric(linetext) = True Then
                            TargetCalc.TubesideHTC = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 171
                        If IsNumeric(linetext) = True Then
                            TargetCalc.FoulingResistShell = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 173
                        If IsNumeric(linetext) = True Then
                            TargetCalc.FoulingResistTube = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 175
                        If IsNumeric(linetext) = True Then
                            TargetCalc.TubeWallResistance = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 223
                        If IsNumeric(linetext) = True Then
                            TargetCalc.AreaRatioFinBare = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 241
                        If IsNumeric(linetext) = True Then
                            TargetCalc.FinEfficiency = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 277
                        ' Text fields such as this one are stored as read, with no check, so a
                        ' blank line stores an empty string.
                        TargetCalc.FluidName = linetext
                    Case 439
                        If IsNumeric(linetext) = True Then
                            TargetCalc.UnheatedUnfinnedLength = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 440
                        TargetCalc.AppNameOutput = linetext
                    Case 488
                        If IsNumeric(linetext) = True Then
                            TargetCalc.UnitType = CType(Utilities.LocalizeDecimalSeparator(linetext), Integer)
                        End If
                    Case 489
                        If IsNumeric(linetext) = True Then
                            TargetCalc.NoBundlesinBay = CType(Utilities.LocalizeDecimalSeparator(linetext), Integer)
                        End If
                    Case 490
                        If IsNumeric(linetext) = True Then
                            TargetCalc.NoBaysinParallel = CType(Utilities.LocalizeDecimalSeparator(linetext), Integer)
                        End If
                    Case 501
                        If IsNumeric(linetext) = True Then
                            TargetCalc.FluidViscoWallInlet = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 502
                        If IsNumeric(linetext) = True Then
                            TargetCalc.FluidViscoWallOutlet = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 503
                        If IsNumeric(linetext) = True Then
                            TargetCalc.InletWallTemp = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 504
                        If IsNumeric(linetext) = True Then
                            TargetCalc.OutletTempWall = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If
                    Case 510
                        If IsNumeric(linetext) = True Then
                            TargetCalc.NozzlePresDrop = CType(Utilities.LocalizeDecimalSeparator(linetext), Single)
                        End If

                    Case 526
                        TargetCalc.JobRunNumber = linetext
                    Case 527
                        TargetCalc.ItemNumber = linetext
                    Case 528
                        TargetCalc.RemarksSpec = linetext
                    Case 530
                        ' The string-table marker is removed before the text is converted.
                        ' String-to-Boolean conversion accepts "True", "False" or a number
                        ' (nonzero gives True). Any other text throws and sends the read to the
                        ' Catch.
                        TargetCalc.GeometryOptTubeside = CType(linetext.Replace(StringTable.qa(-1645743348), String.Empty), Boolean)
                    Case 531
                        TargetCalc.GeometryOptTubeside = Not CType(linetext.Replace(StringTable.qa(-1645743348), String.Empty), Boolean)
                    Case 532
                        TargetCalc.ProcessOptWalltempProgramSet = CType(linetext.Replace(StringTable.qa(-1645743348), String.Empty), Boolean)
                    Case 533
                        TargetCalc.ProcessOptWalltempProgramSet = Not CType(linetext.Replace(StringTable.qa(-1645743348), String.Empty), Boolean)
                    Case 534
                        TargetCalc.PropOptWallViscoProgramset = CType(linetext.Replace(StringTable.qa(-1645743348), String.Empty), Boolean)
                    Case 535
                        TargetCalc.PropOptWallViscoProgramset = Not CType(linetext.Replace(StringTable.qa(-1645743348), String.Empty), Boolean)
                    Case 540
                        TargetCalc.HitranPartNum = linetext
                End Select
            End While


            Select Case TargetCalc.UnitType
                Case 0
                    ' The count is forced to at least 1 so the division below never uses zero or a
                    ' negative divisor. The corrected count is also written back to the form.
                    If TargetCalc.NumShellsParallel < 1 Then TargetCalc.NumShellsParallel = 1
                    ' Example: a total of 100 with 4 shells in parallel gives 25 per shell.
                    goalflowrate = CType(TargetCalc.TotalFlowRate / CType(TargetCalc.NumShellsParallel, Single), Single)
                ' The message is only a warning, and the method goes on to the flow-rate
                ' assignment below.
                Case 1 To 2
                    ' Unit types 1-2 only get a warning. goalflowrate is not set for them.
                    MessageBox.Show(StringTable.qa(-1645743356), StringTable.qa(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case 11 To 13
                    ' As in unit type 0, both counts are raised to at least 1 and written back to
                    ' the form, so the product used as the divisor is never below 1.
                    If TargetCalc.NoBundlesinBay < 1 Then TargetCalc.NoBundlesinBay = 1
                    If TargetCalc.NoBaysinParallel < 1 Then TargetCalc.NoBaysinParallel = 1

                    ' Example: a total of 120 with 2 bundles per bay and 3 bays gives 120 / (2 *
                    ' 3) = 20 per bundle.
                    goalflowrate = CType(TargetCalc.TotalFlowRate / (TargetCalc.NoBundlesinBay * TargetCalc.NoBaysinParallel), Single)
            End Select

            ' TotalFlowRate is replaced by the per-shell or per-bundle share. For unit types 1-2
            ' or any unlisted type, goalflowrate is still 0, so the stored flow becomes 0.
            TargetCalc.TotalFlowRate = goalflowrate

            ' The stream is closed and then the reader, and both are set to Nothing. On success,
            ' the Finally block then has nothing left to close.
            fs.Close()
            sr.Close()
            fs = Nothing
            sr = Nothing
        Catch IOexcep As Exception
            MessageBox.Show(StringTable.qa(-1645743265) & IOexcep.Message & StringTable.qa(-1645762692), StringTable.qa(-1645762597), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            ' Finally closes them only on the exception path. The reader closes first, and closing
            ' it also closes the stream it was built on.
            If sr IsNot Nothing Then sr.Close()
            If fs IsNot Nothing Then fs.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The preferences dialog is modal. A form shown with ShowDialog is not disposed when it
    ''' closes, so Dispose is called once ShowDialog returns.
    ''' </summary>
    Private Sub ShowPreferences(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgramPreferencesToolStripMenuItem.Click
        Dim preferencesForm_a As New preferencesform
        preferencesForm_a.ShowDialog()
        preferencesForm_a.Dispose()
    End Sub
    Private Sub ExportActiveReport(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportReportToolStripMenuItem.Click
        ' ActiveMdiChild is Nothing when no child window is open, and then nothing is exported.
        Dim TargetCalc As calcform = CType(Me.ActiveMdiChild, calcform)
        If TargetCalc IsNot Nothing Then
            TargetCalc.ExportReport()
            TargetCalc = Nothing
        End If
    End Sub

    Private Sub PrintActiveReport(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintReportToolStripMenuItem.Click
        ' With no active child window, the print request does nothing.
        Dim TargetCalc As calcform = CType(Me.ActiveMdiChild, calcform)
        If TargetCalc IsNot Nothing Then
            TargetCalc.PrintReport()
            TargetCalc = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The import begins by creating a late-bound object and then asks for a file. The new window
    ''' is filled, marked unsaved, and the object is released afterwards.
    ''' </summary>
    Private Sub OpenHitFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTRIXchangerToolStripMenuItem.Click
        ' TargetCalc is set only when the user confirms the dialog, and stays Nothing otherwise.
        Dim TargetCalc As calcform
        Try
            ' An empty server name creates the object on the local machine. If creation fails, the
            ' Catch shows a message and no file dialog opens.
            _caseFileReader = CreateObject(StringTable.qa(-1645743260), String.Empty)
            Dim openfile_dialog As New OpenFileDialog
            openfile_dialog.Filter = StringTable.qa(-1645743176)
            openfile_dialog.Title = StringTable.qa(-1645743147)
            openfile_dialog.FileName = String.Empty
            openfile_dialog.DefaultExt = StringTable.qa(-1645743110)
            ' Cancelling the dialog opens no calculation window. The object created above is still
            ' released after the Try block.
            If openfile_dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                ' NewCalculationForm must run first, because the next line takes the active MDI
                ' child as the form to fill.
                NewCalculationForm()
                TargetCalc = CType(Me.ActiveMdiChild, calcform)
                ' The name is upper-cased before Replace, whose default comparison is
                ' case-sensitive, so the match does not depend on the case of the chosen path.
                TargetCalc.SavedFilename = Replace(UCase(openfile_dialog.FileName), StringTable.qa(-1645743115), StringTable.qa(-1645743135))
                ' The import receives the original path as chosen, not the upper-cased name stored
                ' in SavedFilename.
                FileOpen_HTRI_htri_file_import(TargetCalc, openfile_dialog.FileName)
                ' This call runs only after the import has filled the form from the file.
                TargetCalc.RetrieveFieldsUnits_OldHITFile()
                ' The imported data has no saved file of its own yet, so the form is flagged as
                ' unsaved and changed.
                TargetCalc.SavedYet = False
                TargetCalc.ChangesMadeSinceSaved = True
                Me.Cursor = Cursors.Default

            End If
            openfile_dialog = Nothing
        Catch fileExcep As Exception
            ' Exit Sub skips the release of _caseFileReader and the GC.Collect below.
            MessageBox.Show(StringTable.qa(-1645744100), StringTable.qa(-1645744009), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        ' This point is reached after both a confirmed and a cancelled dialog, but never after an
        ' exception.
        Utilities.DoNothing(_caseFileReader)
        ' The COM reference is dropped before GC.Collect so the collection can release it.
        _caseFileReader = Nothing
        ' _readerCase is cleared here as well, although this method never assigns it, so any value
        ' another member left in it is dropped too.
        _readerCase = Nothing
        TargetCalc = Nothing
        ' GC.Collect runs after all the references above are cleared, including the local
        ' TargetCalc. That leaves the new window held only by its MDI parent.
        GC.Collect()
    End Sub
#End Region
End Class
