''' <summary>
''' Start-date dialog that copies the year, month, day and hour of ProblemaSMAP.DataInicio into four
''' inputs on load, and on OK writes them back as a new date and sets ProblemaSMAP.Alterado.
''' </summary>
Public Class frmInicio

    Private Sub botCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botCancela.Click
        Me.Close()
    End Sub

    Private Sub frmInicio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtAno.Value = ProblemaSMAP.DataInicio.Year
        Me.txtMes.Value = ProblemaSMAP.DataInicio.Month
        Me.txtDia.Value = ProblemaSMAP.DataInicio.Day
        Me.txtHora.Value = ProblemaSMAP.DataInicio.Hour
    End Sub

    Private Sub botOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botOk.Click
        Try
            Dim dtInicio As DateTime
            ' Minutes and seconds are always zero. An impossible date such as day 31 in April
            ' throws here, so the catch shows a warning, the form stays open and ProblemaSMAP is
            ' left unchanged.
            dtInicio = New DateTime(Me.txtAno.Value, Me.txtMes.Value, Me.txtDia.Value, Me.txtHora.Value, 0, 0)
            ProblemaSMAP.DataInicio = dtInicio
            ProblemaSMAP.Alterado = True
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(My.Resources.RuntimeString.strDataInvalida, My.Resources.RuntimeString.strAviso, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
