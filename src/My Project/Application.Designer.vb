Namespace My

    'The program starts through My.Application, which shows the default instance of main first.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WindowsApplication1.main
        End Sub
    End Class
End Namespace
