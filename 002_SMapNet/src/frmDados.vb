' Shows the evaporation, precipitation and observed-flow series from the shared ProblemaSMAP
' object in three grids, each bound to a table from GeraDataTableDados with Periodo and Valor
' columns. On load, every "{per}" in control and header text is replaced with strPeriodo. OK
' writes column 1 of each grid back into the series by row index, recomputes the mean observed
' flow, sets Alterado and closes.
Imports FarPoint.Win.Spread, SteepValley.Windows.Forms, System.Text, ComponentFactory.Krypton.Toolkit, FarPoint.Win.Spread.CellType
Public Class frmDados

    Private Sub frmDados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNumeroPeriodos.Value = ProblemaSMAP.NumeroPeriodos
        gridEvaporacao_Sheet1.Columns(0).DataField = "Periodo"
        gridEvaporacao_Sheet1.Columns(1).DataField = "Valor"
        Me.gridEvaporacao_Sheet1.DataSource = GeraDataTableDados(ProblemaSMAP.Evaporacao)

        gridPrecipitacao_Sheet1.Columns(0).DataField = "Periodo"
        gridPrecipitacao_Sheet1.Columns(1).DataField = "Valor"
        Me.gridPrecipitacao_Sheet1.DataSource = GeraDataTableDados(ProblemaSMAP.Precipitacao)

        gridVazaoObservada_Sheet1.Columns(0).DataField = "Periodo"
        gridVazaoObservada_Sheet1.Columns(1).DataField = "Valor"
        Me.gridVazaoObservada_Sheet1.DataSource = GeraDataTableDados(ProblemaSMAP.VazaoObservada)

        ' Somente no módulo SMAP, este procedimento é executado para substituir o {per} nos títulos
        For Each c As Control In Me.Controls
            MudaChildControls(c, strPeriodo)
        Next

        ' Grid header cells are not child controls, so the recursive walk never reaches them and
        ' they are replaced here.
        gridEvaporacao_Sheet1.ColumnHeader.Cells.Item(0, 0).Text = gridEvaporacao_Sheet1.ColumnHeader.Cells.Item(0, 0).Text.Replace("{per}", strPeriodo)
        gridPrecipitacao_Sheet1.ColumnHeader.Cells.Item(0, 0).Text = gridEvaporacao_Sheet1.ColumnHeader.Cells.Item(0, 0).Text.Replace("{per}", strPeriodo)
        gridVazaoObservada_Sheet1.ColumnHeader.Cells.Item(0, 0).Text = gridEvaporacao_Sheet1.ColumnHeader.Cells.Item(0, 0).Text.Replace("{per}", strPeriodo)

    End Sub

    ''' <summary>
    ''' Depth-first walk that rewrites only the descendants of c, not c itself, so a top-level
    ''' control's own text keeps its placeholder.
    ''' </summary>
    Private Sub MudaChildControls(c As Control, per As String)
        For Each ctl As Control In c.Controls
            MudaChildControls(ctl, per)
            If ctl.Text IsNot Nothing Then
                ctl.Text = ctl.Text.Replace("{per}", per)
            End If
        Next
    End Sub
    Private Sub botOk_Click(sender As System.Object, e As System.EventArgs) Handles botOk.Click
        Dim I As Integer
        For I = 0 To ProblemaSMAP.Evaporacao.Count - 1
            ProblemaSMAP.Evaporacao(I) = CDbl(gridEvaporacao_Sheet1.Cells(I, 1).Value)
        Next
        For I = 0 To ProblemaSMAP.Precipitacao.Count - 1
            ProblemaSMAP.Precipitacao(I) = CDbl(gridPrecipitacao_Sheet1.Cells(I, 1).Value)
        Next
        ProblemaSMAP.VazaoMediaObservada = 0
        For I = 0 To ProblemaSMAP.VazaoObservada.Count - 1
            ProblemaSMAP.VazaoObservada(I) = CDbl(gridVazaoObservada_Sheet1.Cells(I, 1).Value)
            ProblemaSMAP.VazaoMediaObservada = ProblemaSMAP.VazaoMediaObservada + ProblemaSMAP.VazaoObservada(I)
        Next
        ' Example: flows 2, 4, 6 sum to 12, giving a mean of 4; an empty series yields 0/0, which
        ' is NaN.
        ProblemaSMAP.VazaoMediaObservada = ProblemaSMAP.VazaoMediaObservada / ProblemaSMAP.VazaoObservada.Count

        ProblemaSMAP.Alterado = True
        Me.Close()
    End Sub
End Class
