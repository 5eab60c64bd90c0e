' Stand-in for the program's hidden string table (StringTable.qa / StringTable.GetString), which
' is not rebuilt: it decodes nothing and holds no text. Each key gives back its own decimal text,
' so equal keys compare equal and different keys differ.
Friend NotInheritable Class StringTable

    Public Shared Function qa(ByVal key As Integer) As String
        Return key.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Shared Function GetString(ByVal key As Integer) As String
        Return qa(key)
    End Function
End Class
