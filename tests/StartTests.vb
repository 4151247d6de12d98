Public Class StartTests

    ''' <summary>FormBase loads, and its timer brings up the start menu.</summary>
    <Fact>
    Public Sub ProgramStartsWithStartMenu()
        Dim menu = Ui.Answer(Of FormStartMenu)(Sub(f) f.Close())
        Ui.Run(Sub() A9000M2.My.MyProject.Forms.FormBase.Show())
        Assert.True(menu.WaitOne(20000), "the start menu did not come up")
        Assert.True(Ui.Run(Function() A9000M2.My.MyProject.Forms.FormBase.Visible))
    End Sub

End Class
