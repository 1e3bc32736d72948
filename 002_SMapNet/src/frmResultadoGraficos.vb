' Shows the results held in the shared Vars.ProblemaSMAP when the form loads. Objective-function
' values, observed against calculated flows, residuals and rainfall go into charts and Spread
' grids. A list of further output variables is filled with key/text pairs, and choosing one
' rebinds a grid to the matching series by its key. Vars.ProblemaSMAP must already hold a finished
' run before the form opens, because every handler reads it directly.
Imports FarPoint.Win.Spread


Public Class frmResultadoGraficos

#Region "Variaveis"
    ''' <summary>
    ''' It has one entry and is used only as the loop bound when filling lstVariaveis, so the eight
    ''' variables are added once; its text is never displayed.
    ''' </summary>
    Dim strVariaveis As String() = {"Groundwater recharge (mm)"}
#End Region

    Private Sub frmResultadoGraficos_Load(sender As System.Object, e As EventArgs) Handles Me.Load
        'Grafico de Função objetivo
        tchFO.Series(0).DataSource = Vars.ProblemaSMAP.FOList
        ' The axis bounds assume FOList is in descending order, with the first value largest and
        ' the last smallest. For example, first 50 and last 10 give a left axis from 9 to 55. An
        ' empty list throws on the index.
        tchFO.Axes.Left.Maximum = Vars.ProblemaSMAP.FOList(0) * 1.1
        tchFO.Axes.Left.Minimum = Vars.ProblemaSMAP.FOList(Vars.ProblemaSMAP.FOList.Count - 1) * 0.9
        tchFO.Axes.Bottom.Maximum = Vars.ProblemaSMAP.FOList.Count
        tchFO.Refresh()


        'Grafico de comparação de vazão calculadas com observadas
        tchVazaoModxObs.Series(0).Add(Vars.ProblemaSMAP.VazaoCalculada.ToArray, Vars.ProblemaSMAP.VazaoCalculada.ToArray)
        tchVazaoModxObs.Series(1).Add(Vars.ProblemaSMAP.VazaoCalculada.ToArray, Vars.ProblemaSMAP.VazaoObservada.ToArray)
        tchVazaoModxObs.Refresh()

        gridFO_Sheet1.DataSource = Vars.GeraDataTableGeral(Vars.ProblemaSMAP.FOList)
        gridFO_Sheet1.Columns(0).DataField = "Indice"
        gridFO_Sheet1.Columns(1).DataField = "Valor"


        tchVazoes.Series(0).DataSource = Nothing
        tchVazoes.Series(1).DataSource = Nothing
        tchVazoes.Series(2).DataSource = Nothing

        ' With automatic scaling off, only daily and monthly models get a fixed maximum. Any other
        ' TipoModelo keeps whatever maximum the axis already had.
        tchVazoes.Axes.Right.AutomaticMaximum = False
        Select Case Vars.ProblemaSMAP.TipoModelo
            Case Vars.eTipoModelo.Diario
                tchVazoes.Axes.Right.Maximum = 250
            Case Vars.eTipoModelo.Mensal
                tchVazoes.Axes.Right.Maximum = 2000
        End Select

        tchVazoes.Series(0).DataSource = Vars.ProblemaSMAP.VazaoObservada
        tchVazoes.Series(1).DataSource = Vars.ProblemaSMAP.VazaoCalculada
        tchVazoes.Series(2).DataSource = Vars.ProblemaSMAP.Precipitacao
        tchVazoes.Refresh()

        gridFlows_Sheet1.DataSource = Vars.GeraDataTableDados(Vars.ProblemaSMAP.VazaoObservada, Vars.ProblemaSMAP.VazaoCalculada)
        gridFlows_Sheet1.Columns(0).DataField = "Periodo"
        gridFlows_Sheet1.Columns(1).DataField = "Valor1"
        gridFlows_Sheet1.Columns(2).DataField = "Valor2"


        ' The residual is calculated minus observed, so calculated 12.5 and observed 10 give 2.5.
        ' The loop runs over the calculated count, so VazaoObservada needs at least that many
        ' entries or indexing fails.
        Dim vetDiferenca As New List(Of Double)
        For intIndice As Integer = 0 To Vars.ProblemaSMAP.VazaoCalculada.Count - 1
            vetDiferenca.Add(Vars.ProblemaSMAP.VazaoCalculada(intIndice) - Vars.ProblemaSMAP.VazaoObservada(intIndice))
        Next

        gridResidualFlow_Sheet1.DataSource = Vars.GeraDataTableDados(vetDiferenca)
        gridResidualFlow_Sheet1.Columns(0).DataField = "Periodo"
        gridResidualFlow_Sheet1.Columns(1).DataField = "Valor"

        tchResidualFlow.Series(0).DataSource = vetDiferenca

        Dim intIndiceaux As Integer
        For intIndiceaux = 0 To strVariaveis.Count - 1
            ' Each key must match a Case string in lstVariaveis_SelectedIndexChanged exactly.
            ' Adding a variable needs both an item here and a Case there.
            lstVariaveis.Items.Add(New Vars.ParValorTexto("strResEd", My.Resources.RuntimeString.strResEd))
            lstVariaveis.Items.Add(New Vars.ParValorTexto("strResEr", My.Resources.RuntimeString.strResEr))
            lstVariaveis.Items.Add(New Vars.ParValorTexto("strResEs", My.Resources.RuntimeString.strResEs))
            lstVariaveis.Items.Add(New Vars.ParValorTexto("strResRec", My.Resources.RuntimeString.strResRec))
            lstVariaveis.Items.Add(New Vars.ParValorTexto("strResRsolo", My.Resources.RuntimeString.strResRsolo))
            lstVariaveis.Items.Add(New Vars.ParValorTexto("strResRsub", My.Resources.RuntimeString.strResRsub))
            lstVariaveis.Items.Add(New Vars.ParValorTexto("strResRsup", My.Resources.RuntimeString.strResRsup))
            lstVariaveis.Items.Add(New Vars.ParValorTexto("strResTU", My.Resources.RuntimeString.strResTU))
        Next

        ' The header texts come from resources, so they follow the runtime language rather than
        ' the bound field names.
        gridFlows_Sheet1.ColumnHeader.Cells(0, 0).Text = My.Resources.RuntimeString.strData
        gridFlows_Sheet1.ColumnHeader.Cells(0, 1).Text = My.Resources.RuntimeString.strVazaoObservada
        gridFlows_Sheet1.ColumnHeader.Cells(0, 2).Text = My.Resources.RuntimeString.strVazaoCalculada
        tchVazoes.Series(0).Title = My.Resources.RuntimeString.strVazaoObservada
        tchVazoes.Series(1).Title = My.Resources.RuntimeString.strVazaoCalculada
        tchVazoes.Series(2).Title = My.Resources.RuntimeString.strPPT
    End Sub


    Private Sub tchFO_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub lstVariaveis_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstVariaveis.SelectedIndexChanged
        ' With no selection, SelectedItem is Nothing and reading Texto raises
        ' NullReferenceException.
        gridOutrasVariaveis_Sheet1.ColumnHeader.Columns(1).Label = DirectCast(lstVariaveis.SelectedItem, Vars.ParValorTexto).Texto
        ' These field names match the single-series table from GeraDataTableDados, the same
        ' binding the residual grid uses.
        gridOutrasVariaveis_Sheet1.Columns(0).DataField = "Periodo"
        gridOutrasVariaveis_Sheet1.Columns(1).DataField = "Valor"


        ' A key with no matching Case leaves the grid on its previous data while the header
        ' already shows the new label.
        Select Case DirectCast(lstVariaveis.SelectedItem, Vars.ParValorTexto).Valor.ToString
            Case "strResEd"
                gridOutrasVariaveis_Sheet1.DataSource = Vars.GeraDataTableDados(Vars.ProblemaSMAP.Ed)
            Case "strResEr"
                gridOutrasVariaveis_Sheet1.DataSource = Vars.GeraDataTableDados(Vars.ProblemaSMAP.Er)
            Case "strResEs"
                gridOutrasVariaveis_Sheet1.DataSource = Vars.GeraDataTableDados(Vars.ProblemaSMAP.Es)
            Case "strResRec"
                gridOutrasVariaveis_Sheet1.DataSource = Vars.GeraDataTableDados(Vars.ProblemaSMAP.Rec)
            Case "strResRsolo"
                gridOutrasVariaveis_Sheet1.DataSource = Vars.GeraDataTableDados(Vars.ProblemaSMAP.Rsolo)
            Case "strResRsub"
                gridOutrasVariaveis_Sheet1.DataSource = Vars.GeraDataTableDados(Vars.ProblemaSMAP.Rsub)
            Case "strResRsup"
                gridOutrasVariaveis_Sheet1.DataSource = Vars.GeraDataTableDados(Vars.ProblemaSMAP.Rsup)
            Case "strResTU"
                gridOutrasVariaveis_Sheet1.DataSource = Vars.GeraDataTableDados(Vars.ProblemaSMAP.Tu)
        End Select
    End Sub

    Private Sub tchVazoes_DoubleClick(sender As Object, e As EventArgs) Handles tchVazoes.DoubleClick
        ' Double-clicking opens the chart's built-in editor, so the user can change series and
        ' axes at runtime.
        tchVazoes.ShowEditor()
    End Sub

    Private Sub tchVazaoModxObs_Click(sender As Object, e As EventArgs) Handles tchVazaoModxObs.Click

    End Sub
End Class
