Namespace My
    ''' <summary>
    ''' The program's start: frmSmap is the main form.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SMap.Net.My.MyProject.Forms.frmSmap
        End Sub
    End Class
End Namespace
