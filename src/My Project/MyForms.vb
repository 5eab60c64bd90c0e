Namespace My

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MyFormsAccess

        ' My.GetForms() is My.Forms.
        Friend Function GetForms() As MyProject.MyForms
            Return MyProject.Forms
        End Function
    End Module
End Namespace

' Other names the code uses for the one main window, the default instance My.Forms.mainform.
Friend Module MainFormNames

    <Global.System.Runtime.CompilerServices.Extension()>
    Friend Function InputForm(ByVal forms As My.MyProject.MyForms) As mainform
        Return forms.mainform
    End Function

    <Global.System.Runtime.CompilerServices.Extension()>
    Friend Function MDIParentMain(ByVal forms As My.MyProject.MyForms) As mainform
        Return forms.mainform
    End Function
End Module

' The program's settings, My.Settings, under the name the code reads them by.
Friend NotInheritable Class SettingsAccess

    Public Shared Function GetSettings() As My.MySettings
        Return My.Settings
    End Function
End Class
