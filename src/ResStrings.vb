''' <summary>
''' Message texts of the case-file reader and writer (mainform.CaseFileReader.vb).
''' </summary>
Friend Module ResStrings

    Public Const RetrieveCaseCalcFail As String = "A problem has been encountered retrieving the calculation from the case file:" & vbCrLf
    Public Const WriteCaseFail As String = "A problem has been encountered writing the calculation to the case file:" & vbCrLf
    Public Const DataContent As String = "Case file content"
    Public Const SchemaFail As String = "The case file does not match the case file schema:" & vbCrLf
    Public Const SchemaOk As String = "The case file matches the case file schema."
End Module

''' <summary>
''' The standard texts in front of the specification and tube specification shown in the status bar.
''' </summary>
Friend Module SpecificationTexts

    Public Const StandardSpecNumText As String = "Specification: "
    Public Const StandardTubeSpecText As String = "Tube specification: "
End Module
