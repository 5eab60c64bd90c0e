''' <summary>
''' The texts and pictures calcform takes from the program's resources: the introduction page and
''' the licence page (RTF), and the two logos drawn at the top of the printed report (blank
''' placeholders).
''' </summary>
Friend Module CalcformResources

    Public Function GetIntroductionRtf() As String
        Return "{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\f0\fs20{\b\fs28 Tube-side calculation\par}\par " &
            "This window sizes or rates the tube side of a shell-and-tube heat exchanger.\par " &
            "Enter the tube geometry, the process conditions and the fluid properties on the pages listed on the left, " &
            "then run the calculation to see the heat transfer coefficients and pressure drops, the graph and the report.\par}"
    End Function

    Public Function GetLicenceRtf() As String
        Return "{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\f0\fs20{\b\fs28 Licence\par}\par " &
            "This program is licensed to the customer named in Help, About. " &
            "Its results are for guidance and are to be checked by a qualified engineer.\par}"
    End Function

    Public Function GetReportLeftLogo() As Image
        Return New Bitmap(1, 1)
    End Function

    Public Function GetReportRightLogo() As Image
        Return New Bitmap(1, 1)
    End Function
End Module
