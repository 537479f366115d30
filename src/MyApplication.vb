Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' Makes Form2 the window that is shown when the application starts.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Swift_Box_HTML_Generator.Form2
        End Sub
    End Class
End Namespace
