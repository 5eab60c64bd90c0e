''' <summary>
''' Loads the saved preferences into the dialog's controls and private fields, lets the user change
''' them, and writes them back to the application settings when Apply or OK is pressed. Colour and
''' folder choices are held in fields, while the unit, graph and debugging choices stay in their
''' controls. ApplySettings gathers both and saves them together. Cancel closes the dialog without
''' saving anything. The hidden-features group is shown only when the main form's authorisation
''' level is 1.
''' </summary>
Public Class preferencesform

    Dim StoredDirectory As String
    Dim StoredSliderCount As String
    Dim StoredTreeColour As System.Drawing.Color
    Dim StoredFormColour As System.Drawing.Color
    Dim FolderLocator As String


    Private Sub preferencesform_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The combo is filled before the saved unit is assigned, so that the assigned Text can
        ' match one of its items.
        For Each DisplayItem As String In UnitConversion.UnitSystemNames

            StoredUnitMeasureCombo.Items.Add(DisplayItem)

        Next
        'Check for any default preferences

        If My.Settings.DefaultUnitMeasure.Length > 0 Then
            ' This is skipped when no unit has been saved, and the combo then starts with nothing
            ' selected.
            StoredUnitMeasureCombo.Text = My.Settings.DefaultUnitMeasure
        End If

        StoredFormColour = My.Settings.FormColour
        StoredTreeColour = My.Settings.TreeViewColour
        FolderLocator = My.Settings.HITFileDirectory
        DefaultDirTxt.Text = FolderLocator

        EnableValuesGraphChk.Checked = My.Settings.DataValuesInGraphDisplay
        EnableDebuggingChk.Checked = My.Settings.DebuggingMode
        'Checks to see if the hidden features should be visible
        If My.Forms.mainform.My_DLLAuthorisationLevel = 1 Then

            HiddenFeaturesBox.Visible = True
        Else
            HiddenFeaturesBox.Visible = False

        End If

    End Sub

    Private Sub ApplyCmd_Click(sender As Object, e As EventArgs) Handles ApplyCmd.Click
        ApplySettings()

    End Sub
    ''' <summary>
    ''' Apply and OK both use this. It copies the held fields and the control states into the
    ''' settings and then saves them to disk.
    ''' </summary>
    Private Sub ApplySettings()


        My.Settings.DefaultUnitMeasure = StoredUnitMeasureCombo.Text
        My.Settings.FormColour = StoredFormColour
        My.Settings.TreeViewColour = StoredTreeColour
        My.Settings.HITFileDirectory = FolderLocator
        My.Settings.DataValuesInGraphDisplay = EnableValuesGraphChk.Checked
        My.Settings.DebuggingMode = EnableDebuggingChk.Checked
        My.Settings.Save()


    End Sub

    Private Sub OKCmd_Click(sender As Object, e As EventArgs) Handles OKCmd.Click
        ApplySettings()
        Me.Close()

    End Sub


    Private Sub TreeMenuColourCmd_Click(sender As Object, e As EventArgs) Handles TreeMenuColourCmd.Click


        ' The dialog starts at the held colour. The field changes only if the user presses OK, so
        ' cancelling the dialog keeps the previous choice.
        ColorDialog1.Color = StoredTreeColour
        ColorDialog1.AllowFullOpen = True
        ColorDialog1.AnyColor = True

        If ColorDialog1.ShowDialog() = DialogResult.OK Then

            StoredTreeColour = ColorDialog1.Color


        End If

    End Sub

    Private Sub FormColourCmd_Click(sender As Object, e As EventArgs) Handles FormColourCmd.Click
        ColorDialog1.Color = StoredFormColour
        ColorDialog1.AllowFullOpen = True
        ColorDialog1.AnyColor = True

        If ColorDialog1.ShowDialog() = DialogResult.OK Then

            StoredFormColour = ColorDialog1.Color


        End If

    End Sub

    Private Sub ResetCalcColourCmd_Click(sender As Object, e As EventArgs) Handles ResetCalcColourCmd.Click

        ' Assigning Nothing gives the field the default Color value, which is Color.Empty. This
        ' reset takes effect only when the settings are applied.
        StoredFormColour = Nothing


    End Sub

    Private Sub ResetTreeColourCmd_Click(sender As Object, e As EventArgs) Handles ResetTreeColourCmd.Click
        StoredTreeColour = Nothing
    End Sub


    Private Sub BrowseCmd_Click(sender As Object, e As EventArgs) Handles BrowseCmd.Click

        Dim f As FolderBrowserDialog = FolderBrowserDialog1
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then


            ' The field and the text box are updated together, so the path shown on screen is the
            ' one that will be saved.
            FolderLocator = f.SelectedPath
            DefaultDirTxt.Text = f.SelectedPath


        End If

    End Sub

    Private Sub ResetDirCmd_Click(sender As Object, e As EventArgs) Handles ResetDirCmd.Click
        FolderLocator = Nothing
        DefaultDirTxt.Text = Nothing
    End Sub

    Private Sub CancelBtn_Click(sender As Object, e As EventArgs) Handles CancelBtn.Click
        ' This closes without calling ApplySettings, so any held colour or folder changes are
        ' discarded.
        Close()
    End Sub
End Class
