''' <summary>
''' Shows an about dialog filled on load from application settings with licence holder, trial
''' status, application and DLL versions and DLL path.
''' </summary>
Public Class AboutBox1

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult before closing lets a caller using ShowDialog read OK back.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub AboutBox1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' --- bring info about user licence ---
        Me.LicensedToLbl.Text = "Licensed to: " & My.Settings.My_DLLCustomerName & vbCrLf & "Customer Number: " & CStr(My.Settings.My_DLLCustomerNumber)
        ' --- sometimes a Trial Licence is needed and tested ---
        If My.Settings.My_DemoDaysLeft > 0 Then
            ' Only a positive demo-day count adds this line, so zero or negative counts show no
            ' trial notice.
            Me.LicensedToLbl.Text &= vbCrLf & "   Trial Licence! Valid for " & CStr(My.Settings.My_DemoDaysLeft) & " more Days."
        End If
        ' The version comes from assembly info, while the day count is a separate setting from the
        ' demo days.
        Me.VersionLbl.Text = "Version " & My.Application.Info.Version.ToString & vbCrLf & "Modules tested for " & CStr(My.Settings.My_DaysLeft) & " more Days"
        Me.DLLVersionLbl.Text = "DLL Version: " & My.Settings.My_DLLVersion
        Me.DLLPathTxt.Text = My.Settings.My_DLLPath
    End Sub

    Private Sub WebsiteCmd_Click(sender As System.Object, e As System.EventArgs) Handles WebsiteCmd.Click
        Process.Start("")
    End Sub
End Class
