Namespace My

    Partial Friend Class MyApplication

        ' A case file named on the command line opens once the main window is shown.
        Private Sub OpenCommandLineFile(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            If e.CommandLine.Count > 0 Then AddHandler Forms.mainform.Shown, Sub() Forms.mainform.OpenCalc(e.CommandLine(0))
        End Sub

        ' An exception that no handler of the program catches: .NET's Windows Forms shows it in its
        ' exception dialog, where the user can go on or quit; Mono, outside an interactive session,
        ' ends the program instead. This shows the same dialog under both.
        Private Sub ShowUnhandledException(ByVal sender As Object, ByVal e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            e.ExitApplication = New ThreadExceptionDialog(e.Exception).ShowDialog() = DialogResult.Abort
        End Sub
    End Class
End Namespace
