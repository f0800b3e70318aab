Namespace My

    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New()
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SpellingTest.Form1
        End Sub

    End Class

End Namespace
