Namespace My

    Partial Friend Class MyApplication

        ' A case file named on the command line opens once the main window is shown.
        Private Sub OpenCommandLineFile(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            If e.CommandLine.Count > 0 Then AddHandler Forms.mainform.Shown, Sub() Forms.mainform.OpenCalc(e.CommandLine(0))
        End Sub
    End Class
End Namespace
