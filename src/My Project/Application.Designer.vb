Namespace My
    ' The compiler's My template supplies Sub Main, which runs My.Application; this half names the
    ' window that it opens: the default instance of MainForm.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.JalleRa.MainForm
        End Sub
    End Class
End Namespace
