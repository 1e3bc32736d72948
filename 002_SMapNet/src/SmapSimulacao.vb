''' <summary>
''' Runs the SMAP rainfall-runoff water balance over a period series in one of three variants:
''' monthly, daily or hourly. Every input, parameter and output series lives in Vars.ProblemaSMAP.
''' Each method is self-contained and none calls another. Each loops over NumeroPeriodos steps: the
''' first step seeds the storages from initial parameters, and every later step starts from the
''' storages the previous step wrote. Each step also adds the period's flow into
''' VazaoMediaCalculada, which is reset at the start and averaged at the end. All series arrays must
''' therefore hold at least NumeroPeriodos entries.
''' </summary>
Public Class SmapSimulacao

    Public Sub SMAPMensal()
        Dim kk As Double, G As Double
        Dim R0 As Double, Qb0 As Double
        Dim J As Integer

        ' kk is the fraction of the groundwater store kept each period, so after Kkt periods
        ' without recharge kk^Kkt = 0.5. For example, Kkt = 2 gives kk ≈ 0.707, so about 29% of
        ' the store drains each month.
        kk = 0.5 ^ (1 / Vars.ProblemaSMAP.Kkt)
        G = Vars.ProblemaSMAP.Crec / 100
        Vars.ProblemaSMAP.VazaoMediaCalculada = 0
        For J = 0 To Vars.ProblemaSMAP.NumeroPeriodos - 1
            If J = 0 Then
                ' The initial soil store is TeorUmidadeInicial percent of Saturacao, e.g. 60 with
                ' Saturacao 400 gives 240.
                R0 = Vars.ProblemaSMAP.TeorUmidadeInicial * Vars.ProblemaSMAP.Saturacao / 100
                ' Dividing by (1 - kk) sets the initial store so that the first Eb equals the
                ' initial base flow in depth units. The 2630/AreaDrenagem factor is undone by the
                ' inverse factor when the flow is computed, so the first base contribution
                ' reproduces EscoamentoBasicoInicial.
                Qb0 = Vars.ProblemaSMAP.EscoamentoBasicoInicial / (1 - kk) / Vars.ProblemaSMAP.AreaDrenagem * 2630
            Else
                ' Later periods chain from the previous period's end-of-period soil and
                ' groundwater stores.
                R0 = Vars.ProblemaSMAP.Rsolo(J - 1)
                Qb0 = Vars.ProblemaSMAP.Rsub(J - 1)
            End If
            Vars.ProblemaSMAP.Tu(J) = R0 / Vars.ProblemaSMAP.Saturacao
            ' DSolo is half the net soil change, estimated with start-of-month moisture. The next
            ' line recomputes Tu at that midpoint, so Es, Er and Rec use mid-month moisture. With
            ' Saturacao 100, R0 50, P 100, Pes 2, ECoef*Evaporacao 80 and G 0.1, Tu is 0.5, DSolo
            ' ≈ 0.5*(100-25-40-0.31) ≈ 17.3, and the new Tu ≈ 0.673.
            Vars.ProblemaSMAP.DSolo(J) = 0.5 * (Vars.ProblemaSMAP.Precipitacao(J) - Vars.ProblemaSMAP.Precipitacao(J) * (Vars.ProblemaSMAP.Tu(J) ^ Vars.ProblemaSMAP.Pes) - Vars.ProblemaSMAP.ECoef * Vars.ProblemaSMAP.Evaporacao(J) * Vars.ProblemaSMAP.Tu(J) - R0 * G * (Vars.ProblemaSMAP.Tu(J) ^ 4))
            Vars.ProblemaSMAP.Tu(J) = (R0 + Vars.ProblemaSMAP.DSolo(J)) / Vars.ProblemaSMAP.Saturacao
            Vars.ProblemaSMAP.Es(J) = Vars.ProblemaSMAP.Precipitacao(J) * (Vars.ProblemaSMAP.Tu(J) ^ Vars.ProblemaSMAP.Pes)
            Vars.ProblemaSMAP.Er(J) = Vars.ProblemaSMAP.ECoef * Vars.ProblemaSMAP.Evaporacao(J) * Vars.ProblemaSMAP.Tu(J)
            Vars.ProblemaSMAP.Rec(J) = R0 * G * (Vars.ProblemaSMAP.Tu(J) ^ 4)
            Vars.ProblemaSMAP.Rsolo(J) = R0 + Vars.ProblemaSMAP.Precipitacao(J) - Vars.ProblemaSMAP.Er(J) - Vars.ProblemaSMAP.Es(J) - Vars.ProblemaSMAP.Rec(J)
            ' Water above saturation is moved into surface runoff so the soil store never exceeds
            ' Saturacao. A negative store is floored at zero without changing the other terms.
            If (Vars.ProblemaSMAP.Rsolo(J) > Vars.ProblemaSMAP.Saturacao) Then
                Vars.ProblemaSMAP.Es(J) = Vars.ProblemaSMAP.Es(J) + Vars.ProblemaSMAP.Rsolo(J) - Vars.ProblemaSMAP.Saturacao
                Vars.ProblemaSMAP.Rsolo(J) = Vars.ProblemaSMAP.Saturacao
            End If
            If Vars.ProblemaSMAP.Rsolo(J) < 0 Then
                Vars.ProblemaSMAP.Rsolo(J) = 0
            End If
            Vars.ProblemaSMAP.Eb(J) = Qb0 * (1 - kk)
            ' Recharge is added after this period's release, so it only starts draining next
            ' period.
            Vars.ProblemaSMAP.Rsub(J) = Qb0 - Vars.ProblemaSMAP.Eb(J) + Vars.ProblemaSMAP.Rec(J)
            ' Monthly flow adds base and surface runoff directly, with no routing of the surface
            ' part.
            Vars.ProblemaSMAP.VazaoCalculada(J) = (Vars.ProblemaSMAP.Eb(J) + Vars.ProblemaSMAP.Es(J)) * Vars.ProblemaSMAP.AreaDrenagem / 2630
            Vars.ProblemaSMAP.VazaoMediaCalculada += Vars.ProblemaSMAP.VazaoCalculada(J)
        Next
        ' With NumeroPeriodos = 0 the loop is skipped and 0/0 leaves VazaoMediaCalculada as NaN.
        Vars.ProblemaSMAP.VazaoMediaCalculada /= Vars.ProblemaSMAP.NumeroPeriodos

    End Sub


    Public Sub SMAPDiario()

        Dim ktD As Double, ktS As Double, CC As Double, G As Double
        Dim R0 As Double, Qb0 As Double, Qs0 As Double
        Dim J As Integer
        ' ktD and ktS are per-day retention factors with the same half-life form, for the base and
        ' surface reservoirs. CC and G convert percentages to fractions.
        ktD = 0.5 ^ (1 / Vars.ProblemaSMAP.Kkt)
        ktS = 0.5 ^ (1 / Vars.ProblemaSMAP.K2t)
        CC = Vars.ProblemaSMAP.CapacidadeCampo / 100
        G = Vars.ProblemaSMAP.Crec / 100

        Vars.ProblemaSMAP.VazaoMediaCalculada = 0
        For J = 0 To Vars.ProblemaSMAP.NumeroPeriodos - 1
            If J = 0 Then
                R0 = Vars.ProblemaSMAP.TeorUmidadeInicial * Vars.ProblemaSMAP.Saturacao / 100
                Qb0 = Vars.ProblemaSMAP.EscoamentoBasicoInicial / (1 - ktD) / Vars.ProblemaSMAP.AreaDrenagem * 86.4
                ' The surface reservoir starts empty.
                Qs0 = 0
            Else
                R0 = Vars.ProblemaSMAP.Rsolo(J - 1)
                Qb0 = Vars.ProblemaSMAP.Rsub(J - 1)
                Qs0 = Vars.ProblemaSMAP.Rsup(J - 1)
            End If

            Vars.ProblemaSMAP.Tu(J) = R0 / Vars.ProblemaSMAP.Saturacao
            ' Runoff depends on rain above AbstracaoInicial and on the soil deficit Saturacao -
            ' R0. For example, P 30, AbstracaoInicial 5, Saturacao 200 and R0 100 give 25²/125 =
            ' 5. Rain at or below the abstraction gives no runoff.
            If Vars.ProblemaSMAP.Precipitacao(J) > Vars.ProblemaSMAP.AbstracaoInicial Then
                Vars.ProblemaSMAP.Es(J) = (Vars.ProblemaSMAP.Precipitacao(J) - Vars.ProblemaSMAP.AbstracaoInicial) ^ 2 / (Vars.ProblemaSMAP.Precipitacao(J) - Vars.ProblemaSMAP.AbstracaoInicial + Vars.ProblemaSMAP.Saturacao - R0)
            Else
                Vars.ProblemaSMAP.Es(J) = 0
            End If
            ' If the rain left after runoff covers the potential ECoef*Evaporacao, Er is the full
            ' potential. Otherwise all remaining rain evaporates plus a Tu share of the shortfall,
            ' e.g. remaining 2, potential 6 and Tu 0.5 give 2 + 4*0.5 = 4.
            If Vars.ProblemaSMAP.Precipitacao(J) - Vars.ProblemaSMAP.Es(J) > Vars.ProblemaSMAP.ECoef * Vars.ProblemaSMAP.Evaporacao(J) Then
                Vars.ProblemaSMAP.Er(J) = Vars.ProblemaSMAP.ECoef * Vars.ProblemaSMAP.Evaporacao(J)
            Else
                Vars.ProblemaSMAP.Er(J) = (Vars.ProblemaSMAP.Precipitacao(J) - Vars.ProblemaSMAP.Es(J)) + (Vars.ProblemaSMAP.ECoef * Vars.ProblemaSMAP.Evaporacao(J) - (Vars.ProblemaSMAP.Precipitacao(J) - Vars.ProblemaSMAP.Es(J))) * Vars.ProblemaSMAP.Tu(J)
            End If
            ' Recharge comes only from water above field capacity, scaled by G and by moisture Tu.
            If R0 > CC * Vars.ProblemaSMAP.Saturacao Then
                Vars.ProblemaSMAP.Rec(J) = G * Vars.ProblemaSMAP.Tu(J) * (R0 - CC * Vars.ProblemaSMAP.Saturacao)
            Else
                Vars.ProblemaSMAP.Rec(J) = 0
            End If
            Vars.ProblemaSMAP.Rsolo(J) = R0 + Vars.ProblemaSMAP.Precipitacao(J) - Vars.ProblemaSMAP.Er(J) - Vars.ProblemaSMAP.Es(J) - Vars.ProblemaSMAP.Rec(J)
            If Vars.ProblemaSMAP.Rsolo(J) > Vars.ProblemaSMAP.Saturacao Then
                Vars.ProblemaSMAP.Es(J) = Vars.ProblemaSMAP.Es(J) + Vars.ProblemaSMAP.Rsolo(J) - Vars.ProblemaSMAP.Saturacao
                Vars.ProblemaSMAP.Rsolo(J) = Vars.ProblemaSMAP.Saturacao
            End If
            If Vars.ProblemaSMAP.Rsolo(J) < 0 Then
                Vars.ProblemaSMAP.Rsolo(J) = 0
            End If
            Vars.ProblemaSMAP.Eb(J) = Qb0 * (1 - ktD)
            Vars.ProblemaSMAP.Ed(J) = Qs0 * (1 - ktS)
            Vars.ProblemaSMAP.Rsub(J) = Qb0 - Vars.ProblemaSMAP.Eb(J) + Vars.ProblemaSMAP.Rec(J)
            ' Unlike the monthly version, runoff Es goes into the Rsup store and leaves through
            ' Ed. The flow therefore sums Eb and Ed, so a day's runoff first appears the following
            ' day.
            Vars.ProblemaSMAP.Rsup(J) = Qs0 - Vars.ProblemaSMAP.Ed(J) + Vars.ProblemaSMAP.Es(J)
            Vars.ProblemaSMAP.VazaoCalculada(J) = (Vars.ProblemaSMAP.Eb(J) + Vars.ProblemaSMAP.Ed(J)) * Vars.ProblemaSMAP.AreaDrenagem / 86.4
            Vars.ProblemaSMAP.VazaoMediaCalculada += Vars.ProblemaSMAP.VazaoCalculada(J)
        Next
        Vars.ProblemaSMAP.VazaoMediaCalculada /= Vars.ProblemaSMAP.NumeroPeriodos

    End Sub
    Public Sub SMAPHorario()
        Dim R0 As Double, Qb0 As Double, Qs0 As Double, Er0 As Double
        Dim ktD As Double, ktS As Double, ktI As Double, CC As Double, G As Double

        Dim J As Integer

        ktD = 0.5 ^ (1 / Vars.ProblemaSMAP.Kkt)
        ktS = 0.5 ^ (1 / Vars.ProblemaSMAP.K2t)
        ' ktI adds a third linear reservoir with half-life TC, fed by the surface release.
        ktI = 0.5 ^ (1 / Vars.ProblemaSMAP.TC)
        CC = Vars.ProblemaSMAP.CapacidadeCampo / 100
        G = Vars.ProblemaSMAP.Crec / 100

        Vars.ProblemaSMAP.VazaoMediaCalculada = 0
        For J = 0 To Vars.ProblemaSMAP.NumeroPeriodos - 1
            If J = 0 Then
                R0 = Vars.ProblemaSMAP.TeorUmidadeInicial * Vars.ProblemaSMAP.Saturacao / 100
                Qb0 = Vars.ProblemaSMAP.EscoamentoBasicoInicial / (1 - ktD) / Vars.ProblemaSMAP.AreaDrenagem * 3.6
                Qs0 = 0
                Er0 = 0
            Else
                R0 = Vars.ProblemaSMAP.Rsolo(J - 1)
                Qb0 = Vars.ProblemaSMAP.Rsub(J - 1)
                Qs0 = Vars.ProblemaSMAP.Rsup(J - 1)
                ' Er0 carries the previous Rc store, not an evaporation value.
                Er0 = Vars.ProblemaSMAP.Rc(J - 1)
            End If

            'continuada
            Vars.ProblemaSMAP.Tu(J) = R0 / Vars.ProblemaSMAP.Saturacao
            If Vars.ProblemaSMAP.Precipitacao(J) > Vars.ProblemaSMAP.AbstracaoInicial Then
                Vars.ProblemaSMAP.Es(J) = (Vars.ProblemaSMAP.Precipitacao(J) - Vars.ProblemaSMAP.AbstracaoInicial) ^ 2 / (Vars.ProblemaSMAP.Precipitacao(J) - Vars.ProblemaSMAP.AbstracaoInicial + Vars.ProblemaSMAP.Saturacao - R0)
            Else
                Vars.ProblemaSMAP.Es(J) = 0
            End If
            If Vars.ProblemaSMAP.Precipitacao(J) - Vars.ProblemaSMAP.Es(J) > Vars.ProblemaSMAP.ECoef * Vars.ProblemaSMAP.Evaporacao(J) Then
                Vars.ProblemaSMAP.Er(J) = Vars.ProblemaSMAP.ECoef * Vars.ProblemaSMAP.Evaporacao(J)
            Else
                Vars.ProblemaSMAP.Er(J) = (Vars.ProblemaSMAP.Precipitacao(J) - Vars.ProblemaSMAP.Es(J)) + (Vars.ProblemaSMAP.ECoef * Vars.ProblemaSMAP.Evaporacao(J) - (Vars.ProblemaSMAP.Precipitacao(J) - Vars.ProblemaSMAP.Es(J))) * Vars.ProblemaSMAP.Tu(J)
            End If
            If R0 > CC * Vars.ProblemaSMAP.Saturacao Then
                Vars.ProblemaSMAP.Rec(J) = G * Vars.ProblemaSMAP.Tu(J) * (R0 - CC * Vars.ProblemaSMAP.Saturacao)
            Else
                Vars.ProblemaSMAP.Rec(J) = 0
            End If
            Vars.ProblemaSMAP.Rsolo(J) = R0 + Vars.ProblemaSMAP.Precipitacao(J) - Vars.ProblemaSMAP.Er(J) - Vars.ProblemaSMAP.Es(J) - Vars.ProblemaSMAP.Rec(J)
            If Vars.ProblemaSMAP.Rsolo(J) > Vars.ProblemaSMAP.Saturacao Then
                Vars.ProblemaSMAP.Es(J) = Vars.ProblemaSMAP.Es(J) + Vars.ProblemaSMAP.Rsolo(J) - Vars.ProblemaSMAP.Saturacao
                Vars.ProblemaSMAP.Rsolo(J) = Vars.ProblemaSMAP.Saturacao
            End If
            If Vars.ProblemaSMAP.Rsolo(J) < 0 Then
                Vars.ProblemaSMAP.Rsolo(J) = 0
            End If
            Vars.ProblemaSMAP.Eb(J) = Qb0 * (1 - ktD)
            Vars.ProblemaSMAP.Ed(J) = Qs0 * (1 - ktS)
            ' Runoff passes Es → Rsup → Ed → Rc → Ec, with each stage adding a one-period lag and
            ' its own decay.
            Vars.ProblemaSMAP.Ec(J) = Er0 * (1 - ktI)
            Vars.ProblemaSMAP.Rsub(J) = Qb0 - Vars.ProblemaSMAP.Eb(J) + Vars.ProblemaSMAP.Rec(J)
            Vars.ProblemaSMAP.Rsup(J) = Qs0 - Vars.ProblemaSMAP.Ed(J) + Vars.ProblemaSMAP.Es(J)
            Vars.ProblemaSMAP.Rc(J) = Er0 - Vars.ProblemaSMAP.Ec(J) + Vars.ProblemaSMAP.Ed(J)
            ' VazaoBase keeps the base-flow part alone. VazaoCalculada adds Ec, while Ed reaches
            ' the flow only after passing through Rc.
            Vars.ProblemaSMAP.VazaoBase(J) = Vars.ProblemaSMAP.Eb(J) * Vars.ProblemaSMAP.AreaDrenagem / 3.6
            Vars.ProblemaSMAP.VazaoCalculada(J) = (Vars.ProblemaSMAP.Eb(J) + Vars.ProblemaSMAP.Ec(J)) * Vars.ProblemaSMAP.AreaDrenagem / 3.6
            Vars.ProblemaSMAP.VazaoMediaCalculada += Vars.ProblemaSMAP.VazaoCalculada(J)
        Next
        Vars.ProblemaSMAP.VazaoMediaCalculada /= Vars.ProblemaSMAP.NumeroPeriodos
    End Sub
End Class
