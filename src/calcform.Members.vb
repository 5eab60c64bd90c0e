Partial Public Class calcform

    ''' <summary>
    ''' True once the case has been edited since it was last saved; closing then asks to save.
    ''' </summary>
    Private _changesMade As Boolean

    ''' <summary>
    ''' EditLabelValue, FormatTaggedControls and OnFieldLeave take this text out of a control's name
    ''' and add "_" to find the paired value box. No box is named so: the value boxes carry the names
    ''' ParseInputValues compares, and none of those ends in "_", so these pairings find nothing.
    ''' </summary>
    Private Const Prefix As String = "Units"

    ''' <summary>
    ''' Controls that the code sets but that this window does not show.
    ''' </summary>
    Private ReadOnly TESTRUN_ToolStrip As New ToolStrip()
    Private ReadOnly ButtonInstr_Wall_Temp As New Button()
    Private ReadOnly Label_Inlet_Outlet_Tubeside As New Label()
    Private ReadOnly CheckBox_InOut_TubesideHTC As New CheckBox()

    ''' <summary>
    ''' The helper process that some pages switch on while Utilities.HasChecked is set.
    ''' </summary>
    Private ReadOnly ProcessMonitor As New HelperProcessSwitch()

    ''' <summary>
    ''' Switches the helper process on and off as the pages ask.
    ''' </summary>
    Private NotInheritable Class HelperProcessSwitch

        Public Property IsOn As Boolean

        Public Sub ToggleHelperProcess(ByVal turnOn As Boolean)
            IsOn = turnOn
        End Sub
    End Class
End Class
