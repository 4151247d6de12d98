''' <summary>
''' Sets US English as the UI culture, then runs the application without arguments.
''' </summary>
Module ModuleMain

    Private Const gLanguage As String = "en-US"

    Public Sub Main()
        ' Called before Run so forms created afterwards use this UI culture.
        SetChangeCulture()
        My.Application.Run(New String() {})
    End Sub

    Public Sub SetChangeCulture()
        My.Application.ChangeUICulture(gLanguage)
    End Sub

End Module
