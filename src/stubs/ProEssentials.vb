' Stand-in for the chart control Gigasoft.ProEssentials.Pesgo, which is not to be had here. It is not
' rebuilt: it holds what it is given (data, labels, cursor and menu settings, font size), paints the
' data as plain lines, reports the data point under the mouse as a hot spot, and raises PeCustomMenu
' from its right-click menu.
Namespace Global.Gigasoft.ProEssentials

    ''' <summary>
    ''' Chart control that keeps its data in DataItems and maps values to pixels with ToScreen. On
    ''' mouse moves in data-cross mode it asks FunctionItems for the nearest point and repaints a
    ''' red cross there.
    ''' </summary>
    Public Class Pesgo
        Inherits Control

        Public ReadOnly Property PeUserInterface As New UserInterfaceItems()
        ''' <summary>
        ''' Created in the constructor with this chart, so the hot-spot search can read the chart's
        ''' data and its screen mapping.
        ''' </summary>
        Public ReadOnly Property PeFunction As FunctionItems
        Public ReadOnly Property PeData As New DataItems()
        Public ReadOnly Property PeString As New TextItems()
        Public ReadOnly Property PeFont As New FontItems()

        Public Event PeCustomMenu(ByVal sender As Object, ByVal e As EventArg.CustomMenuEventArgs)

        ''' <summary>
        ''' Pixels kept around the plot; PlotArea adds 20 more on the left for the y-axis label.
        ''' </summary>
        Private Const PlotMargin As Integer = 40
        ''' <summary>
        ''' Last hot spot found under the mouse. Its Type stays None (0) until a point is hit, which
        ''' keeps OnPaint from drawing the cross.
        ''' </summary>
        Private _cursorSpot As Structs.HotSpotData

        Public Sub New()
            PeFunction = New FunctionItems(Me)
            ' The chart repaints on every mouse move in cursor mode, and its layout depends on
            ' Width and Height. Double buffering avoids flicker, and ResizeRedraw repaints on each
            ' resize.
            DoubleBuffered = True
            ResizeRedraw = True
            ' The custom menu items: 0 the data cursor, 1 maximise (the form's handler does both).
            ContextMenuStrip = New ContextMenuStrip()
            For Each text As String In {"Data cursor", "Maximize"}
                ' Declared inside the loop so each click handler captures its own index (0, then
                ' 1). A variable declared outside the loop would leave both handlers raising its
                ' final value.
                Dim index As Integer = ContextMenuStrip.Items.Count
                ContextMenuStrip.Items.Add(text, Nothing, Sub() RaiseEvent PeCustomMenu(Me, New EventArg.CustomMenuEventArgs(index)))
            Next
            AddHandler ContextMenuStrip.Opening, Sub()
                                                     ' Before the menu shows, each item's check mark is
                                                     ' taken from CustomMenuState(i, 0), so the form sets
                                                     ' the state and the menu follows it. The cast relies
                                                     ' on only menu items being added above.
                                                     For i As Integer = 0 To ContextMenuStrip.Items.Count - 1
                                                         CType(ContextMenuStrip.Items(i), ToolStripMenuItem).Checked = PeUserInterface.Menu.CustomMenuState(i, 0) = Enums.CustomMenuState.Checked
                                                     Next
                                                 End Sub
        End Sub

        ''' <summary>
        ''' Screen position of a data value; the axes run from 0 to the largest value.
        ''' </summary>
        Friend Function ToScreen(ByVal x As Single, ByVal y As Single) As PointF
            ' Example: with a plot of (60, 20, 300, 220), largest x 10 and largest y 5, the value
            ' (5, 2.5) lands at (60 + 150, 240 − 110) = (210, 130).
            Dim plot As Rectangle = PlotArea()
            Return New PointF(plot.Left + plot.Width * x / AxisTop(PeData.XValues), plot.Bottom - plot.Height * y / AxisTop(PeData.YValues))
        End Function

        Private Function PlotArea() As Rectangle
            ' A 400 × 300 control gives (60, 20, 300, 220), with the bottom at 240, leaving 60
            ' pixels below for the axis labels. Math.Max keeps width and height at least 1 on a
            ' tiny control.
            Return New Rectangle(PlotMargin + 20, PlotMargin \ 2, Math.Max(1, Width - PlotMargin * 2 - 20), Math.Max(1, Height - PlotMargin * 2))
        End Function

        ''' <summary>
        ''' For Each visits every element of the two-dimensional array. An empty array, or one with
        ''' no value above zero, gives 1, so ToScreen never divides by zero.
        ''' </summary>
        Private Shared Function AxisTop(ByVal values(,) As Single) As Single
            Dim top As Single = 0
            For Each value As Single In values
                top = Math.Max(top, value)
            Next
            Return If(top > 0, top, 1)
        End Function

        ''' <summary>
        ''' Mono stacks the window of a control first shown after its siblings below them, whatever
        ''' its place in the parent's order; brought to the front, the chart covers the "graph
        ''' invisible" label laid under it, as on Windows.
        ''' </summary>
        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then BringToFront()
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            ' Recorded on every move, whatever the cursor mode, so LastMouseMove can report it.
            PeUserInterface.Cursor.LastMouse = e.Location
            ' The search runs only when the data cross is on and the mouse drives it. A miss
            ' resets the hot spot, so the cross vanishes on the next paint.
            If PeUserInterface.Cursor.Mode = Enums.CursorMode.DataCross AndAlso PeUserInterface.Cursor.MouseCursorControl Then
                PeFunction.GetHotSpot(e.X, e.Y)
                _cursorSpot = PeFunction.GetHotSpotData()
                Invalidate()
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.Clear(Color.White)
            Dim plot As Rectangle = PlotArea()
            g.DrawRectangle(Pens.Gray, plot)
            ' Large gives 11 pt text; any other size gives 8.25 pt.
            Using textFont As New Font(Font.FontFamily, If(PeFont.FontSize = Enums.FontSize.Large, 11.0F, 8.25F))
                g.DrawString("0", textFont, Brushes.Black, plot.Left - 12, plot.Bottom + 2)
                g.DrawString(AxisTop(PeData.XValues).ToString("G5"), textFont, Brushes.Black, plot.Right - 30, plot.Bottom + 2)
                g.DrawString(AxisTop(PeData.YValues).ToString("G5"), textFont, Brushes.Black, 2, plot.Top)
                g.DrawString(PeString.SubsetLabels(0), textFont, Brushes.Black, plot.Left, 2)
                ' DrawLines needs at least two points, so with one point or none no lines are
                ' drawn, but the frame and axis labels still are.
                If PeData.Points > 1 Then
                    For s As Integer = 0 To PeData.Subsets - 1
                        Dim line(PeData.Points - 1) As PointF
                        For p As Integer = 0 To PeData.Points - 1
                            line(p) = ToScreen(PeData.X(s, p), PeData.Y(s, p))
                        Next
                        g.DrawLines(Pens.Blue, line)
                    Next
                End If
                ' Data1 and Data2 of the hot spot are the subset and point indices that GetHotSpot
                ' found.
                If PeUserInterface.Cursor.Mode = Enums.CursorMode.DataCross AndAlso _cursorSpot.Type = Enums.HotSpotType.DataPoint Then
                    Dim x As Single = PeData.X(_cursorSpot.Data1, _cursorSpot.Data2), y As Single = PeData.Y(_cursorSpot.Data1, _cursorSpot.Data2)
                    Dim spot As PointF = ToScreen(x, y)
                    g.DrawLine(Pens.Red, plot.Left, spot.Y, plot.Right, spot.Y)
                    g.DrawLine(Pens.Red, spot.X, plot.Top, spot.X, plot.Bottom)
                    If PeUserInterface.Cursor.PromptStyle = Enums.CursorPromptStyle.XYValues Then
                        g.DrawString(x.ToString("G5") & ", " & y.ToString("G5"), textFont, Brushes.Red, spot)
                    End If
                End If
            End Using
        End Sub
    End Class

    Public Class UserInterfaceItems
        Public ReadOnly Property Cursor As New CursorUIItems()
        Public ReadOnly Property Menu As New MenuUIItems()
    End Class

    Public Class BaseGraphCursorUIItems
        Public Property Mode As Enums.CursorMode
        Public Property MouseCursorControl As Boolean
        Public Property PromptStyle As Enums.CursorPromptStyle
        Public Property PromptLocation As Enums.CursorPromptLocation
    End Class

    Public Class CursorUIItems
        Inherits BaseGraphCursorUIItems
        ''' <summary>
        ''' Written by Pesgo.OnMouseMove in client coordinates; Friend, so code outside the assembly
        ''' can only read it through LastMouseMove.
        ''' </summary>
        Friend LastMouse As Point

        Public Function LastMouseMove() As Point
            Return LastMouse
        End Function
    End Class

    Public Class MenuUIItems
        ''' <summary>
        ''' Keyed by (menu index, sub index) packed into a Point. A pair never set reads as the enum
        ''' default, UnChecked.
        ''' </summary>
        Private ReadOnly _states As New Dictionary(Of Point, Enums.CustomMenuState)

        Public Property CustomMenuState(ByVal menuIndex As Integer, ByVal subIndex As Integer) As Enums.CustomMenuState
            Get
                Dim state As Enums.CustomMenuState
                _states.TryGetValue(New Point(menuIndex, subIndex), state)
                Return state
            End Get
            Set(ByVal value As Enums.CustomMenuState)
                _states(New Point(menuIndex, subIndex)) = value
            End Set
        End Property
    End Class

    Public Class FunctionItems
        Private ReadOnly _chart As Pesgo
        Private _hotSpot As Structs.HotSpotData

        ''' <summary>
        ''' Keeps the chart so the search can read its data and use its ToScreen mapping.
        ''' </summary>
        Friend Sub New(ByVal chart As Pesgo)
            _chart = chart
        End Sub

        ''' <summary>
        ''' Finds the data point within 8 pixels of (x, y), nearest first; GetHotSpotData gives it.
        ''' </summary>
        Public Sub GetHotSpot(ByVal x As Integer, ByVal y As Integer)
            ' Reset first, so a search that finds nothing leaves Type None.
            _hotSpot = New Structs.HotSpotData()
            Dim nearest As Double = 8
            For s As Integer = 0 To _chart.PeData.Subsets - 1
                For p As Integer = 0 To _chart.PeData.Points - 1
                    Dim spot As PointF = _chart.ToScreen(_chart.PeData.X(s, p), _chart.PeData.Y(s, p))
                    Dim distance As Double = Math.Sqrt((spot.X - x) ^ 2 + (spot.Y - y) ^ 2)
                    ' Each closer point lowers the limit. Because the test is <=, a later point at
                    ' the same distance as the current nearest replaces it, in subset-then-point
                    ' order.
                    If distance <= nearest Then
                        nearest = distance
                        _hotSpot = New Structs.HotSpotData With {.Type = Enums.HotSpotType.DataPoint, .Data1 = s, .Data2 = p}
                    End If
                Next
            Next
        End Sub

        ''' <summary>
        ''' Gives the result of the last GetHotSpot call; before any call it is the default, with
        ''' Type None.
        ''' </summary>
        Public Function GetHotSpotData() As Structs.HotSpotData
            Return _hotSpot
        End Function
    End Class

    ''' <summary>
    ''' Setting Subsets or Points clears the data.
    ''' </summary>
    Public Class DataItems
        ''' <summary>
        ''' The dimension lengths are the counts: bounds of (-1, -1) make both zero, so Subsets and
        ''' Points start at 0.
        ''' </summary>
        Friend XValues(-1, -1), YValues(-1, -1) As Single

        Public Property Subsets As Integer
            Get
                Return XValues.GetLength(0)
            End Get
            Set(ByVal value As Integer)
                ' ReDim without Preserve drops the values. Example: Subsets = 1 with Points 0
                ' gives arrays of 1 × 0; then Points = 20 gives 1 × 20, all zeros, ready for X and
                ' Y.
                ReDim XValues(value - 1, Points - 1), YValues(value - 1, Points - 1)
            End Set
        End Property

        Public Property Points As Integer
            Get
                Return XValues.GetLength(1)
            End Get
            Set(ByVal value As Integer)
                ReDim XValues(Subsets - 1, value - 1), YValues(Subsets - 1, value - 1)
            End Set
        End Property

        Public Property X(ByVal subset As Integer, ByVal point As Integer) As Single
            Get
                Return XValues(subset, point)
            End Get
            Set(ByVal value As Single)
                XValues(subset, point) = value
            End Set
        End Property

        Public Property Y(ByVal subset As Integer, ByVal point As Integer) As Single
            Get
                Return YValues(subset, point)
            End Get
            Set(ByVal value As Single)
                YValues(subset, point) = value
            End Set
        End Property
    End Class

    Public Class TextItems
        Private ReadOnly _subsetLabels As New Dictionary(Of Integer, String)
        Private ReadOnly _pointLabels As New Dictionary(Of Integer, String)

        Public Property SubsetLabels(ByVal index As Integer) As String
            Get
                ' An index never set reads as an empty string, so OnPaint can draw label 0 before
                ' any label is given.
                Return If(_subsetLabels.ContainsKey(index), _subsetLabels(index), String.Empty)
            End Get
            Set(ByVal value As String)
                _subsetLabels(index) = value
            End Set
        End Property

        Public Property PointLabels(ByVal index As Integer) As String
            Get
                Return If(_pointLabels.ContainsKey(index), _pointLabels(index), String.Empty)
            End Get
            Set(ByVal value As String)
                _pointLabels(index) = value
            End Set
        End Property
    End Class

    Public Class FontItems
        ''' <summary>
        ''' Medium by default; OnPaint treats only Large differently.
        ''' </summary>
        Public Property FontSize As Enums.FontSize = Enums.FontSize.Medium
    End Class
End Namespace

Namespace Global.Gigasoft.ProEssentials.Structs
    ''' <summary>
    ''' What FunctionItems.GetHotSpot reports: a DataPoint type with the subset in Data1 and the
    ''' point in Data2, or the default with Type None.
    ''' </summary>
    Public Structure HotSpotData
        Public Type As Enums.HotSpotType
        Public Data1 As Integer
        Public Data2 As Integer
    End Structure
End Namespace

Namespace Global.Gigasoft.ProEssentials.EventArg
    Public Class CustomMenuEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' Position of the clicked item in the chart's context menu, captured when the constructor
        ''' added it.
        ''' </summary>
        Public ReadOnly Property MenuIndex As Integer

        Public Sub New(ByVal menuIndex As Integer)
            Me.MenuIndex = menuIndex
        End Sub
    End Class
End Namespace

Namespace Global.Gigasoft.ProEssentials.Enums
    Public Enum FontSize
        Large
        Medium
    End Enum

    Public Enum CursorMode
        NoCursor
        DataCross
    End Enum

    Public Enum CursorPromptStyle
        None
        XYValues
    End Enum

    Public Enum CursorPromptLocation
        ToolTip
    End Enum

    Public Enum CustomMenuState
        UnChecked
        Checked
    End Enum

    ''' <summary>
    ''' GetHotSpot produces only None and DataPoint. None being 0 makes it the value of a new
    ''' HotSpotData.
    ''' </summary>
    Public Enum HotSpotType
        None = 0
        SubsetLabel = 1
        PointLabel = 2
        DataPoint = 5
    End Enum
End Namespace
