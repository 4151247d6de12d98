Public Class StartTests

    ''' <summary>FormBase loads, and its timer brings up the start menu.</summary>
    <Fact>
    Public Sub ProgramStartsWithStartMenu()
        Dim f = Ui.MainForm()
        Assert.True(Ui.StartMenuShown, "the start menu did not come up")
        Assert.True(Ui.Run(Function() f.Visible))
    End Sub

End Class
