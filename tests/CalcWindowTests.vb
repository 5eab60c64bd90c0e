Public Class CalcWindowTests

    <Fact>
    Public Sub FileNewOpensACalculationWindowOnItsIntroductionPage()
        Dim main = hitransp.My.MyProject.Forms.mainform
        main.Show()
        Using closer As New DialogCloser()
            main.ToolStripMenuItem08.PerformClick()
            Dim calc = DirectCast(main.ActiveMdiChild, hitransp.calcform)
            Assert.NotNull(calc)
            Assert.Equal("-1645770796", calc.TabControl2.SelectedTab.Name)
        End Using
    End Sub
End Class
