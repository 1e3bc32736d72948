Imports SMap.Net

''' <summary>
''' The jobs done through the forms; they need a display (Xvfb).
''' </summary>
Public Class FormTests

    <Fact>
    Public Sub DadosGuardaAMediaDaVazaoObservada()
        ' Three periods, so each grid has three rows and the observed flows 2, 4 and 6 average to
        ' 4.
        Projeto.Novo(Vars.eTipoModelo.Mensal, 3)
        ComForm(Of frmDados)(
            Sub(frm)
                ' Rows are periods from 0, and column 1 holds the values.
                frm.gridVazaoObservada_Sheet1.Cells(0, 1).Value = 2
                frm.gridVazaoObservada_Sheet1.Cells(1, 1).Value = 4
                frm.gridVazaoObservada_Sheet1.Cells(2, 1).Value = 6
                frm.gridPrecipitacao_Sheet1.Cells(1, 1).Value = 25
                ' Only the OK button copies the grids back into ProblemaSMAP; the asserts below
                ' read the project, not the form.
                frm.botOk.PerformClick()
            End Sub)
        Assert.Equal(New Double() {2, 4, 6}, Vars.ProblemaSMAP.VazaoObservada.ToArray())
        Assert.Equal(25, Vars.ProblemaSMAP.Precipitacao(1))
        ' (2 + 4 + 6) / 3 = 4.
        Assert.Equal(4, Vars.ProblemaSMAP.VazaoMediaObservada)

        ' A further OK on the same data keeps the same mean
        ComForm(Of frmDados)(Sub(frm) frm.botOk.PerformClick())
        Assert.Equal(4, Vars.ProblemaSMAP.VazaoMediaObservada)
    End Sub

    <Fact>
    Public Sub ConfigGuardaEMostraAEstrategiaDE()
        Projeto.Novo(Vars.eTipoModelo.Diario)
        ComForm(Of frmConfig)(
            Sub(frm)
                Dim cbo = Controle(Of ComboBox)(frm, "cboEstrategiaDE")
                ' A new project starts on the strategy at list index 0.
                Assert.Equal(0, cbo.SelectedIndex)
                ' List index 7 must map to DE_best_2_exp, as asserted below. The order of the list
                ' and the enum must stay matched.
                cbo.SelectedIndex = 7
                Controle(Of Button)(frm, "botOk").PerformClick()
            End Sub)
        Assert.Equal(EA.Net.Vars.eEstrategiaDE.DE_best_2_exp, Vars.ProblemaSMAP.DeConfig.Estrategia)
        ' A second opening must select index 7 again, so the form reads the stored strategy back
        ' into the list.
        ComForm(Of frmConfig)(Sub(frm) Assert.Equal(7, Controle(Of ComboBox)(frm, "cboEstrategiaDE").SelectedIndex))
    End Sub

    <Fact>
    Public Sub LimitesGuardaOsValoresEditados()
        Projeto.Novo(Vars.eTipoModelo.Diario)
        ComForm(Of frmLimites)(
            Sub(frm)
                ' Row 0, column 1 is the lower limit of Saturacao, which is 200 in a new daily
                ' project.
                Assert.Equal(200.0, CDbl(frm.gridLimites_Sheet1.Cells(0, 1).Value))
                frm.gridLimites_Sheet1.Cells(0, 1).Value = 300
                ' Row 6, column 2 is the upper limit of TC.
                frm.gridLimites_Sheet1.Cells(6, 2).Value = 45
                Controle(Of Button)(frm, "botOk").PerformClick()
            End Sub)
        Assert.Equal(300, Vars.ProblemaSMAP.MinSaturacao)
        ' The untouched upper limit of Saturacao keeps its value of 10000, so column 2 holds upper
        ' limits.
        Assert.Equal(10000, Vars.ProblemaSMAP.MaxSaturacao)
        Assert.Equal(45, Vars.ProblemaSMAP.MaxTC)
    End Sub

    <Fact>
    Public Sub InicioGuardaAData()
        ' Alterado is cleared first, so the assertion at the end shows that the form itself marks
        ' the project as changed.
        Projeto.Novo(Vars.eTipoModelo.Horario).Alterado = False
        ComForm(Of frmInicio)(
            Sub(frm)
                ' Year, month, day and hour, which make 4 March 2001 at 05:00.
                frm.txtAno.Value = 2001
                frm.txtMes.Value = 3
                frm.txtDia.Value = 4
                frm.txtHora.Value = 5
                frm.botOk.PerformClick()
            End Sub)
        Assert.Equal(New Date(2001, 3, 4, 5, 0, 0), Vars.ProblemaSMAP.DataInicio)
        Assert.True(Vars.ProblemaSMAP.Alterado)
    End Sub

    <Fact>
    Public Sub JanelaPrincipalCalculaEMostraAsEstatisticas()
        ComJanelaPrincipal(
            Sub(frm)
                ' ComJanelaPrincipal starts the window with no project, so the window must make
                ' one, and that new project is not marked as changed.
                Assert.False(Vars.ProblemaSMAP.Alterado)
                Vars.ProblemaSMAP.Precipitacao(1) = 50
                ' 24 values, one for each period of a new project.
                Vars.ProblemaSMAP.VazaoObservada = Enumerable.Repeat(2.0, 24).ToList()
                Vars.ProblemaSMAP.VazaoMediaObservada = 2
                Vars.ProblemaSMAP.TipoFO = Vars.eTipoFO.SAR
                Controle(Of Button)(frm, "botCalcula").PerformClick()
                ' The first calculated flow equals the initial base flow, to nine decimal places.
                Assert.Equal(Vars.ProblemaSMAP.EscoamentoBasicoInicial, Vars.ProblemaSMAP.VazaoCalculada(0), 9)
                ' Row 0, column 1 of the statistics grid shows PEPF.
                Assert.Equal(Vars.ProblemaSMAP.PEPF, CDbl(frm.gridStatistics_Sheet1.Cells(0, 1).Value))
                ' The SAR box shows the value with five decimal places.
                Assert.Equal(Vars.ProblemaSMAP.SAR.ToString("F5"), frm.txtSAR.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TrocaDeIdiomaMantemOsParametrosMarcados()
        ' The boxes left checked: in the flag order asserted below, they are the first, third and
        ' fifth.
        Dim marcados = {"chkSaturacao", "chkCrec", "chkKkt"}
        ComJanelaPrincipal(
            Sub(frm)
                For Each nome In {"chkSaturacao", "chkPes", "chkCrec", "chkECoef", "chkKkt", "chkK2t", "chkTC"}
                    Controle(Of CheckBox)(frm, nome).Checked = marcados.Contains(nome)
                Next
                Dim textoAntes = Controle(Of Button)(frm, "botCalcula").Text
                For Each idioma In {"outro", "de volta"}
                    ' The language button rebuilds the window in the other language
                    frm.botLingua.PerformClick()
                    ' The text differs after the first click and matches again after the second,
                    ' so the button switches between two languages.
                    Assert.Equal(idioma = "de volta", textoAntes = Controle(Of Button)(frm, "botCalcula").Text)
                    Dim p = Vars.ProblemaSMAP
                    ' After each rebuild the flags still match the checked boxes: True, False,
                    ' True, False, True, False, False.
                    Assert.Equal({True, False, True, False, True, False, False},
                                 {p.FlagUsaSaturacao, p.FlagUsaPes, p.FlagUsaCrec, p.FlagUsaECoef, p.FlagUsaKkt, p.FlagUsaK2t, p.FlagUsaTC})
                    Assert.True(Controle(Of CheckBox)(frm, "chkKkt").Checked)
                    Assert.False(Controle(Of CheckBox)(frm, "chkPes").Checked)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub NovoEAbreSoDescartamAlteracoesSalvasOuRecusadas()
        ComJanelaPrincipal(
            Sub(frm)
                Dim projeto = Vars.ProblemaSMAP
                projeto.Alterado = True
                For Each botao In {frm.botNovo, frm.botAbre}
                    ' Yes to saving first, then the save dialog is cancelled: the question and
                    ' the save dialog are all that open
                    Assert.Equal(2, ComRespostas({DialogResult.Yes}, Sub() botao.PerformClick()))
                    ' A cancelled save stops New and Abre, so the same project object stays in
                    ' place.
                    Assert.Same(projeto, Vars.ProblemaSMAP)
                    Assert.True(projeto.Alterado)
                Next
                ' No to saving: New makes the new project
                ComRespostas({DialogResult.No}, Sub() frm.botNovo.PerformClick())
                ' After No, a new object replaces the project, and that new project is not marked
                ' as changed.
                Assert.NotSame(projeto, Vars.ProblemaSMAP)
                Assert.False(Vars.ProblemaSMAP.Alterado)
            End Sub)
    End Sub

    <Fact>
    Public Sub PassoMensalLiberaOPes()
        ComJanelaPrincipal(
            Sub(frm)
                Dim cbo = Controle(Of ComboBox)(frm, "cboIntervalo")
                For Each tipo In {Vars.eTipoModelo.Diario, Vars.eTipoModelo.Mensal}
                    ' As a choice in the list commits it
                    cbo.SelectedIndex = tipo
                    ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so
                    ' the protected method that raises it is called by reflection.
                    GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cbo, {EventArgs.Empty})
                    ' Pes is enabled only for the monthly step.
                    Assert.Equal(tipo = Vars.eTipoModelo.Mensal, Controle(Of CheckBox)(frm, "chkPes").Enabled)
                    Assert.Equal(tipo = Vars.eTipoModelo.Mensal, Controle(Of Control)(frm, "txtPes").Enabled)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub GraficosDeResultadoMostramACalibracao()
        Dim smap = Projeto.Novo(Vars.eTipoModelo.Mensal)
        smap.FOList = New List(Of Double) From {5, 3, 2}
        ComForm(Of frmResultadoGraficos)(
            Sub(frm)
                ' One row for each of the three values in FOList.
                Assert.Equal(3, frm.gridFO_Sheet1.RowCount)
                ' One row for each of the 24 periods of the new project.
                Assert.Equal(24, frm.gridFlows_Sheet1.RowCount)
                Assert.Equal(8, frm.lstVariaveis.Items.Count)
            End Sub)
    End Sub
End Class
