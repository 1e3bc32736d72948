''' <summary>
''' Lets the user edit the SMAP problem's precipitation series in a grid. On load, the grid is bound
''' to a table built from the series and the gauge count is shown. OK writes each row's value back
''' in row order, recomputes the mean observed flow and closes the form.
''' </summary>
Public Class frmDadosPrecipitacao

    Private Sub frmDadosPrecipitacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must lie within the designer range of 1 to 10, or the assignment throws. A project with
        ' no gauge list has the one precipitation series.
        txtNumberGages.Value = Math.Max(Vars.ProblemaSMAP.NumeroPostosPlu, 1)

        gridPrecipitacao_Coefs.Columns(0).DataField = "Periodo"
        gridPrecipitacao_Coefs.Columns(1).DataField = "Valor"

        gridPrecipitacao_Coefs.DataSource = Vars.GeraDataTableDados(Vars.ProblemaSMAP.Precipitacao)

    End Sub

    Private Sub botOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botOk.Click

        For i As Integer = 0 To Vars.ProblemaSMAP.Precipitacao.Count - 1
            ' Grid row i is taken as series entry i, and column 1 is the "Valor" field bound on
            ' load.
            Vars.ProblemaSMAP.Precipitacao(i) = CDbl(gridPrecipitacao_Coefs.Cells(i, 1).Value)
        Next

        ' The mean is recomputed on every OK from the whole observed series.
        Vars.ProblemaSMAP.VazaoMediaObservada = Vars.ProblemaSMAP.VazaoObservada.Sum() / Vars.ProblemaSMAP.VazaoObservada.Count
        Me.Close()

    End Sub

    Private Sub botAlteraNumPostos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botAlteraNumPostos.Click
    End Sub

    Private Sub AcertaGridCoef()

        gridPrecipitacao_Coefs.RowCount = 2
        ' The inclusive bound clears NumeroPostosPlu + 1 columns in both rows, so 3 gauges clears
        ' columns 0 to 3.
        For i As Integer = 0 To Vars.ProblemaSMAP.NumeroPostosPlu
            gridPrecipitacao_Coefs.Cells(0, i).Text = ""
            gridPrecipitacao_Coefs.Cells(1, i).Text = ""
        Next
    End Sub

End Class
