Namespace My

    Partial Friend Class MyApplication

        ' Opens Form1 as the main window when the program starts.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Plum.SLP.Converter.Form1
        End Sub
    End Class
End Namespace
