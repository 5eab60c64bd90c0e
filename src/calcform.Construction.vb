' Builds the form, points calc and mycalc at the one TubesideEngine it creates, and releases
' designer components on disposal.
Partial Public Class calcform
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' The field initializer has already created CalculationEngine before this runs, so calc
        ' and mycalc both refer to that same engine object.
        calc = CalculationEngine
        mycalc = CalculationEngine
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not during finalization.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region " Declarations & References"

    Private _awaitingOperand As Boolean = False
    Private _displayText As String = String.Empty
    Private _errorCode As Integer = 0
    Private _outletTempsStatus As Integer = 0
    Private _accumulator As Single = 0.0F

    Friend WithEvents CalculationEngine As New TubesideEngine()

#End Region

End Class
