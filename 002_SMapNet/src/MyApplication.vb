Namespace My
    ''' <summary>
    ''' The program's start: frmSmap is the main form.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SMap.Net.My.MyProject.Forms.frmSmap
        End Sub

        ' An error raised for the user (a file that does not exist or is empty, a value that does not convert)
        ' shows its message, and the program goes on.
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MessageBox.Show(e.Exception.Message, My.Resources.RuntimeString.strAviso, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
