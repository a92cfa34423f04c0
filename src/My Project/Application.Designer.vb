Namespace My
    Partial Friend Class MyApplication
        'Starts the program with the main window.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MyCompass_PromptFactory.Form1
        End Sub
    End Class
End Namespace
