' Shared state and helpers for calibrating a SMAP rainfall-runoff problem. The global ProblemaSMAP
' is the single problem that the table builders, objective functions and statistics all read and
' write, and SmapSim runs the simulation on it. Projects are saved to and loaded from JSON.
' Loading resizes every period series to NumeroPeriodos and rebuilds the period labels. An
' optimizer calls CalculaFO or CalculaFOMulti with a packed parameter vector. Each call writes the
' parameters into ProblemaSMAP, runs the matching simulation and scores VazaoCalculada against
' VazaoObservada. CalculaEstatisticas summarizes a finished run.
Imports System.ComponentModel
Imports System.IO
Imports EA.Net
Imports Newtonsoft.Json
Imports FarPoint.Win.Spread
Imports System.Math
Public Module Vars
    Public strPeriodo As String = ""
    Public NumeroMetodos As Integer = 3
    ''' <summary>
    ''' The problem that every objective, table and statistics routine here reads and overwrites. It
    ''' must be set before any of them is called.
    ''' </summary>
    Public ProblemaSMAP As SmapBase
    ''' <summary>
    ''' The simulator the objective functions invoke after writing the trial parameters into
    ''' ProblemaSMAP.
    ''' </summary>
    Public SmapSim As New SmapSimulacao
    ''' <summary>
    ''' When greater than 2, CalculaFOMulti fills FO(2) to FO(4) as well as FO(0) and FO(1).
    ''' </summary>
    Public NumberObjectives As Integer

#Region "Enumerações"
    Public Enum eStopCriteria
        Geral = 0
    End Enum

    Public Enum eEstrategiaDE
        DE_rand_1_bin = 0
        DE_rand_2_bin = 1
        DE_rand_1_exp = 2
        DE_rand_2_exp = 3
        DE_best_1_bin = 4
        DE_best_2_bin = 5
        DE_best_1_exp = 6
        DE_best_2_exp = 7
        DE_rand_to_best_1_bin = 8
        DE_rand_to_best_1_exp = 9
    End Enum

    ''' <summary>
    ''' Selects the scoring branch in CalculaFO. Numbering starts at 1, so an unset value of 0
    ''' matches no case, and CalculaFO then returns 0.0.
    ''' </summary>
    Public Enum eTipoFO
        PWRMSE = 1
        SSR = 2
        SAR = 3
        PEPF = 4
        PEV = 5
    End Enum

    Public Enum eTipoOtimizacao
        DE
        GA
        PSO
    End Enum

    ''' <summary>
    ''' Drives the period label format in AtualizaListaPeriodos and the seconds-per-step factor used
    ''' for volumes.
    ''' </summary>
    Public Enum eTipoModelo
        Horario = 2
        Diario = 1
        Mensal = 0
    End Enum
#End Region

#Region "Arquivos"
    ''' <summary>
    ''' Writes the whole SmapBase as one JSON document, replacing any existing file at Caminho.
    ''' </summary>
    Public Sub SalvaArquivo(Caminho As String, Smap As SmapBase)
        Dim arquivo As FileStream = Nothing

        ' The saved copy is written with Alterado = False, so a reloaded project starts
        ' unmodified. On failure the previous flag is restored before rethrowing, so the caller
        ' still sees unsaved changes.
        Dim EstadoSmapAlterado As Boolean = Smap.Alterado
        Smap.Alterado = False

        Try
            arquivo = New FileStream(Caminho, FileMode.Create)
            Dim output As TextWriter = New StreamWriter(arquivo)

            ' CalculaFO is cleared so it is not serialized. It is not restored afterwards, so it
            ' stays Nothing on this object after the call.
            Smap.DeConfig.CalculaFO = Nothing
            output.Write(JsonConvert.SerializeObject(Smap))
            ' Closing the writer also closes the FileStream underneath it. The Close in Finally
            ' covers the paths where the writer never got that far.
            output.Close()

        Catch ex As Exception
            Smap.Alterado = EstadoSmapAlterado
            Throw
        Finally
            If (arquivo IsNot Nothing) Then arquivo.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Returns a fresh SmapBase from JSON. It throws if the file is missing or deserializes to
    ''' Nothing, for example when the file is empty.
    ''' </summary>
    Public Function CarregaArquivo(Caminho As String) As SmapBase
        Dim arquivo As FileStream = Nothing

        Dim Smap As New SmapBase
        Try
            If Not (IO.File.Exists(Caminho)) Then
                Throw New Exception("Arquivo " & Caminho & " não existe.")

            Else
                arquivo = New FileStream(Caminho, FileMode.Open, FileAccess.Read)
                Dim objReader As New StreamReader(arquivo)
                Dim texto = objReader.ReadToEnd()
                Smap = JsonConvert.DeserializeObject(Of SmapBase)(texto)
                objReader.Close()
                If Smap Is Nothing Then
                    Throw New Exception("Arquivo " & Caminho & " está vazio.")
                End If
                ' Stored series may not match NumeroPeriodos. Resizing here pads or trims each
                ' series and rebuilds ListaPeriodos, so later loops up to NumeroPeriodos - 1 stay
                ' in range.
                AlteraNumeroPeriodos(Smap.NumeroPeriodos, Smap)
            End If

        Finally
            If (arquivo IsNot Nothing) Then arquivo.Close()
        End Try

        Return Smap
    End Function
#End Region

#Region "Update"
    ''' <summary>
    ''' Grows or shrinks ListaPostos to exactly NumeroPostos entries. For example, a count of 3
    ''' raised to 5 appends New Posto(1){}, which is two default Posto values. Lowering the count
    ''' drops entries from the end.
    ''' </summary>
    Public Sub AlteraNumeroPostos(NumeroPostos As Integer, ByVal smap As SmapBase)
        If NumeroPostos > smap.ListaPostos.Count Then
            smap.ListaPostos.AddRange(New Posto(NumeroPostos - smap.ListaPostos.Count - 1) {})
        ElseIf NumeroPostos < smap.ListaPostos.Count Then
            smap.ListaPostos.RemoveRange(NumeroPostos, smap.ListaPostos.Count - NumeroPostos)
        End If
    End Sub

    ''' <summary>
    ''' Every period series is padded with zeros or truncated at the tail. The labels are then
    ''' rebuilt from the new count, and only after that is NumeroPeriodos updated.
    ''' AtualizaListaPeriodos takes the count as a parameter, so the field changing last does not
    ''' affect it.
    ''' </summary>
    Public Sub AlteraNumeroPeriodos(NumeroPeriodos As Integer, ByVal smap As SmapBase)
        RedimensionaArray(smap.DSolo, NumeroPeriodos)
        RedimensionaArray(smap.Eb, NumeroPeriodos)
        RedimensionaArray(smap.Es, NumeroPeriodos)
        RedimensionaArray(smap.Er, NumeroPeriodos)
        RedimensionaArray(smap.Evaporacao, NumeroPeriodos)
        RedimensionaArray(smap.Rsolo, NumeroPeriodos)
        RedimensionaArray(smap.Rsub, NumeroPeriodos)
        RedimensionaArray(smap.Rsup, NumeroPeriodos)
        RedimensionaArray(smap.Ed, NumeroPeriodos)
        RedimensionaArray(smap.Ec, NumeroPeriodos)
        RedimensionaArray(smap.Rc, NumeroPeriodos)
        RedimensionaArray(smap.Rec, NumeroPeriodos)
        RedimensionaArray(smap.Precipitacao, NumeroPeriodos)
        RedimensionaArray(smap.VazaoObservada, NumeroPeriodos)
        RedimensionaArray(smap.VazaoCalculada, NumeroPeriodos)
        RedimensionaArray(smap.Tu, NumeroPeriodos)
        RedimensionaArray(smap.VazaoBase, NumeroPeriodos)
        AtualizaListaPeriodos(NumeroPeriodos, smap)
        smap.NumeroPeriodos = NumeroPeriodos
    End Sub

    ''' <summary>
    ''' Rebuilds the label list from DataInicio, one label per step. Daily steps add days
    ''' ("dd/MM/yy"), hourly steps add hours ("HH:mm dd/MM") and monthly steps add calendar months
    ''' ("MM/yy"). A TipoModelo outside these three cases adds nothing and leaves the list empty.
    ''' </summary>
    Public Sub AtualizaListaPeriodos(NumeroPeriodos As Integer, ByVal smap As SmapBase)
        smap.ListaPeriodos = New List(Of String)
        For p As Integer = 0 To NumeroPeriodos - 1
            Select Case smap.TipoModelo
                Case eTipoModelo.Diario ' "Diário"
                    smap.ListaPeriodos.Add(smap.DataInicio.AddDays(p).ToString("dd/MM/yy"))
                Case eTipoModelo.Horario '"Hora"
                    smap.ListaPeriodos.Add(smap.DataInicio.AddHours(p).ToString("HH:mm dd/MM"))
                Case eTipoModelo.Mensal '"Mensal"
                    smap.ListaPeriodos.Add(smap.DataInicio.AddMonths(p).ToString("MM/yy"))
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Mutates the list in place. For example, 10 items resized to 12 appends New Double(1){},
    ''' which is two zeros. Resized to 7, it removes indices 7 to 9.
    ''' </summary>
    Private Sub RedimensionaArray(ByRef Lista As List(Of Double), NumeroPeriodosNovo As Integer)
        If NumeroPeriodosNovo > Lista.Count Then
            Lista.AddRange(New Double(NumeroPeriodosNovo - Lista.Count - 1) {})
        ElseIf NumeroPeriodosNovo < Lista.Count Then
            Lista.RemoveRange(NumeroPeriodosNovo, Lista.Count - NumeroPeriodosNovo)
        End If
    End Sub
    ''' <summary>
    ''' Immutable value/text pair. ToString returns the text, so anything that displays an object
    ''' through ToString shows Texto while the code keeps Valor.
    ''' </summary>
    Public Class ParValorTexto
        Private Vlr As Object
        Private Txt As String

        Public ReadOnly Property Valor As Object
            Get
                Return Vlr
            End Get
        End Property

        Public ReadOnly Property Texto As String
            Get
                Return Txt
            End Get
        End Property

        Public Sub New(ByVal NovoValor As Object, ByVal NovoTexto As String)
            Vlr = NovoValor
            Txt = NovoTexto
        End Sub

        Public Overrides Function ToString() As String
            Return Txt
        End Function
    End Class
#End Region

#Region "Tabelas"
    ''' <summary>
    ''' One row per period of ProblemaSMAP, with its label and the value at the same index. Lista
    ''' must hold at least NumeroPeriodos items. Columns added by name alone are String columns, so
    ''' values are stored as their text.
    ''' </summary>
    Public Function GeraDataTableDados(Lista As List(Of Double)) As DataTable
        Dim DtResultante As New DataTable
        DtResultante.Columns.Add("Periodo")
        DtResultante.Columns.Add("Valor")

        ' Labels are rebuilt from the current start date and model type before use, so the table
        ' matches any change made since the last resize.
        AtualizaListaPeriodos(ProblemaSMAP.NumeroPeriodos, ProblemaSMAP)

        For i = 0 To ProblemaSMAP.NumeroPeriodos - 1
            DtResultante.Rows.Add(DtResultante.NewRow)
            DtResultante.Rows(DtResultante.Rows.Count - 1)("Periodo") = ProblemaSMAP.ListaPeriodos(i)
            DtResultante.Rows(DtResultante.Rows.Count - 1)("Valor") = Lista(i)
        Next

        Return DtResultante
    End Function
    ''' <summary>
    ''' The row count follows Lista1.Count. Lista2 and ListaPeriodos must each be at least that
    ''' long, or indexing throws.
    ''' </summary>
    Public Function GeraDataTableDados(Lista1 As List(Of Double), Lista2 As List(Of Double)) As DataTable
        Dim DtResultante As New DataTable
        DtResultante.Columns.Add("Periodo")
        DtResultante.Columns.Add("Valor1")
        DtResultante.Columns.Add("Valor2")

        AtualizaListaPeriodos(ProblemaSMAP.NumeroPeriodos, ProblemaSMAP)

        For i = 0 To Lista1.Count - 1
            DtResultante.Rows.Add(DtResultante.NewRow)
            DtResultante.Rows(DtResultante.Rows.Count - 1)("Periodo") = ProblemaSMAP.ListaPeriodos(i)
            DtResultante.Rows(DtResultante.Rows.Count - 1)("Valor1") = Lista1(i)
            DtResultante.Rows(DtResultante.Rows.Count - 1)("Valor2") = Lista2(i)
        Next

        Return DtResultante
    End Function
    ''' <summary>
    ''' Rows are keyed by zero-based index instead of period label, and no ProblemaSMAP state is
    ''' read.
    ''' </summary>
    Public Function GeraDataTableGeral(Lista As List(Of Double)) As DataTable
        Dim DtResultante As New DataTable
        DtResultante.Columns.Add("Indice")
        DtResultante.Columns.Add("Valor")

        For i = 0 To Lista.Count - 1
            DtResultante.Rows.Add(DtResultante.NewRow)
            DtResultante.Rows(DtResultante.Rows.Count - 1)("Indice") = i
            DtResultante.Rows(DtResultante.Rows.Count - 1)("Valor") = Lista(i)
        Next

        Return DtResultante
    End Function
    Public Function GeraDataTableGeral(Lista As Double()) As DataTable
        Dim DtResultante As New DataTable
        DtResultante.Columns.Add("Indice")
        DtResultante.Columns.Add("Valor")

        ' Count here is the LINQ extension on the array, which equals its Length.
        For i = 0 To Lista.Count - 1
            DtResultante.Rows.Add(DtResultante.NewRow)
            DtResultante.Rows(DtResultante.Rows.Count - 1)("Indice") = i
            DtResultante.Rows(DtResultante.Rows.Count - 1)("Valor") = Lista(i)
        Next

        Return DtResultante
    End Function
    ''' <summary>
    ''' Pairs Lista1(i) with Lista2(i) in each row. Lista2 must be at least as long as Lista1.
    ''' </summary>
    Public Function GeraDataTableGeralXY(Lista1 As List(Of Double), Lista2 As List(Of Double)) As DataTable
        Dim DtResultante As New DataTable
        DtResultante.Columns.Add("val1")
        DtResultante.Columns.Add("val2")

        For i = 0 To Lista1.Count - 1
            DtResultante.Rows.Add(DtResultante.NewRow)
            DtResultante.Rows(DtResultante.Rows.Count - 1)("val1") = Lista1(i)
            DtResultante.Rows(DtResultante.Rows.Count - 1)("val2") = Lista2(i)
        Next

        Return DtResultante
    End Function
#End Region

#Region "Calculos"
    ''' <summary>
    ''' Fits Q = x(0) * (Evaporacao - x(1)) ^ x(2) per period and returns the sum of squared
    ''' residuals against VazaoObservada. It also overwrites VazaoCalculada and SSR on ProblemaSMAP.
    ''' Example: x = (2, 1, 0.5) with Evaporacao 5 gives 2 * 4^0.5 = 4. A negative base with a
    ''' fractional exponent yields NaN.
    ''' </summary>
    Public Function CalculaCurva(x As Double()) As Double
        ProblemaSMAP.SSR = 0
        For i = 0 To ProblemaSMAP.NumeroPeriodos - 1
            ProblemaSMAP.VazaoCalculada(i) = x(0) * ((ProblemaSMAP.Evaporacao(i) - x(1)) ^ x(2))
            ProblemaSMAP.SSR += (ProblemaSMAP.VazaoCalculada(i) - ProblemaSMAP.VazaoObservada(i)) ^ 2
        Next
        Return ProblemaSMAP.SSR
    End Function
    ''' <summary>
    ''' Single-argument form for optimizers that pass only the parameter vector.
    ''' </summary>
    Public Function CalculaFO(x As Double()) As Double
        Return CalculaFO(x, 1)
    End Function


    ''' <summary>
    ''' x holds only the enabled parameters, packed in a fixed order. Daily and hourly use
    ''' Saturacao, Crec, ECoef, Kkt, K2t, and hourly adds TC. Monthly uses Saturacao, Pes, Crec,
    ''' ECoef, Kkt. The optimizer's bounds must follow the same order and length.
    ''' </summary>
    Public Function CalculaFO(x As Double(), ByRef pen As Double) As Double
        ' The index i advances only past enabled parameters. For example, a daily model with only
        ' Saturacao and Kkt enabled reads Saturacao from x(0) and Kkt from x(1).
        Select Case ProblemaSMAP.TipoModelo
            Case eTipoModelo.Diario
                Dim i = 0
                If ProblemaSMAP.FlagUsaSaturacao Then
                    ProblemaSMAP.Saturacao = x(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaCrec Then
                    ProblemaSMAP.Crec = x(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaECoef Then
                    ProblemaSMAP.ECoef = x(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaKkt Then
                    ProblemaSMAP.Kkt = x(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaK2t Then
                    ProblemaSMAP.K2t = x(i)
                    i += 1
                End If
                ' The scoring below reads VazaoCalculada right after this run, so the parameters
                ' must be written before it.
                SmapSim.SMAPDiario()

            Case eTipoModelo.Horario
                Dim i = 0
                If ProblemaSMAP.FlagUsaSaturacao Then
                    ProblemaSMAP.Saturacao = x(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaCrec Then
                    ProblemaSMAP.Crec = x(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaECoef Then
                    ProblemaSMAP.ECoef = x(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaKkt Then
                    ProblemaSMAP.Kkt = x(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaK2t Then
                    ProblemaSMAP.K2t = x(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaTC Then
                    ProblemaSMAP.TC = x(i)
                    i += 1
                End If
                SmapSim.SMAPHorario()

            Case eTipoModelo.Mensal
                Dim i = 0
                If ProblemaSMAP.FlagUsaSaturacao Then
                    ProblemaSMAP.Saturacao = x(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaPes Then
                    ProblemaSMAP.Pes = x(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaCrec Then
                    ProblemaSMAP.Crec = x(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaECoef Then
                    ProblemaSMAP.ECoef = x(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaKkt Then
                    ProblemaSMAP.Kkt = x(i)
                    i += 1
                End If
                SmapSim.SMAPMensal()
        End Select

        ' If TipoFO matches none of these cases, the function falls through and returns 0.0, the
        ' default for Double.
        Select Case ProblemaSMAP.TipoFO
            Case eTipoFO.SSR
                ProblemaSMAP.SSR = 0
                For i = 0 To ProblemaSMAP.NumeroPeriodos - 1
                    ' Each squared residual is relative to the calculated flow, not the observed
                    ' one. Example: calculated 10 and observed 8 add (2/10)^2 = 0.04. A calculated
                    ' value of 0 gives an infinite or NaN total.
                    ProblemaSMAP.SSR += ((ProblemaSMAP.VazaoCalculada(i) - ProblemaSMAP.VazaoObservada(i)) / ProblemaSMAP.VazaoCalculada(i)) ^ 2.0
                Next
                Return (ProblemaSMAP.SSR)
            Case eTipoFO.SAR
                ProblemaSMAP.SAR = 0
                For i = 0 To ProblemaSMAP.NumeroPeriodos - 1
                    ProblemaSMAP.SAR += Abs(ProblemaSMAP.VazaoCalculada(i) - ProblemaSMAP.VazaoObservada(i))
                Next
                Return (ProblemaSMAP.SAR)
            Case eTipoFO.PEPF

                ProblemaSMAP.PEPF = 0.0
                Dim MaxObs As Double
                MaxObs = GetMaxFromdoubleArray(ProblemaSMAP.VazaoObservada)
                ' Percent error of the peak flow. Example: an observed peak of 200 and a
                ' calculated peak of 180 give 100 * |20/200| = 10.
                ProblemaSMAP.PEPF = 100.0 * (Abs((MaxObs - GetMaxFromdoubleArray(ProblemaSMAP.VazaoCalculada)) / MaxObs))

                Return (ProblemaSMAP.PEPF)
            Case eTipoFO.PEV
                ProblemaSMAP.PEV = 0.0
                Dim VObs, VCalc As Double
                VObs = 0.0
                VCalc = 0.0
                ' Trapezoid rule over consecutive steps, with no unit factor; a constant factor
                ' would cancel in the ratio anyway. Example: observed 2, 4, 6 gives a volume of 3
                ' + 5 = 8. Periods are counted from VazaoObservada.Count, not NumeroPeriodos.
                For i = 1 To ProblemaSMAP.VazaoObservada.Count - 1
                    VObs += (ProblemaSMAP.VazaoObservada(i - 1) + ProblemaSMAP.VazaoObservada(i)) / 2.0
                    VCalc += (ProblemaSMAP.VazaoCalculada(i - 1) + ProblemaSMAP.VazaoCalculada(i)) / 2.0
                Next
                ProblemaSMAP.PEV = 100.0 * (Abs((VObs - VCalc) / VObs))

                Return (ProblemaSMAP.PEV)
            Case eTipoFO.PWRMSE
                Dim SumQobs As Double = 0.0
                ProblemaSMAP.PWRMSE = 0.0
                For i = 0 To ProblemaSMAP.NumeroPeriodos - 1
                    ' Each squared error is weighted by (Qobs + mean) / (2 * mean). A flow equal
                    ' to the mean weighs 1, and a flow of 30 against a mean of 10 weighs 2, so
                    ' high flows count more. VazaoMediaObservada must already be set and nonzero.
                    ProblemaSMAP.PWRMSE += (ProblemaSMAP.VazaoCalculada(i) - ProblemaSMAP.VazaoObservada(i)) ^ 2.0 * ((ProblemaSMAP.VazaoObservada(i) + ProblemaSMAP.VazaoMediaObservada) / (2.0 * ProblemaSMAP.VazaoMediaObservada))
                Next
                ProblemaSMAP.PWRMSE = ProblemaSMAP.PWRMSE / ProblemaSMAP.NumeroPeriodos
                ProblemaSMAP.PWRMSE = Sqrt(ProblemaSMAP.PWRMSE)

                Return (ProblemaSMAP.PWRMSE)
        End Select
    End Function

    ''' <summary>
    ''' Overload without a binary chromosome that forwards Nothing for Xbin.
    ''' </summary>
    Public Sub CalculaFOMulti(ByRef Xreal As Double(), ByRef FO As Double(), ByRef Constraint As Double)
        CalculaFOMulti(Nothing, Xreal, FO, Constraint)
    End Sub

    ''' <summary>
    ''' Fills FO with SSR and PWRMSE, then, when NumberObjectives &gt; 2, also SAR, PEPF and PEV in
    ''' FO(2) to FO(4). FO therefore needs 5 slots in that case and 2 otherwise. Constraint is
    ''' always left at 0.
    ''' </summary>
    Public Sub CalculaFOMulti(ByRef Xbin As Byte(), ByRef Xreal As Double(), ByRef FO As Double(), ByRef Constraint As Double)
        Constraint = 0
        Dim conversionFactor As Double

        ' Seconds per time step, used to turn flow into volume. The monthly value is 86400 * 365 /
        ' 12 = 2,628,000 s, an average month.
        Select Case ProblemaSMAP.TipoModelo
            Case eTipoModelo.Diario
                conversionFactor = 86400
            Case eTipoModelo.Horario
                conversionFactor = 3600
            Case eTipoModelo.Mensal
                conversionFactor = 86400 * 365 / 12
        End Select

        ' Parameters are unpacked from Xreal in the same order as the daily branch of CalculaFO.
        Select Case ProblemaSMAP.TipoModelo
            Case eTipoModelo.Diario
                Dim i = 0
                If ProblemaSMAP.FlagUsaSaturacao Then
                    ProblemaSMAP.Saturacao = Xreal(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaCrec Then
                    ProblemaSMAP.Crec = Xreal(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaECoef Then
                    ProblemaSMAP.ECoef = Xreal(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaKkt Then
                    ProblemaSMAP.Kkt = Xreal(i)
                    i += 1
                End If
                If ProblemaSMAP.FlagUsaK2t Then
                    ProblemaSMAP.K2t = Xreal(i)
                    i += 1
                End If
                SmapSim.SMAPDiario()
        End Select
        ' The same relative SSR as in CalculaFO, divided by calculated flow.
        ProblemaSMAP.SSR = 0
        For i = 0 To ProblemaSMAP.NumeroPeriodos - 1
            ProblemaSMAP.SSR += ((ProblemaSMAP.VazaoCalculada(i) - ProblemaSMAP.VazaoObservada(i)) / ProblemaSMAP.VazaoCalculada(i)) ^ 2.0
        Next
        FO(0) = ProblemaSMAP.SSR

        ProblemaSMAP.PWRMSE = 0.0
        For i = 0 To ProblemaSMAP.NumeroPeriodos - 1
            ProblemaSMAP.PWRMSE += (ProblemaSMAP.VazaoCalculada(i) - ProblemaSMAP.VazaoObservada(i)) ^ 2.0 * ((ProblemaSMAP.VazaoObservada(i) + ProblemaSMAP.VazaoMediaObservada) / (2.0 * ProblemaSMAP.VazaoMediaObservada))
        Next
        ProblemaSMAP.PWRMSE = ProblemaSMAP.PWRMSE / ProblemaSMAP.NumeroPeriodos
        ProblemaSMAP.PWRMSE = Sqrt(ProblemaSMAP.PWRMSE)

        FO(1) = ProblemaSMAP.PWRMSE
        If NumberObjectives > 2 Then
            ProblemaSMAP.SAR = 0
            For i = 0 To ProblemaSMAP.NumeroPeriodos - 1
                ProblemaSMAP.SAR += Abs(ProblemaSMAP.VazaoCalculada(i) - ProblemaSMAP.VazaoObservada(i))
            Next
            FO(2) = ProblemaSMAP.SAR

            ProblemaSMAP.PEPF = 0.0
            Dim MaxObs As Double
            MaxObs = GetMaxFromdoubleArray(ProblemaSMAP.VazaoObservada)
            ProblemaSMAP.PEPF = 100.0 * (Abs((MaxObs - GetMaxFromdoubleArray(ProblemaSMAP.VazaoCalculada)) / MaxObs))

            FO(3) = ProblemaSMAP.PEPF

            ProblemaSMAP.PEV = 0.0
            Dim VObs1, VCalc1 As Double
            VObs1 = 0.0
            VCalc1 = 0.0
            For i = 1 To ProblemaSMAP.VazaoObservada.Count - 1
                ' The conversion factor scales both volumes equally, so the resulting PEV ratio
                ' equals the unscaled one in CalculaFO.
                VObs1 += (ProblemaSMAP.VazaoObservada(i - 1) + ProblemaSMAP.VazaoObservada(i)) / 2.0 * conversionFactor
                VCalc1 += (ProblemaSMAP.VazaoCalculada(i - 1) + ProblemaSMAP.VazaoCalculada(i)) / 2.0 * conversionFactor
            Next
            ProblemaSMAP.PEV = 100.0 * (Abs((VObs1 - VCalc1) / VObs1))

            FO(4) = ProblemaSMAP.PEV

        End If
    End Sub

    ''' <summary>
    ''' Linear scan for the largest value. An empty list throws on dblArray(0), and any NaN element
    ''' propagates through Math.Max into the result.
    ''' </summary>
    Public Function GetMaxFromdoubleArray(dblArray As List(Of Double)) As Double
        Dim max = dblArray(0)
        For i = 1 To dblArray.Count - 1
            max = Math.Max(max, dblArray(i))
        Next
        Return max
    End Function

    ''' <summary>
    ''' Computes goodness-of-fit statistics for a finished run. VazaoMediaObservada and
    ''' VazaoMediaCalculada must already hold the means, because they are read here, not computed.
    ''' The sums read smap, while TipoModelo, the divisors, PEV, PEPF, RPWRMSE and the NaN resets
    ''' use ProblemaSMAP, so the results agree only when smap is ProblemaSMAP.
    ''' </summary>
    Public Sub CalculaEstatisticas(ByVal smap As SmapBase)
        Dim SomaCOV As Double
        Dim SomaSQR_Obs As Double
        Dim SomaSQR_Calc As Double
        Dim SomaBIAS As Double
        Dim SomaVCalc As Double
        Dim SomaVObs As Double
        Dim MaxQobs As Double
        Dim SomaRRMSE As Double
        Dim ConversionFactor As Double

        Select Case ProblemaSMAP.TipoModelo
            Case eTipoModelo.Diario
                ConversionFactor = 86400
            Case eTipoModelo.Horario
                ConversionFactor = 3600
            Case eTipoModelo.Mensal
                ConversionFactor = 86400 * 365 / 12
        End Select

        For i = 0 To smap.NumeroPeriodos - 1

            SomaCOV += (smap.VazaoObservada(i) - smap.VazaoMediaObservada) * (smap.VazaoCalculada(i) - smap.VazaoMediaCalculada)
            SomaSQR_Obs += (smap.VazaoObservada(i) - smap.VazaoMediaObservada) ^ 2.0
            SomaSQR_Calc += (smap.VazaoCalculada(i) - smap.VazaoMediaCalculada) ^ 2.0
            ' Relative bias and RRMSE divide by each observed flow, so a zero observation makes
            ' these sums infinite or NaN.
            SomaBIAS += (smap.VazaoCalculada(i) - smap.VazaoObservada(i)) / smap.VazaoObservada(i)
            SomaRRMSE += ((smap.VazaoCalculada(i) - smap.VazaoObservada(i)) / smap.VazaoObservada(i)) ^ 2.0

            ' Volumes use the trapezoid rule, which needs the previous step, so the first period
            ' only feeds the other sums.
            If i > 0 Then
                SomaVCalc += (smap.VazaoCalculada(i - 1) + smap.VazaoCalculada(i)) / 2.0 * ConversionFactor
                SomaVObs += (smap.VazaoObservada(i - 1) + smap.VazaoObservada(i)) / 2.0 * ConversionFactor
            End If
        Next
        ' Pearson correlation from the centered cross-products and sums of squares. Constant
        ' observed or calculated series make the denominator 0 and the result NaN.
        smap.CORR = SomaCOV / Sqrt(SomaSQR_Obs * SomaSQR_Calc)
        ' Mean relative bias as a percent. Example: calculated values 10% above observed at every
        ' step give RBIAS = 10.
        smap.RBIAS = 100.0 * SomaBIAS / ProblemaSMAP.NumeroPeriodos
        smap.RRMSE = 100.0 * Sqrt(SomaRRMSE / ProblemaSMAP.NumeroPeriodos)

        ProblemaSMAP.PEV = 100.0 * (Abs((SomaVObs - SomaVCalc) / SomaVObs))
        MaxQobs = GetMaxFromdoubleArray(ProblemaSMAP.VazaoObservada)
        ProblemaSMAP.PEPF = 100.0 * Abs((MaxQobs - GetMaxFromdoubleArray(ProblemaSMAP.VazaoCalculada)) / MaxQobs)


        ProblemaSMAP.RPWRMSE = 0.0
        For i = 0 To ProblemaSMAP.NumeroPeriodos - 1
            ' Same flow weighting as PWRMSE, but applied to relative errors and reported as a
            ' percent.
            ProblemaSMAP.RPWRMSE += (((ProblemaSMAP.VazaoCalculada(i) - ProblemaSMAP.VazaoObservada(i)) / ProblemaSMAP.VazaoObservada(i)) ^ 2.0 * ((ProblemaSMAP.VazaoObservada(i) + ProblemaSMAP.VazaoMediaObservada) / (2.0 * ProblemaSMAP.VazaoMediaObservada)))
        Next
        ProblemaSMAP.RPWRMSE = ProblemaSMAP.RPWRMSE / ProblemaSMAP.NumeroPeriodos
        ProblemaSMAP.RPWRMSE = 100 * Sqrt(ProblemaSMAP.RPWRMSE)
        ' NaN results, such as 0/0 from all-zero flows, are reset to 0 so displays show a number.
        ' PWRMSE is reset too, although it is computed by the objective functions, not here.
        ' Infinite values are left unchanged.
        If ProblemaSMAP.PEPF.ToString = "NaN" Then ProblemaSMAP.PEPF = 0.0
        If ProblemaSMAP.PEV.ToString = "NaN" Then ProblemaSMAP.PEV = 0.0
        If ProblemaSMAP.CORR.ToString = "NaN" Then ProblemaSMAP.CORR = 0.0
        If ProblemaSMAP.RPWRMSE.ToString = "NaN" Then ProblemaSMAP.RPWRMSE = 0.0
        If ProblemaSMAP.RBIAS.ToString = "NaN" Then ProblemaSMAP.RBIAS = 0.0
        If ProblemaSMAP.RRMSE.ToString = "NaN" Then ProblemaSMAP.RRMSE = 0.0
        If ProblemaSMAP.PWRMSE.ToString = "NaN" Then ProblemaSMAP.PWRMSE = 0.0
    End Sub
#End Region
End Module
