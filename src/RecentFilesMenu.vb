Imports System.IO
Imports System.Threading

''' <summary>
''' Keeps a most-recently-used list of file paths, capped at _Max entries, mirrors it as numbered
''' items under a parent menu, and stores it in application settings as File1, File2 and so on, with
''' the newest first.
''' </summary>
Public NotInheritable Class RecentFilesMenu
    Private ReadOnly _SubKeyName As String
    Private ReadOnly _ParentMenu As ToolStripDropDownItem
    Private ReadOnly _Max As Integer
    ''' <summary>
    ''' Holds paths in display order (1-based), each keyed by its own path, so Collection's
    ''' case-insensitive keys forbid duplicates.
    ''' </summary>
    Private _recentList As Collection
    ''' <summary>
    ''' Holds the menu items built for _recentList, in the same order, so index N of one matches
    ''' index N of the other.
    ''' </summary>
    Private _recentDisplayControls As Collection
    Private _fileSelected As FileSelectedHandler

    Public Delegate Sub FileSelectedHandler(ByVal fileName As String)

    Public Sub New(ByVal SubKeySectionName As String, ByVal ParentItem As ToolStripMenuItem, ByVal Max As Integer)
        _recentList = New Collection
        _recentDisplayControls = New Collection

        _SubKeyName = SubKeySectionName
        _ParentMenu = ParentItem
        _Max = Max

        ' Get List from Registry
        Me.RetrieveMruList()

        ' Build Display Menu
        Me.PopulateMruMenu()
    End Sub

    ''' <summary>
    ''' Retries the compare-exchange until no other thread has replaced _fileSelected between the
    ''' read and the swap, so concurrent adds are not lost.
    ''' </summary>
    Public Sub AddListener(ByVal handler As FileSelectedHandler)
        Dim current As FileSelectedHandler = _fileSelected
        Dim previous As FileSelectedHandler
        Do
            previous = current
            Dim combined As FileSelectedHandler = CType([Delegate].Combine(previous, handler), FileSelectedHandler)
            current = Interlocked.CompareExchange(_fileSelected, combined, previous)
        Loop While current IsNot previous
    End Sub

    Public Sub RemoveListener(ByVal handler As FileSelectedHandler)
        Dim current As FileSelectedHandler = _fileSelected
        Dim previous As FileSelectedHandler
        Do
            previous = current
            Dim remaining As FileSelectedHandler = CType([Delegate].Remove(previous, handler), FileSelectedHandler)
            current = Interlocked.CompareExchange(_fileSelected, remaining, previous)
        Loop While current IsNot previous
    End Sub

    ''' <summary>
    ''' Reads File1 through File_Max and skips empty values, so gaps close up: stored File1 and
    ''' File3 become positions 1 and 2.
    ''' </summary>
    Private Sub RetrieveMruList()
        Try
            Dim items As New Collection
            For iCnt As Integer = 1 To _Max
                If GetSetting(_SubKeyName, "iHT-P Recent Files", "File" & iCnt.ToString, String.Empty).Length > 0 Then
                    items.Add(GetSetting(_SubKeyName,
                                         "iHT-P Recent Files", "File" & iCnt.ToString, String.Empty))
                End If
            Next

            If items.Count > 0 Then
                For iCnt As Integer = 1 To items.Count
                    ' Each path is its own key; a second path differing only in case raises an
                    ' error, which the Catch reports, and the paths added before it are kept.
                    _recentList.Add(items(iCnt), CStr(items(iCnt)))
                Next
            End If
        Catch ex As Exception
            MessageBox.Show("Error retreiving list: " & ex.Message & "." & vbNewLine & "Contact Technical Support for assistance.",
                            "iHT-P", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SaveMruList()
        Try
            ' DeleteSetting raises an error when the section is absent, hence the check; clearing
            ' first stops leftover keys from a longer earlier list, such as File5 after the list
            ' shrinks to 3.
            If GetSetting(_SubKeyName, "iHT-P Recent Files", "File1", String.Empty).Length > 0 Then
                DeleteSetting(_SubKeyName, "iHT-P Recent Files")
            End If

            For iCnt As Integer = 1 To _recentList.Count
                SaveSetting(_SubKeyName, "iHT-P Recent Files", "File" & iCnt.ToString, _recentList(iCnt).ToString)
            Next
        Catch ex As Exception
            MessageBox.Show("Error persisting list: " & ex.Message & "." & vbNewLine & "Contact Technical Support for assistance.",
                            "iHT-P", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PopulateMruMenu()
        Dim newFN As FileInfo
        Try
            ' Only items this class added are removed, so other entries in the parent drop-down
            ' stay.
            For Each ctrl As ToolStripMenuItem In _recentDisplayControls
                _ParentMenu.DropDownItems.Remove(ctrl)
            Next

            _recentDisplayControls = New Collection

            If _recentList.Count > 0 Then
                Dim tmp As New ToolStripMenuItem()
                For iCnt As Integer = 1 To _recentList.Count
                    newFN = New FileInfo(_recentList(iCnt).ToString)
                    ' Labels are numbered from 1 in list order and show only the file name, not
                    ' the folder.
                    tmp = New ToolStripMenuItem(StringTable.qa(-1645803946) & CStr(iCnt) & "    " & newFN.Name, Nothing, New EventHandler(AddressOf MruItemClicked))
                    _recentDisplayControls.Add(tmp, Nothing, Nothing, Nothing)
                    _ParentMenu.DropDownItems.Add(tmp)
                Next
            End If
            newFN = Nothing
        Catch ex As Exception
            MessageBox.Show("Error building menu: " & ex.Message & "." & vbNewLine & "Contact Technical Support for assistance.",
                            "iHT-P", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MruItemClicked(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        Try
            For iCnt As Integer = 1 To _recentList.Count
                ' This relies on both collections having been rebuilt together by PopulateMruMenu,
                ' so matching positions refer to the same file.
                If _recentDisplayControls(iCnt) Is ctrl Then
                    ' We have a match
                    Dim RaiseMe As FileSelectedHandler = _fileSelected
                    If RaiseMe Is Nothing Then Exit For
                    RaiseMe(_recentList(iCnt).ToString)
                    Exit For
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Error in Recent Menu Handling: " & ex.Message & "." & vbNewLine & "Contact Technical Support for assistance.",
                            "iHT-P", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub AddFile(ByVal item As String)
        Try
            ' Removing an existing case-insensitive match first moves that file to the top and
            ' avoids a duplicate-key error on Add.
            Dim tmp As Integer = Me.InList(item)
            If tmp > 0 Then _recentList.Remove(tmp)

            If _recentList.Count > 0 Then
                ' Before takes _recentList(1), which is the first path and also its key, so the
                ' new item goes to position 1.
                _recentList.Add(item, item, _recentList(1), Nothing)
            Else
                _recentList.Add(item, item, Nothing, Nothing)
            End If
            ' With _Max = 4, adding a fifth path drops position 5, the oldest.
            If _recentList.Count > _Max Then _recentList.Remove(_Max + 1)

            Me.PopulateMruMenu()
            Me.SaveMruList()
        Catch ex As Exception
            MessageBox.Show("Error adding to list: " & ex.Message & "." & vbNewLine & "Contact Technical Support for assistance.",
                            "iHT-P", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the 1-based position of a case-insensitive match, or 0 if none.
    ''' </summary>
    Private Function InList(ByVal Item As String) As Integer
        Item = UCase(Item)
        For iCnt As Integer = 1 To _recentList.Count
            If UCase(_recentList(iCnt).ToString) = Item Then Return iCnt
        Next
        Return 0
    End Function

    Public Sub RemoveFile(ByVal item As String)
        Try
            Dim tmp As Integer = Me.InList(item)
            ' The menu and settings are rewritten only when something was actually removed.
            If tmp > 0 Then
                _recentList.Remove(tmp)
                Me.PopulateMruMenu()
                Me.SaveMruList()
            End If
        Catch ex As Exception
            MessageBox.Show("Error removing from list: " & ex.Message & "." & vbNewLine & "Contact Technical Support for assistance.",
                            "iHT-P", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
