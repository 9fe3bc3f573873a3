Namespace My
    Partial Friend Class MyApplication
        ' Codes reads the form through its default instance, so the main form must be that instance.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.rsegg.Form1
        End Sub
    End Class
End Namespace
