Namespace My

    ''' <summary>
    ''' The application framework's start: Form1, the default instance, is the main window.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Option1.Form1
        End Sub
    End Class
End Namespace
