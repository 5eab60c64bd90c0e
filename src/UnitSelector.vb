''' <summary>
''' Asks how a calculation is to change to another unit system: convert its values (each keeps its
''' physical size), reset them to the new system's defaults, or leave it as it is.
''' </summary>
Public Class UnitSelector
    Inherits Form

    Private ReadOnly ConvertButton As New Button()
    Private ReadOnly ResetButton As New Button()
    Private ReadOnly CancelChangeButton As New Button()
    Private _choice As String = String.Empty

    Public Sub New(ByVal CalcTitle As String, ByVal CurrentSystem As String, ByVal TargetSystem As String)
        Text = "Units of " & CalcTitle
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MinimizeBox = False
        MaximizeBox = False
        ClientSize = New Size(380, 110)
        Dim Question As New Label With {.Location = New Point(12, 12), .Size = New Size(356, 40),
            .Text = "Change the unit system from " & CurrentSystem & " to " & TargetSystem & "?"}
        ConvertButton.SetBounds(12, 70, 110, 26)
        ConvertButton.Text = "Convert values"
        ResetButton.SetBounds(134, 70, 110, 26)
        ResetButton.Text = "Reset values"
        CancelChangeButton.SetBounds(256, 70, 110, 26)
        CancelChangeButton.Text = "Cancel"
        CancelChangeButton.DialogResult = DialogResult.Cancel
        AddHandler ConvertButton.Click, Sub() Choose(ConvertButton)
        AddHandler ResetButton.Click, Sub() Choose(ResetButton)
        Controls.AddRange(New Control() {Question, ConvertButton, ResetButton, CancelChangeButton})
        AcceptButton = ConvertButton
        CancelButton = CancelChangeButton
        ' Without a target system there is nothing to change to.
        ConvertButton.Enabled = TargetSystem <> String.Empty AndAlso TargetSystem <> CurrentSystem
        ResetButton.Enabled = TargetSystem <> String.Empty
    End Sub

    Private Sub Choose(ByVal Chosen As Button)
        _choice = Chosen.Text
        DialogResult = DialogResult.OK
    End Sub

    Public Function ConvertValues() As Boolean
        Return _choice = ConvertButton.Text
    End Function

    Public Function InitialiseSystem() As Boolean
        Return _choice = ResetButton.Text
    End Function
End Class
