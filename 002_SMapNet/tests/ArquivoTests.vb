Imports System.IO
Imports SMap.Net

Public Class ArquivoTests

    <Fact>
    Public Sub SalvaEAbreOProjeto()
        ' Ten periods instead of the default 24. The counts checked after loading then show that
        ' the period count was saved and the series were rebuilt from it.
        Dim smap = Projeto.Novo(Vars.eTipoModelo.Diario, 10)
        smap.Saturacao = 1234.5
        smap.Precipitacao(3) = 42
        smap.DescricaoProjeto = "Bacia"
        smap.DeConfig.Estrategia = EA.Net.Vars.eEstrategiaDE.DE_best_2_exp
        ' Set only so the test can require that saving leaves CalculaFO as Nothing, as asserted
        ' after the save.
        smap.DeConfig.CalculaFO = AddressOf Vars.CalculaFO
        Dim caminho = Path.GetTempFileName()
        Try
            Vars.SalvaArquivo(caminho, smap)
            ' A successful save clears Alterado.
            Assert.False(smap.Alterado)
            Assert.Null(smap.DeConfig.CalculaFO)

            Dim aberto = Vars.CarregaArquivo(caminho)

            Assert.Equal(1234.5, aberto.Saturacao)
            Assert.Equal("Bacia", aberto.DescricaoProjeto)
            Assert.Equal(Vars.eTipoModelo.Diario, aberto.TipoModelo)
            Assert.Equal(EA.Net.Vars.eEstrategiaDE.DE_best_2_exp, aberto.DeConfig.Estrategia)
            ' Compares the whole rain series, so the 42 at index 3 and the zeros around it must
            ' all come back.
            Assert.Equal(smap.Precipitacao, aberto.Precipitacao)
            Assert.Equal(10, aberto.Rc.Count)
            Assert.Equal(10, aberto.ListaPeriodos.Count)
            Assert.False(aberto.Alterado)
        Finally
            File.Delete(caminho)
        End Try
    End Sub

    <Fact>
    Public Sub ErroAoSalvarMantemOProjetoAlterado()
        Dim smap = Projeto.Novo(Vars.eTipoModelo.Mensal)
        Assert.True(smap.Alterado)
        ' The folder named by a fresh GUID does not exist, so the write must fail.
        Dim caminho = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString(), "projeto.smapnet")

        Assert.ThrowsAny(Of Exception)(Sub() Vars.SalvaArquivo(caminho, smap))
        ' A failed save must leave Alterado set, so the unsaved changes stay flagged.
        Assert.True(smap.Alterado)
    End Sub

    <Fact>
    Public Sub AbrirArquivoInexistenteOuVazioDaErro()
        Dim inexistente = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".smapnet")
        ' The test matches the Portuguese text of the message, so rewording or translating it
        ' breaks this test.
        Assert.Contains("não existe", Assert.Throws(Of Exception)(Function() Vars.CarregaArquivo(inexistente)).Message)

        ' GetTempFileName creates a zero-byte file, which gives the empty case.
        Dim vazio = Path.GetTempFileName()
        Try
            Assert.Contains("está vazio", Assert.Throws(Of Exception)(Function() Vars.CarregaArquivo(vazio)).Message)
        Finally
            File.Delete(vazio)
        End Try
    End Sub
End Class
