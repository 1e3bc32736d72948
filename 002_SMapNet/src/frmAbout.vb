''' <summary>
''' About dialog that closes on its OK button and whose link label opens a web address through the
''' system's default handler.
''' </summary>
Public NotInheritable Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub botOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botOk.Click
        Me.Close()
    End Sub

    Private Sub lnkSimo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkSimo.LinkClicked
        System.Diagnostics.Process.Start("http://www.hydrolab.example/")
    End Sub
End Class
