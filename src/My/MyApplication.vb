Namespace My

    ' The program starts through the application framework, with Form1 as its main form.
    Partial Friend Class MyApplication

        Public Sub New()
            Me.SaveMySettingsOnExit = True
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WelteRix.Form1
        End Sub
    End Class
End Namespace
