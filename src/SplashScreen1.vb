Public NotInheritable Class SplashScreen1
  Public Sub New()

    InitializeComponent()

  End Sub

  Public Delegate Sub TimerExpiredHandler()

  Public Event TimerExpired As TimerExpiredHandler

  ''' <summary>
  ''' If anything in this Try fails, Timer.Enabled is skipped, so the timer never starts and
  ''' TimerExpired is never raised.
  ''' </summary>
  Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
      '
      ' Get info about our app stored in the Assembly Manifest using the entry assembly
      '
      Version.Text = "Ver: " & My.Application.Info.Version.ToString
      Timer.Interval = 2000
      Timer.Enabled = True
    Catch ex As Exception
      MessageBox.Show( _
          "Error Loading SplashScreen: " & ex.Message & vbCrLf & ex.Source, _
         "SplashScreen Load", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub Timer1_Tick(ByVal sender As Object, _
         ByVal e As System.EventArgs)
    '
    ' Close this form if the progress bar is no longer visible
    '
    If Me.ProgressBar.Visible = False Then Me.Close()

  End Sub

  ''' <summary>
  ''' The timer is switched off first, so each start raises TimerExpired only once.
  ''' </summary>
  Private Sub ExpireTimer(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick
    Me.Timer.Enabled = False
    RaiseEvent TimerExpired()
  End Sub

End Class
