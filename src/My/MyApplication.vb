' Adjusts application startup: the splash screen stays at least one second, and a second launch is
' answered by a warning box in the running instance.
Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            Me.MinimumSplashScreenDisplayTime = 1000
            Return MyBase.OnInitialize(commandLineArgs)
        End Function

        ''' <summary>
        ''' Uses the main form's caption as the box title.
        ''' </summary>
        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            Dim message As String = My.Resources.key_MessageStartError
            MessageBox.Show(message, My.Forms.FormBase.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Sub

    End Class

End Namespace
