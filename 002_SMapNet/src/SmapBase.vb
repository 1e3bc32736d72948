''' <summary>
''' Holds everything one model project carries: catchment constants and initial values, seven
''' tunable parameters each with lower and upper limits and a FlagUsa switch, optimizer
''' configurations, input and computed per-period series, and fit statistics. CriaNovo turns an
''' instance into a default project. It writes fixed starting values and sizes every series list to
''' NumeroPeriodos zero entries. It then builds period labels from DataInicio according to
''' TipoModelo, and fills ListaPostos with NumeroPostosPlu empty slots.
''' </summary>
Public Class SmapBase
    Public Property AreaDrenagem As Double

    Public Property TeorUmidadeInicial As Double

    Public Property EscoamentoBasicoInicial As Double

    Public Property AbstracaoInicial As Double

    Public Property CapacidadeCampo As Double

    Public Property FOList As List(Of Double)

    Public Property PWRMSE As Double

    Public Property SSR As Double

    Public Property SAR As Double

    Public Property PEPF As Double

    Public Property PEV As Double

    Public Property CORR As Double

    Public Property RBIAS As Double

    Public Property RRMSE As Double

    Public Property RPWRMSE As Double

    Public Property Evaporacao As List(Of Double)

    Public Property VazaoMediaCalculada As Double

    Public Property VazaoMediaObservada As Double

    Public Property VazaoObservada As List(Of Double)

    Public Property Precipitacao As List(Of Double)

    Public Property Rsolo As List(Of Double)
    Public Property Tu As List(Of Double)

    Public Property VazaoBase As List(Of Double)

    Public Property VazaoCalculada As List(Of Double)

    Public Property DSolo As List(Of Double)

    Public Property Eb As List(Of Double)

    Public Property Ec As List(Of Double)

    Public Property Ed As List(Of Double)

    Public Property Es As List(Of Double)

    Public Property Er As List(Of Double)

    Public Property Rec As List(Of Double)

    Public Property Rsub As List(Of Double)

    Public Property Rsup As List(Of Double)

    Public Property Rc As List(Of Double)

    Public Property DataInicio As Date

    Public Property NumeroPostosPlu As Integer

    ''' <summary>
    ''' CriaNovo sets this again to 24 before sizing the series lists, so changing it later does not
    ''' resize lists that already exist.
    ''' </summary>
    Public Property NumeroPeriodos As Integer = 24

    Public Property Alterado As Boolean

    Public Property NomeArquivo As String

    Public Property DeConfig As EA.Net.DEConfig

    Public Property PSOConfig As EA.Net.PSOConfig
    Public Property GAConfig As EA.Net.GAConfig


    Public Property DescricaoProjeto As String


    Public Property TipoModelo As Vars.eTipoModelo

    ''' <summary>
    ''' Tipo da funcao objetivo.
    ''' </summary>
    ''' <value>Tipo da FO</value>
    ''' <returns>Tipo da FO</returns>
    Public Property TipoFO As Vars.eTipoFO

    Public Property FlagUsaSaturacao As Boolean

    Public Property FlagUsaPes As Boolean

    Public Property FlagUsaCrec As Boolean

    Public Property FlagUsaKkt As Boolean

    Public Property FlagUsaK2t As Boolean

    Public Property FlagUsaTC As Boolean

    Public Property FlagUsaECoef As Boolean


    Public Property ListaPeriodos As List(Of String)

    Public Property ListaPostos As List(Of Posto)

    Public Property Saturacao As Double
    Public Property Pes As Double
    Public Property Kkt As Double
    Public Property K2t As Double
    Public Property TC As Double
    Public Property Crec As Double
    Public Property ECoef As Double


    ''' <summary>
    ''' Lower limits, paired by name with the Max values below. Every CriaNovo default falls inside
    ''' its range, for example Saturacao 2000 within 200 to 10000 and ECoef 1 within 0.8 to 1.2.
    ''' </summary>
    Public Property MinSaturacao As Double = 200
    Public Property MinPes As Double = 0.1
    Public Property MinKkt As Double = 0.1
    Public Property MinK2t As Double = 0.1
    Public Property MinTC As Double = 1
    Public Property MinCrec As Double = 0.1
    Public Property MinECoef As Double = 0.8


    Public Property MaxSaturacao As Double = 10000
    Public Property MaxPes As Double = 200
    Public Property MaxKkt As Double = 20
    Public Property MaxK2t As Double = 200
    Public Property MaxTC As Double = 60
    Public Property MaxCrec As Double = 50
    Public Property MaxECoef As Double = 1.2


    ''' <summary>
    ''' CriaNovo reads TipoModelo and NumeroPostosPlu but never sets them, so both must be assigned
    ''' before calling it. It does not touch the flags, TipoFO, the Min and Max limits or the
    ''' statistics, so those keep their current values.
    ''' </summary>
    Public Sub CriaNovo()

        ' DataInicio is the anchor from which every period label below is counted.
        Me.DataInicio = New Date(1990, 1, 1)

        NumeroPeriodos = 24

        Me.Saturacao = 2000
        Me.Pes = 4
        Me.Kkt = 2
        Me.Crec = 10
        Me.ECoef = 1


        CapacidadeCampo = 50
        AbstracaoInicial = 4
        K2t = 0.5
        TC = 5
        TeorUmidadeInicial = 50
        EscoamentoBasicoInicial = 1
        AreaDrenagem = 200

        Evaporacao = New List(Of Double)
        VazaoObservada = New List(Of Double)
        Precipitacao = New List(Of Double)
        VazaoCalculada = New List(Of Double)
        VazaoBase = New List(Of Double)
        Rsolo = New List(Of Double)
        DSolo = New List(Of Double)
        Tu = New List(Of Double)
        Ed = New List(Of Double)
        Es = New List(Of Double)
        Er = New List(Of Double)
        Rec = New List(Of Double)
        Rsub = New List(Of Double)
        Rsup = New List(Of Double)
        Eb = New List(Of Double)
        Ec = New List(Of Double)
        Rc = New List(Of Double)

        ' In VB the array bound is the upper index, so New Double(NumeroPeriodos - 1) {} holds
        ' NumeroPeriodos zeros. With the default of 24, each series starts as 24 zero entries that
        ' line up with the 24 labels.
        Evaporacao.AddRange(New Double(NumeroPeriodos - 1) {})
        VazaoObservada.AddRange(New Double(NumeroPeriodos - 1) {})
        Precipitacao.AddRange(New Double(NumeroPeriodos - 1) {})
        VazaoCalculada.AddRange(New Double(NumeroPeriodos - 1) {})
        VazaoBase.AddRange(New Double(NumeroPeriodos - 1) {})
        Rsolo.AddRange(New Double(NumeroPeriodos - 1) {})
        DSolo.AddRange(New Double(NumeroPeriodos - 1) {})
        Tu.AddRange(New Double(NumeroPeriodos - 1) {})
        Es.AddRange(New Double(NumeroPeriodos - 1) {})
        Er.AddRange(New Double(NumeroPeriodos - 1) {})
        Rec.AddRange(New Double(NumeroPeriodos - 1) {})
        Rsub.AddRange(New Double(NumeroPeriodos - 1) {})
        Rsup.AddRange(New Double(NumeroPeriodos - 1) {})
        Eb.AddRange(New Double(NumeroPeriodos - 1) {})
        Ed.AddRange(New Double(NumeroPeriodos - 1) {})
        Ec.AddRange(New Double(NumeroPeriodos - 1) {})
        Rc.AddRange(New Double(NumeroPeriodos - 1) {})

        ' Fresh optimizer configurations replace any previous ones.
        Me.DeConfig = New EA.Net.DEConfig()
        Me.PSOConfig = New EA.Net.PSOConfig()
        Me.GAConfig = New EA.Net.GAConfig()

        ListaPeriodos = New List(Of String)
        ' Builds one label per period from DataInicio. Horario adds hours, giving
        ' culture-formatted times 00:00 through 23:00 for 24 periods. Diario adds days in the
        ' short date format of the current culture. Mensal gives "01/90", "02/90" and so on. A
        ' TipoModelo outside these three cases adds no label, so ListaPeriodos stays empty while
        ' the series still hold NumeroPeriodos entries.
        For index As Integer = 0 To NumeroPeriodos - 1
            Select Case TipoModelo
                Case Vars.eTipoModelo.Horario
                    ListaPeriodos.Add(DataInicio.AddHours(index).ToShortTimeString())
                Case Vars.eTipoModelo.Diario
                    ListaPeriodos.Add(DataInicio.AddDays(index).ToShortDateString())
                Case Vars.eTipoModelo.Mensal
                    ListaPeriodos.Add(DataInicio.AddMonths(index).ToString("MM/yy"))
            End Select
        Next

        ListaPostos = New List(Of Posto)
        ' The array holds NumeroPostosPlu references that are all Nothing, so callers must assign
        ' each Posto before using it. When NumeroPostosPlu is 0, its default, the bound is -1 and
        ' the list stays empty.
        ListaPostos.AddRange(New Posto(NumeroPostosPlu - 1) {})

        ' Marks the instance as changed once the reset has finished.
        Me.Alterado = True

    End Sub

End Class
