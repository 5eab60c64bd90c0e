<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub TheProgramStartsOnTheMainWindowWithItsMenuAndToolbar()
        ' The application object is built but not run; OnCreateMainForm and MainForm are
        ' protected, so reflection reaches them.
        Dim app As New hitransp.My.MyApplication()
        Const hidden = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        app.GetType().GetMethod("OnCreateMainForm", hidden).Invoke(app, Nothing)
        Dim main = DirectCast(app.GetType().GetProperty("MainForm", hidden).GetValue(app), hitransp.mainform)
        ' The startup form is the same default instance the other tests use.
        Assert.Same(hitransp.My.MyProject.Forms.mainform, main)
        Assert.True(main.IsMdiContainer)
        Assert.Same(main.MenuStrip, main.MainMenuStrip)
        Assert.Equal(5, main.MenuStrip.Items.Count)
        Assert.Contains(main.ToolStrip, main.Controls.Cast(Of Control)())
        Assert.Contains(main.StatusStrip, main.Controls.Cast(Of Control)())
    End Sub

    <Fact>
    Public Sub TripleDesRoundTripsATextAndRefusesAWrongPassphrase()
        ' Encrypt returns bytes, and Base64 turns them into the string form that Decrypt takes.
        Dim sealedText = Convert.ToBase64String(hitransp.TripleDesHelper.Encrypt("Tube side 42", "right"))
        Assert.Equal("Tube side 42", hitransp.TripleDesHelper.Decrypt(sealedText, "right"))
        ' ThrowsAny accepts any subclass of CryptographicException that the wrong key causes.
        Assert.ThrowsAny(Of Security.Cryptography.CryptographicException)(Function() hitransp.TripleDesHelper.Decrypt(sealedText, "wrong"))
    End Sub
End Class
