' Stand-in for the Windows exception dialog that lets the user go on. Under Mono an exception that
' leaves a handler ends the program at once, and on Debian's Mono 6.8 every search ends in one:
' Process.Start cannot open the result file it has just written. The message is shown and the
' window stays open for the next search.
Namespace My
    Partial Friend Class MyApplication
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MessageBox.Show(e.Exception.Message, "エラー")
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
