Namespace My
    ' The start: the exam is set going before the question window opens; when StartExam answers
    ' True the program ends without a window.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.PPT2010.My.Forms.frmQuestion
        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            e.Cancel = StartExam(e.CommandLine)
        End Sub
    End Class
End Namespace
