Imports SMap.Net

Public Class ModeloTests

    ''' <summary>
    ''' Monthly model with no rain, no evaporation and no recharge: the flow is the initial base
    ''' flow halved each period (Kkt = 1), 1, 0.5, 0.25, against observed 2, 1, 1.
    ''' </summary>
    Private Function ProjetoRecessao() As SmapBase
        Dim smap = Projeto.Novo(Vars.eTipoModelo.Mensal, 3)
        ' Kkt is the only flag set, so CalculaFO reads its one-element array as Kkt.
        smap.FlagUsaKkt = True
        smap.Crec = 0
        smap.EscoamentoBasicoInicial = 1
        smap.VazaoObservada = New List(Of Double) From {2, 1, 1}
        ' The mean of the observed flows 2, 1 and 1 is 4/3.
        smap.VazaoMediaObservada = 4 / 3
        Return smap
    End Function

    <Theory>
    <InlineData(Vars.eTipoModelo.Mensal)>
    <InlineData(Vars.eTipoModelo.Diario)>
    <InlineData(Vars.eTipoModelo.Horario)>
    Public Sub CalculaOModeloComOsParametrosMarcados(tipo As Vars.eTipoModelo)
        ' Default of 24 periods; rain falls only in period 2.
        Dim smap = Projeto.Novo(tipo)
        smap.FlagUsaSaturacao = True
        smap.FlagUsaCrec = True
        smap.Precipitacao(2) = 100
        smap.TipoFO = Vars.eTipoFO.SAR

        ' Values are taken in flag order, Saturacao before Crec, so Saturacao gets 1500 and Crec
        ' gets 0.
        Vars.CalculaFO(New Double() {1500, 0})

        Assert.Equal(1500, smap.Saturacao)
        Assert.Equal(0, smap.Crec)
        ' The first period's flow is the initial base flow; with no recharge, the rise after the
        ' rain is the surface runoff
        Assert.Equal(smap.EscoamentoBasicoInicial, smap.VazaoCalculada(0), 9)
        ' Skip(2) starts at the rainy period, and some flow from there on must exceed the flow of
        ' the period before the rain.
        Assert.True(smap.VazaoCalculada.Skip(2).Max() > smap.VazaoCalculada(1))
        ' The mean calculated flow is the plain average of the calculated series.
        Assert.Equal(smap.VazaoCalculada.Average(), smap.VazaoMediaCalculada, 9)
    End Sub

    <Fact>
    Public Sub ModeloHorarioRecebeOTCMarcado()
        Dim smap = Projeto.Novo(Vars.eTipoModelo.Horario)
        smap.FlagUsaK2t = True
        smap.FlagUsaTC = True

        ' K2t comes before TC in the flag order, so K2t gets 3 and TC gets 7.
        Vars.CalculaFO(New Double() {3, 7})

        Assert.Equal(3, smap.K2t)
        Assert.Equal(7, smap.TC)
    End Sub

    <Theory>
    <InlineData(Vars.eTipoFO.SSR, 11.0)>
    <InlineData(Vars.eTipoFO.SAR, 2.25)>
    <InlineData(Vars.eTipoFO.PEPF, 50.0)>
    <InlineData(Vars.eTipoFO.PEV, 55.0)>
    <InlineData(Vars.eTipoFO.PWRMSE, 0.80848366299717729)>
    Public Sub CadaFuncaoObjetivoDaOValorCalculadoAMao(tipoFO As Vars.eTipoFO, esperado As Double)
        Dim smap = ProjetoRecessao()
        smap.TipoFO = tipoFO

        ' With flows 1, 0.5, 0.25 against 2, 1, 1, SAR is 1 + 0.5 + 0.75 = 2.25, and the peak of 1
        ' against 2 is off by 50 %.
        Dim fo = Vars.CalculaFO(New Double() {1})

        ' The flows are checked first, so a wrong series is not mistaken for a wrong objective
        ' value.
        Assert.Equal(New Double() {1, 0.5, 0.25}, smap.VazaoCalculada.ToArray())
        Assert.Equal(esperado, fo, 9)
    End Sub

    <Fact>
    Public Sub FuncaoObjetivoSemTipoDaZero()
        ' 0 is none of the listed objective types, and for it CalculaFO returns 0.
        ProjetoRecessao().TipoFO = 0
        Assert.Equal(0, Vars.CalculaFO(New Double() {1}))
    End Sub

    <Fact>
    Public Sub EstatisticasDaSerieCalculadaAMao()
        Dim smap = ProjetoRecessao()
        ' The statistics are computed from the series left by the last CalculaFO call, so that
        ' call has to come first.
        Vars.CalculaFO(New Double() {1})

        Vars.CalculaEstatisticas(smap)

        Assert.Equal(0.94491118252306827, smap.CORR, 9)
        Assert.Equal(-58.333333333333336, smap.RBIAS, 9)
        Assert.Equal(59.511903571190416, smap.RRMSE, 9)
        Assert.Equal(58.40769070365077, smap.RPWRMSE, 9)
        Assert.Equal(55.0, smap.PEV, 9)
        Assert.Equal(50.0, smap.PEPF, 9)
    End Sub

    <Fact>
    Public Sub EstatisticaSemDefinicaoApareceComoZero()
        Dim smap = ProjetoRecessao()
        Vars.CalculaFO(New Double() {1})
        ' The observed series is swapped after the calculation, so only the statistics see the
        ' constant flows.
        smap.VazaoObservada = New List(Of Double) From {1, 1, 1}
        smap.VazaoMediaObservada = 1

        ' A statistic that cannot be defined, here a 0/0, must come out as 0 rather than NaN.
        Vars.CalculaEstatisticas(smap)

        ' Constant observed flow: the correlation is 0/0
        Assert.Equal(0.0, smap.CORR)
    End Sub

    <Fact>
    Public Sub PeriodosHorariosSeguemORelogioDe24Horas()
        Dim smap = Projeto.Novo(Vars.eTipoModelo.Horario, 30)
        ' Period 13 is 13:00 on the first day. Period 29 is 24 + 5, so it is 05:00 on the second
        ' day.
        Assert.Equal("00:00 01/01", smap.ListaPeriodos(0))
        Assert.Equal("13:00 01/01", smap.ListaPeriodos(13))
        Assert.Equal("05:00 02/01", smap.ListaPeriodos(29))
    End Sub

    <Fact>
    Public Sub AlterarONumeroDePeriodosRedimensionaTodasAsSeries()
        Dim smap = Projeto.Novo(Vars.eTipoModelo.Horario, 24)
        smap.Precipitacao(0) = 7

        ' Going from 24 to 30 periods lengthens the period list and every series.
        Vars.AlteraNumeroPeriodos(30, smap)

        Assert.Equal(30, smap.NumeroPeriodos)
        Assert.Equal(30, smap.ListaPeriodos.Count)
        For Each serie In {smap.Precipitacao, smap.Evaporacao, smap.VazaoObservada, smap.VazaoCalculada, smap.Rc, smap.Ec, smap.Rsup, smap.Tu}
            Assert.Equal(30, serie.Count)
        Next
        ' An empty array has no flags to fill, and the model still runs over all 30 periods.
        Vars.CalculaFO(New Double() {})
        Assert.Equal(30, smap.VazaoCalculada.Count)

        Vars.AlteraNumeroPeriodos(2, smap)
        ' Shrinking keeps the leading values: the 7 from index 0 and the 0 at index 1.
        Assert.Equal(New Double() {7, 0}, smap.Precipitacao.ToArray())
        Assert.Equal(2, smap.Rc.Count)
    End Sub

    <Fact>
    Public Sub CalibracaoPorDERecuperaOsParametros()
        ' Observed flows made by the daily model itself with Saturacao 1500 and Kkt 5
        Dim smap = Projeto.Novo(Vars.eTipoModelo.Diario)
        Dim chuva = New Double() {0, 30, 80, 10, 0, 0, 45, 5, 0, 0, 0, 60, 20, 0, 0, 0, 0, 15, 0, 0, 0, 0, 0, 0}
        smap.Precipitacao = chuva.ToList()
        For i = 0 To 23
            smap.Evaporacao(i) = 3
        Next
        smap.FlagUsaSaturacao = True
        smap.FlagUsaKkt = True
        smap.TipoFO = Vars.eTipoFO.PWRMSE
        Vars.CalculaFO(New Double() {1500, 5})
        ' The observed flows are copied from the calculated ones, so the optimum is known exactly
        ' and the objective can reach zero.
        smap.VazaoObservada = smap.VazaoCalculada.ToList()
        smap.VazaoMediaObservada = smap.VazaoObservada.Average()
        ' The search starts away from the known answer.
        smap.Saturacao = 2000
        smap.Kkt = 2

        ' As botOtimizar_Click joins them
        Dim optDE As New EA.Net.DE()
        ' The bounds follow the flag order: Saturacao first, then Kkt.
        optDE.XLower = New Double() {smap.MinSaturacao, smap.MinKkt}
        optDE.XUpper = New Double() {smap.MaxSaturacao, smap.MaxKkt}
        optDE.NVars = 2
        optDE.DEConfig = smap.DeConfig
        ' DEConfig is the project's own object. The optimizer calls this delegate for each
        ' candidate, and that call writes the parameters into smap.
        optDE.DEConfig.CalculaFO = AddressOf Vars.CalculaFO
        smap.FOList = New List(Of Double)
        ' The optimizer adds its values to this same list object, which the project holds, so the
        ' project sees them.
        optDE.FOlist = smap.FOList
        optDE.Optimize()

        ' The results are read from smap, so the test checks the parameters left there after
        ' Optimize: Saturacao to whole units and Kkt to two decimal places.
        Assert.Equal(1500, smap.Saturacao, 0)
        Assert.Equal(5, smap.Kkt, 2)
        Assert.True(smap.PWRMSE < 0.001)
        Assert.NotEmpty(smap.FOList)
    End Sub
End Class
