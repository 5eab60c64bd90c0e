' Brings heat-exchanger design inputs from an exported file into a calcform window, by one of two
' routes. The menu route starts a spreadsheet automation object and lets the user pick a file. It
' then opens a new calculation window and checks the file's second line for a tran or TRAN marker.
' It reads the fixed geometry from the worksheet of that name, using the shared _excelApplication
' and _exportWorksheet fields, and then quits the automation object. The other route opens a given
' path through _caseFileReader and passes the form on to read_htri_import_file.
Imports System.IO
Imports System.Math
Imports System.Object
Imports System.Net.Mail
Imports System.Management
Imports Gigasoft.ProEssentials.Enums

Partial Public Class mainform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Imports from a path already known, without the file dialog. The file must exist and
    ''' _caseFileReader must open it; otherwise a message is shown and nothing is read.
    ''' </summary>
    Public Sub FileOpen_HTRI_htri_file_import(ByVal CurrentCalcForm As calcform, ByVal SubmittedFilename As String)

        Try  'Trap import errors

            Dim Filename As String = SubmittedFilename

            If Not My.Computer.FileSystem.FileExists(Filename) Then
                MessageBox.Show("The HTRI file:  " & Trim(Filename) & " could not be found.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' A failed Open is reported as a lock held by Excel, and the import stops before any
            ' field is read.
            If _caseFileReader.Open(Filename) Then

                _caseFileReader.Add(Filename)

                ' The first case held by the reader is kept in _readerCase before the form is
                ' filled.
                _readerCase = _caseFileReader.Item(0)

            Else

                MessageBox.Show("Could not open the HTRI file.  Is Excel open?  You must open the HTRI export file and close Excel to perform inputs.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            read_htri_import_file(CurrentCalcForm)

        Catch ex As Exception

            MessageBox.Show("Error Importing HTRI Inputs.  If Excel is still open please close it and try again.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    ''' <summary>
    ''' The automation object is created before the dialog because ImportHtriExportFile opens the
    ''' workbook through it. It is quit again at the end even when the user cancels the dialog.
    ''' </summary>
    Private Sub ImportHTRIDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelDataToolStripMenuItem.Click

        Dim CurrentCalcForm As calcform

        Try

            _excelApplication = CreateObject("Excel.Application")
            Dim ImportFileDialogBox As New OpenFileDialog()
            ImportFileDialogBox.Filter = "d code output files (*.out)|*.out|Op TI file (*.txt)|*.txt|All files (*.*)|*.*"
            ImportFileDialogBox.Title = "Open HTRI Export File"
            ImportFileDialogBox.FileName = String.Empty
            ImportFileDialogBox.DefaultExt = "txt"

            If ImportFileDialogBox.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Me.Cursor = Cursors.WaitCursor

                NewCalculationForm()

                CurrentCalcForm = ActiveMdiChild
                ' The chosen path is upper-cased and ".HTI" is removed, e.g. c:\jobs\e101.hti
                ' gives C:\JOBS\E101.
                CurrentCalcForm.SavedFilename = Replace(UCase(ImportFileDialogBox.FileName), ".HTI", String.Empty)

                ' A refused or unreadable file closes the new, still empty window and quits the
                ' automation object before leaving.
                If Not ImportHtriExportFile(CurrentCalcForm, ImportFileDialogBox.FileName) Then
                    CurrentCalcForm.Close()
                    _excelApplication.Quit()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' Units are initialised before RetrieveAllFieldsandUnits runs on the imported
                ' values.
                CurrentCalcForm.InitializeDefaultUnits()

                CurrentCalcForm.RetrieveAllFieldsandUnits()

                ' The imported window has never been saved, so it is flagged as unsaved with
                ' pending changes.
                CurrentCalcForm.SavedYet = False
                CurrentCalcForm.ChangesMadeSinceSaved = True

                Me.Cursor = Cursors.Default

            End If

            ImportFileDialogBox = Nothing

        Catch ex As Exception

            ' Any failure in the block lands here. The automation object is quit only if it was
            ' created.
            MessageBox.Show("Error calling HTRI." & vbCrLf &
                            "Install 32-bit MS Office to perform automated HTRI import.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If _excelApplication IsNot Nothing Then _excelApplication.Quit()
            Exit Sub

        End Try

        ' Dropping every reference and forcing a collection lets the runtime release the COM
        ' wrappers, so the spreadsheet process does not stay alive.
        _excelApplication.Quit()
        Utilities.DoNothing(_excelApplication)

        _excelApplication = Nothing
        _exportWorksheet = Nothing

        CurrentCalcForm = Nothing

        GC.Collect()

    End Sub

    ''' <summary>
    ''' Returns True only after the marker check, the workbook open and the field read all succeed.
    ''' Any exception shows its message, and the function then ends with the default False.
    ''' </summary>
    Private Function ImportHtriExportFile(ByVal CurrentCalcForm As calcform, ByVal SubmittedFilename As String) As Boolean

        Try

            Dim CalcType As String = String.Empty

            Dim htriFile As FileStream
            Dim htriReader As StreamReader

            htriFile = New FileStream(SubmittedFilename, FileMode.Open, FileAccess.Read)

            htriReader = New StreamReader(htriFile)

            ' The first line is skipped; only the second line decides the worksheet name.
            htriReader.ReadLine()

            ' A file of one line has no second line, and is refused below like any other.
            Dim strLine As String = If(htriReader.ReadLine(), String.Empty)

            ' IndexOf must be above 0, so the marker cannot start the line. For example, "  TRAN
            ' case" gives 2 and selects TRAN, while "TRAN case" gives 0 and is refused. The
            ' lowercase marker is tested first.
            If strLine.IndexOf("tran") > 0 Then
                CalcType = "tran"
            ElseIf strLine.IndexOf("TRAN") > 0 Then
                CalcType = "TRAN"
            Else
                MessageBox.Show("This file does not appear to be a valid HTRI Xchanger Suite Export File. ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                htriReader.Close()
                htriFile.Close()
                htriReader = Nothing
                htriFile = Nothing
                Return False
            End If

            ' The stream is closed before the workbook is opened, so this process no longer holds
            ' the file while Excel reads it.
            htriReader.Close()
            htriFile.Close()
            htriReader = Nothing
            htriFile = Nothing

            _excelApplication.Workbooks.Open(SubmittedFilename, 1)

            ' The worksheet named by the marker becomes the shared _exportWorksheet that
            ' read_htri_case_import_file reads.
            Me._exportWorksheet = _excelApplication.Worksheets.Item(CalcType)

            read_htri_case_import_file(CurrentCalcForm, CalcType)

            MessageBox.Show("Fixed Geometry Inputs have been imported from HTRI.", "HTRI",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)

            Return True

        Catch ex As Exception

            MessageBox.Show("Error reading the HTRI export file. " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function

    ''' <summary>
    ''' Reads the fixed geometry and the case data from the export file's worksheet, which
    ''' ImportHtriExportFile opened as _exportWorksheet under the name CalcType. Column 2 of rows 1 to
    ''' 10 holds in turn: tube OD (mm), wall thickness (mm), tube length (m), tubes per bundle, tube
    ''' passes per bundle, head type, case description, job/run number, item number and remarks.
    ''' Text where a number is read throws, and the caller then closes the new window.
    ''' </summary>
    Private Sub read_htri_case_import_file(ByVal CurrentCalcForm As calcform, ByVal CalcType As String)

        ' CInt rounds a fractional cell, e.g. 16.6 gives 17. The head type is read first but used
        ' only after the With block, to choose BundleType.
        Dim Cfundef_EndHeadType As Integer = CInt(_exportWorksheet.Cells(6, 2).Value)

        With CurrentCalcForm
            .TubeOD = CSng(_exportWorksheet.Cells(1, 2).Value)
            .WallThickness = CSng(_exportWorksheet.Cells(2, 2).Value)
            .TubeLength = CSng(_exportWorksheet.Cells(3, 2).Value)
            .TotalTubesBundle = CInt(_exportWorksheet.Cells(4, 2).Value)
            .NumTubePassesBundle = CInt(_exportWorksheet.Cells(5, 2).Value)
            .CaseDescription = CStr(_exportWorksheet.Cells(7, 2).Value)
            .JobRunNumber = CStr(_exportWorksheet.Cells(8, 2).Value)
            .ItemNumber = CStr(_exportWorksheet.Cells(9, 2).Value)
            .RemarksSpec = CStr(_exportWorksheet.Cells(10, 2).Value)
            .AppNameOutput = StringTable.qa(-1645742354)
        End With
        ' Head type 17 picks the bundle type as read_htri_import_file does.
        If Cfundef_EndHeadType = 17 Then
            CurrentCalcForm.BundleType = StringTable.qa(-1645764168)
        Else
            CurrentCalcForm.BundleType = StringTable.qa(-1645764215)
        End If

    End Sub

End Class
