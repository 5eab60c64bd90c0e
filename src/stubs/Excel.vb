' Stand-in for Excel's Application object (CreateObject("Excel.Application")), which can't be had
' here. It does what mainform.ExportFileImport.vb's import of the exchanger-design program's text export asks of it:
' Workbooks.Open reads a text file as a workbook, Worksheets.Item gives one of its worksheets by
' name, a worksheet gives its cells (Cells(row, column).Value), and Quit closes what was opened.
' A text file is read line by line as rows, split at tabs into cells. A line "[name]" begins a
' worksheet of that name; the lines before the first such line form a worksheet named after the
' file, as Excel names the sheet of a text file. A cell holding a number gives a Double, an empty
' cell gives Nothing, any other cell its text.
Namespace Excel

    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application

        Private _workbooks As New Workbooks

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        ''' <summary>
        ''' The worksheets of the active workbook, the one opened last.
        ''' </summary>
        Public ReadOnly Property Worksheets As Dictionary(Of String, Worksheet)
            Get
                Return _workbooks.ActiveWorkbook.Worksheets
            End Get
        End Property

        Public Sub Quit()
            _workbooks = Nothing
        End Sub
    End Class

    Public Class Workbooks

        Friend ActiveWorkbook As Workbook

        Public Function Open(ByVal Filename As String, Optional ByVal UpdateLinks As Object = Nothing) As Workbook
            Dim book As New Workbook
            Dim sheet As New Worksheet
            book.Worksheets(System.IO.Path.GetFileNameWithoutExtension(Filename)) = sheet
            For Each line As String In System.IO.File.ReadAllLines(Filename)
                If line.Trim().StartsWith("[") AndAlso line.Trim().EndsWith("]") Then
                    sheet = New Worksheet
                    book.Worksheets(line.Trim().Trim("["c, "]"c)) = sheet
                Else
                    sheet.Rows.Add(line.Split(ControlChars.Tab))
                End If
            Next
            ActiveWorkbook = book
            Return book
        End Function
    End Class

    Public Class Workbook
        ' Excel finds a worksheet by name whatever its case.
        Public ReadOnly Worksheets As New Dictionary(Of String, Worksheet)(StringComparer.OrdinalIgnoreCase)
    End Class

    Public Class Worksheet

        Friend ReadOnly Rows As New List(Of String())

        ''' <summary>
        ''' Rows and columns count from 1, as in Excel; a cell outside the text is empty.
        ''' </summary>
        Public ReadOnly Property Cells(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Range
            Get
                If RowIndex > Rows.Count OrElse ColumnIndex > Rows(RowIndex - 1).Length Then Return New Range(String.Empty)
                Return New Range(Rows(RowIndex - 1)(ColumnIndex - 1))
            End Get
        End Property
    End Class

    Public Class Range

        Private ReadOnly _text As String

        Public Sub New(ByVal Text As String)
            _text = Text.Trim()
        End Sub

        Public ReadOnly Property Value As Object
            Get
                Dim number As Double
                If _text = String.Empty Then Return Nothing
                If Double.TryParse(_text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, number) Then Return number
                Return _text
            End Get
        End Property
    End Class
End Namespace
