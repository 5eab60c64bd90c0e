Imports Gigasoft.ProEssentials
Imports Gigasoft.ProEssentials.Enums

Partial Public Class calcform
    Inherits Form

    'internal flow rate variables

    'Define the new and previous form sizes on resize so that the tabs can be resized 


    '===================================================================
    'Name: GetStatusText
    'Inputs:   the integration mode
    'outputs:  String naming the given integration mode
    'calls: nothing
    'Tasks: This function converts the current integration mode  
    '           into a string.
    '===================================================================
    Private Function GetStatusText(ByVal mode As Integer) As String
        Dim modeText As String
        modeText = String.Empty
        ' A mode not listed here returns an empty string.
        Select Case mode
            Case 4
                modeText = "Inlet Height"
            Case 8
                modeText = "Circulating Volume"
            Case 2
                modeText = "Flow Rate"
            Case 54
                modeText = StringTable.GetString(-1645754364)
        End Select
        GetStatusText = modeText
    End Function

    '===================================================================
    'Name: UpdateStatusLabel
    'Inputs:   the status of the run
    'outputs:  nothing
    'Tasks: Writes the status messages of the run into the results box
    '===================================================================
    Private Sub UpdateStatusLabel(ByVal status As Integer)
        Dim overtoppingText, targetText, shortRunText, noDeletedText, integrityText, blankText, freeBoardText, depthText As String
        Dim message As String = String.Empty
        overtoppingText = "The overtopping flow rate is "
        targetText = "The targetd flow rate is "
        shortRunText = "The run was less than 1 second so no calculations were done."
        noDeletedText = "no points have been deleted."
        integrityText = "Graph has lost integrity. Points have been deleted."
        blankText = "This section is blank post draining each of the holding tanks."
        freeBoardText = "The free board measured at the end of the run was"
        depthText = "The depth of the circulating material at the end of the run was"
        ' Any status other than 51, 52 or 0 leaves the message empty and the colour unchanged, so
        ' the box is cleared.
        If status = 51 Then
            message = overtoppingText & vbLf
            message &= vbLf & targetText
            message &= vbLf & shortRunText
            message &= vbLf & noDeletedText
            RecommendationsTxt().ForeColor = Color.Red
        ElseIf status = 52 Then
            message = freeBoardText & vbLf
            message &= vbLf & depthText
            RecommendationsTxt().ForeColor = Color.Red
        ElseIf status = 0 Then
            message = integrityText & vbLf
            message &= vbLf & blankText
            RecommendationsTxt().ForeColor = Color.Green
        End If
        ' This is always written, so each call replaces the previous status text.
        RecommendationsTxt().Text = message

    End Sub

    '===================================================================
    'Name: OnToggleMaximizeClick
    'Inputs:    Object Sender, EventArgs e
    'outputs:  nothing
    'calls: SetLayoutMode
    'Tasks: Toggles the graph between its normal and maximized size
    '===================================================================
    Private Sub OnToggleMaximizeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pego1.DoubleClick
        SetLayoutMode(0)
    End Sub

    '===================================================================
    'Name: Sub OnChartMouseMove
    'Inputs:    Object Sender, MouseEventArgs e
    'outputs:  tooltip text
    'calls: LastMouseMove, GetHotSpot
    'called by: the graph
    'Tasks: Shows hotspot information of the point under the mouse.
    '===================================================================
    Private Sub OnChartMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pego1.MouseMove

        'Getting hotspot type information
        Try
            Dim hotSpotKind As Integer
            Dim data1 As Long
            Dim data2 As Long
            Dim tipText As String = String.Empty
            Dim mouseX As Integer
            Dim mouseY As Integer
            ' The hot spot is looked up at the chart's last recorded mouse position, not at e's
            ' coordinates.
            Dim lastMove As Point = CType(Pego1().PeUserInterface.Cursor, CursorUIItems).LastMouseMove()
            mouseX = lastMove.X
            mouseY = lastMove.Y

            ' GetHotSpotData reads the result of this lookup, so this call must come before it.
            CType(Pego1().PeFunction, FunctionItems).GetHotSpot(mouseX, mouseY)

            'Populating properties from hotspot object
            Dim hotSpot As Gigasoft.ProEssentials.Structs.HotSpotData = CType(Pego1().PeFunction, FunctionItems).GetHotSpotData

            hotSpotKind = CType(hotSpot.Type, Integer)
            data1 = hotSpot.Data1
            data2 = hotSpot.Data2

            'Measure the X values of the datagrid when Clicked
            If hotSpotKind = 5 Then
                ' And does not short-circuit, so the settings are read even when the authorisation
                ' level is not 1.
                If My.Forms.mainform.My_DLLAuthorisationLevel = 1 And My.Settings.DataValuesInGraphDisplay Then
                    ' data1 and data2 are used as the two indices into the X and Y data at the
                    ' hovered point.
                    tipText = "Data: X=" & Str(CType(Pego1().PeData, DataItems).X(CInt(data1), CInt(data2))) & ", Y= " & Str(CType(Pego1().PeData, DataItems).Y(CInt(data1), CInt(data2)))
                ElseIf data1 = 0 Then
                    ' data2 is zero-based, so data2 = 9 shows "10 Points".
                    tipText = (data2 + 1) & " Points"
                Else
                    tipText = data1 & " Subsets"
                End If

                ' The tooltip is only set when the text changes, so repeated moves over the same
                ' spot leave it as it is.
                If ToolTip1().GetToolTip(Pego1()) <> tipText Then
                    ToolTip1().SetToolTip(Pego1(), tipText)
                End If

            ElseIf hotSpotKind = 1 Then
                tipText = "Subset Label: " & CType(Pego1().PeString, TextItems).SubsetLabels(CInt(data1))
                ToolTip1().SetToolTip(Pego1(), tipText)

            ElseIf hotSpotKind = 2 Then
                tipText = "Point Label: " & CType(Pego1().PeString, TextItems).PointLabels(CInt(data1))
                ToolTip1().SetToolTip(Pego1(), tipText)
            Else
                'If no text area popup then remove all Tooltips from the graph
                ToolTip1().RemoveAll()
            End If
        Catch ex As Exception
            ' Any exception from the chart calls is shown in a modal box instead of leaving the
            ' mouse-move handler.
            MessageBox.Show("These Graph options limit the Hotspot information" & vbLf & ex.Message, "Warning", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '===================================================================
    'Name: Sub OnCustomMenuClicked
    'Inputs:   sender type and MenuIndex.
    'outputs:
    'calls: Setting menu state and cursor properties
    'called by: the graph's CustomMenu event
    'Tasks: Do any custom behavior to a custom menus
    '===================================================================
    Private Sub OnCustomMenuClicked(ByVal sender As Object, ByVal e As Gigasoft.ProEssentials.EventArg.CustomMenuEventArgs) Handles Pego1.PeCustomMenu
        Dim menuState As Integer
        Select Case e.MenuIndex
            Case 0
                ' The state is toggled between 0 and 1, and any nonzero stored state counts as on
                ' and becomes 0.
                menuState = CInt(CType(Pego1().PeUserInterface.Menu, MenuUIItems).CustomMenuState(e.MenuIndex, 0))
                If menuState = 0 Then
                    menuState = 1
                Else
                    menuState = 0
                End If
                ' The new state is written back before the cursor is changed, so the menu check
                ' mark matches what follows.
                CType(Pego1().PeUserInterface.Menu, MenuUIItems).CustomMenuState(e.MenuIndex, 0) = CType(menuState, CustomMenuState)

                If menuState = 1 Then
                    'triggers the Cursor on
                    CType(Pego1().PeUserInterface.Cursor, BaseGraphCursorUIItems).Mode = CursorMode.DataCross
                    CType(Pego1().PeUserInterface.Cursor, BaseGraphCursorUIItems).MouseCursorControl = True
                    CType(Pego1().PeUserInterface.Cursor, BaseGraphCursorUIItems).PromptStyle = CursorPromptStyle.XYValues
                    CType(Pego1().PeUserInterface.Cursor, BaseGraphCursorUIItems).PromptLocation = CType(0, CursorPromptLocation)

                Else
                    'triggers the Cursor off
                    CType(Pego1().PeUserInterface.Cursor, BaseGraphCursorUIItems).Mode = CursorMode.NoCursor
                    CType(Pego1().PeUserInterface.Cursor, BaseGraphCursorUIItems).MouseCursorControl = False
                    CType(Pego1().PeUserInterface.Cursor, BaseGraphCursorUIItems).PromptStyle = CursorPromptStyle.None
                    CType(Pego1().PeUserInterface.Cursor, BaseGraphCursorUIItems).PromptLocation = CType(0, CursorPromptLocation)


                End If

            Case 1
                ' This item toggles in the same way, but drives the layout through
                ' SetLayoutMode(1) and SetLayoutMode(2) instead of the toggle mode.
                menuState = CInt(CType(Pego1().PeUserInterface.Menu, MenuUIItems).CustomMenuState(e.MenuIndex, 0))
                If menuState = 0 Then
                    menuState = 1
                Else
                    menuState = 0
                End If

                CType(Pego1().PeUserInterface.Menu, MenuUIItems).CustomMenuState(e.MenuIndex, 0) = CType(menuState, CustomMenuState)

                If menuState = 1 Then
                    'Maximize the graph when user selects maximize toolstrip option
                    SetLayoutMode(1)
                Else
                    'Shrink the graph back to orginal size when user selects minimize toolstrip option.
                    SetLayoutMode(2)
                End If

        End Select
    End Sub

    '===================================================================
    'Name: Sub SetLayoutMode (Window Menu)
    'Inputs:    0 toggles, 1 maximizes, 2 restores the graph
    'outputs:
    'calls: nothing
    'called by: OnToggleMaximizeClick, OnCustomMenuClicked
    'Tasks: Maximizes the graph or restores it to its normal size.
    '===================================================================
    Private Sub SetLayoutMode(ByVal mode As Integer)

        Dim layoutMode As Integer = mode

        Select Case layoutMode
            ' The toggle direction depends only on whether the chart's height equals
            ' _normalHeight. Any other height, including one left by an outside resize, counts as
            ' maximized, so the next toggle restores.
            Case 0
                'Toggles between the default and the maximized setting
                If Pego1().Height = _normalHeight Then
                    'Sets the graph height and width

                    Me.WindowState = FormWindowState.Maximized
                    ' The form is maximized before the host is measured, so the chart takes the
                    ' host's size after the state change. The chart keeps a 30 px vertical and 15
                    ' px horizontal margin, so an 800x600 host gives a 785x570 chart.
                    Pego1().Height = CalcTab().Height - 30
                    Pego1().Width = CalcTab().Width - 15
                    Pego1().Location = New Point(0, 0)
                    Pego1().PeFont.FontSize = FontSize.Large
                Else
                    Pego1().Height = _normalHeight
                    Pego1().Width = _normalWidth
                    ' _dragOrigin is the chart's normal location, so maximize and restore both
                    ' depend on it being set along with the normal size.
                    Pego1().Location = _dragOrigin
                    Pego1().PeFont.FontSize = FontSize.Medium

                End If
            Case 1
                'Sets the form to the maximized window state
                Me.WindowState = FormWindowState.Maximized
                'Sets the graph height and width
                Pego1().Height = CalcTab().Height - 30
                Pego1().Width = CalcTab().Width - 15
                Pego1().Location = New Point(0, 0)
                Pego1().PeFont.FontSize = FontSize.Large
            ' Restoring never changes WindowState, so the form stays maximized and only the chart
            ' returns to its stored size, location and font.
            Case 2
                'Sets the normal size of the graph
                Pego1().Height = _normalHeight
                Pego1().Width = _normalWidth
                Pego1().Location = _dragOrigin
                Pego1().PeFont.FontSize = FontSize.Medium

        End Select
    End Sub

    '===================================================================
    'Name: Sub OnLinkClicked  (Linked mouse clicks to open web pages or emails)
    'Inputs:    Object sender, LinkClickedEventArgs e
    'outputs:  LinkText()
    'calls: nothing
    'Tasks: Able to handle LinkText to open web pages or email clients.
    '===================================================================

    Private Sub OnLinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles HitranRichtextBox.LinkClicked, licenseRichtextBox.LinkClicked
        ' The link text goes to the shell, which opens it with the default handler for its scheme,
        ' such as a browser or a mail client.
        System.Diagnostics.Process.Start(e.LinkText)
    End Sub

    '===================================================================
    'Name: Private sub ToggleLeftPanel (ToolStripButton Click)
    'Inputs:    SenderItems
    'outputs: visibilty of panels
    'Tasks: This expands or collapses the panel that displays
    '       the background charts.
    '===================================================================
    Private Sub ToggleLeftPanel(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShrinkMenuCmd.Click

        ' This is used as the second case label, so the two cases cover Panel1Collapsed being
        ' False and True, and exactly one runs.
        Dim collapsedState As Boolean = True

        Select Case SplitContainer1().Panel1Collapsed
            Case False
                ShrinkMenuCmd().Text = "Background charts were deselected"
                SplitContainer1().Panel1Collapsed = True
                ' The label is brought to the front only when collapsing, so it is not hidden
                ' behind the remaining panel.
                ShrinkMenuCmd().BringToFront()
                Exit Sub

            Case collapsedState
                ShrinkMenuCmd().Text = "Background charts were selected"
                SplitContainer1().Panel1Collapsed = False

                Exit Sub
        End Select
    End Sub


    '===================================================================
    'Name: Sub OnPaintHideNotice
    'Inputs:    Object sender
    'outputs:  nothing
    'Tasks: hides the notice when there is an error and text to show
    '===================================================================
    Private Sub OnPaintHideNotice(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pego1.Paint

        'allows the collapse of the graph when text in populated.
        If _errorCode > 0 And _displayText.Length > 0 Then
            ' The notice is hidden only when both an event condition is recorded and there is text
            ' to show. _displayText must be set before the first paint, because its Length is read
            ' whatever _errorCode is.
            Pego1.Hide()
        End If

    End Sub

    '===================================================================
    'Name: Sub OnShowTotalClick
    'Inputs: Object sender, EventArgs e
    'outputs: Message with the total flow
    'Tasks: Shows the total overtopping and draining flow once a run
    '       has been done.
    '===================================================================
    Private Sub OnShowTotalClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Nothing is shown until a run has been recorded, so TotalFlowRate is not reported from
        ' before any run.
        If Utilities.HasRun Then
            ' CStr formats the Single using the current culture's number format.
            MessageBox.Show("Total overtopping & Draining flow = " & CStr(TotalFlowRate) _
         & "cu:m " & totalFlowRateUnitsLbl.Text)
        End If
    End Sub

    '===================================================================
    'Name: Sub OnNextTabClick & OnPreviousTabClick
    'Inputs: Object sender, EventArgs e 
    'outputs: MoveNextTab and MovePreviousTab
    'Tasks: Trnsverses the tabs by one tab and allows
    '   cycling of tabs by incrementing or decrementing the tab control
    '===================================================================
    Private Sub OnNextTabClick(ByVal sender As Object, ByVal e As EventArgs) Handles NextHitranBtn.Click, NextCalcBtn.Click, NextGeometryBtn.Click, NextProcessBtn.Click, NextPropertiesBtn.Click, NextResultsBtn.Click
        MoveNextTab()
    End Sub
    Private Sub OnPreviousTabClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrevCalcBtn.Click, PrevGeometryBtn.Click, PrevProcessBtn.Click, PrevPropertiesBtn.Click, PrevResultsBtn.Click, PrevEnquiryBtn.Click
        MovePreviousTab()
    End Sub

End Class
