/*
 * These xUnit tests check that each optimizer ends near (1, -2), the known minimum of a shared
 * quadratic within [-5, 5]. They also check that the FOlist histories have the expected length or
 * order. Helper methods build a configured DE or GA, so each test sets only what it varies. One
 * test moves the optimum with a penalty and checks that the reported point respects it.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using EA.Net;
using Xunit;

namespace EA.Net.Tests
{
    public class OptimizerTests
    {
        // Minimum at (1, -2), away from the origin and from the bounds
        static double Funcao(double[] x)
        {
            return Math.Pow(x[0] - 1, 2) + Math.Pow(x[1] + 2, 2);
        }

        static readonly double[] XLower = { -5, -5 };
        static readonly double[] XUpper = { 5, 5 };

        /// <summary>
        /// Each coordinate is checked on its own, so the tolerance forms a square: with 1e-3, x
        /// must lie in [0.999, 1.001] and y in [-2.001, -1.999].
        /// </summary>
        static void AssertMinimo(double[] x, double tolerancia)
        {
            Assert.InRange(x[0], 1 - tolerancia, 1 + tolerancia);
            Assert.InRange(x[1], -2 - tolerancia, -2 + tolerancia);
        }

        static DE NovoDE(Vars.eEstrategiaDE estrategia)
        {
            DE de = new DE();
            de.NVars = 2;
            de.XLower = XLower;
            de.XUpper = XUpper;
            de.DEConfig = new DEConfig();
            de.DEConfig.Estrategia = estrategia;
            de.DEConfig.CalculaFO = Funcao;
            return de;
        }

        [Fact]
        public void DEFindsTheMinimumAndFillsFOlist()
        {
            // Reading new DEConfig().Estrategia picks up the default strategy without naming it,
            // so this test follows any change to that default.
            DE de = NovoDE(new DEConfig().Estrategia);
            de.Optimize();
            AssertMinimo(de.vMelhor, 1e-3);
            Assert.NotEmpty(de.FOlist);
            // FOlist must never rise from one entry to the next.
            for (int i = 1; i < de.FOlist.Count; i++)
                Assert.True(de.FOlist[i] <= de.FOlist[i - 1]);
        }

        [Theory]
        [InlineData(Vars.eEstrategiaDE.DE_rand_1_bin)]
        [InlineData(Vars.eEstrategiaDE.DE_rand_2_bin)]
        [InlineData(Vars.eEstrategiaDE.DE_rand_1_exp)]
        [InlineData(Vars.eEstrategiaDE.DE_rand_2_exp)]
        [InlineData(Vars.eEstrategiaDE.DE_best_1_bin)]
        [InlineData(Vars.eEstrategiaDE.DE_best_2_bin)]
        [InlineData(Vars.eEstrategiaDE.DE_best_1_exp)]
        [InlineData(Vars.eEstrategiaDE.DE_best_2_exp)]
        [InlineData(Vars.eEstrategiaDE.DE_rand_to_best_1_bin)]
        [InlineData(Vars.eEstrategiaDE.DE_rand_to_best_1_exp)]
        public void EachDEStrategyFindsTheMinimum(Vars.eEstrategiaDE estrategia)
        {
            DE de = NovoDE(estrategia);
            de.Optimize();
            // A looser 1e-2 tolerance than the default-strategy test is used, because every
            // strategy must pass it.
            AssertMinimo(de.vMelhor, 1e-2);
        }

        // With CR = 0 a trial changes only the one position the strategy forces, so that position
        // must reach every variable
        [Theory]
        [InlineData(Vars.eEstrategiaDE.DE_rand_2_bin)]
        [InlineData(Vars.eEstrategiaDE.DE_rand_to_best_1_bin)]
        [InlineData(Vars.eEstrategiaDE.DE_rand_1_exp)]
        public void DEStrategiesReachEveryVariableWithCrossoverZero(Vars.eEstrategiaDE estrategia)
        {
            DE de = NovoDE(estrategia);
            // CR is set after NovoDE has built the config, so it overrides the default 0.9 on the
            // same DEConfig that the DE holds.
            de.DEConfig.CR = 0;
            de.Optimize();
            AssertMinimo(de.vMelhor, 1e-2);
        }

        [Fact]
        public void DEFOlistHoldsTheBestValueFoundByEachGeneration()
        {
            // In a small population the first individual often makes the generation's best
            List<double> valores = new List<double>();
            DE de = NovoDE(new DEConfig().Estrategia);
            de.DEConfig.NP = 6;
            // Replaces the objective set by NovoDE with one that logs every call in order into
            // valores and returns the value it logged.
            de.DEConfig.CalculaFO = x => { valores.Add(Funcao(x)); return valores[valores.Count - 1]; };
            de.Optimize();
            for (int g = 0; g < de.FOlist.Count; g++)
                Assert.Equal(valores.Take((g + 2) * 6).Min(), de.FOlist[g]);
        }

        static GA NovoGA(FuncaoObjetivoPenalidade funcao)
        {
            GA ga = new GA();
            ga.XLower = XLower;
            ga.XUpper = XUpper;
            ga.GAConfig = new GAConfig();
            ga.GAConfig.NumberVars = 2;
            ga.GAConfig.CalculaFO = funcao;
            return ga;
        }

        [Fact]
        public void GAFindsTheMinimumAndFillsFOlist()
        {
            GA ga = NovoGA(delegate (double[] x, ref double penalty) { return Funcao(x); });
            ga.GAConfig.PopSize = 49; // children are bred in pairs
            ga.Optimize();
            AssertMinimo(ga.BestEver.X, 1e-2);
            // FOlist must hold exactly MaxGEN entries, 500 by default, even though the population
            // size is odd.
            Assert.Equal(ga.GAConfig.MaxGEN, ga.FOlist.Count);
        }

        [Fact]
        public void GATournamentComparesFeasiblePointsBeyondTheSharingDistance()
        {
            GA ga = NovoGA(delegate (double[] x, ref double penalty) { return Funcao(x); });
            // Uses a sharing distance of 0.1, below the default 0.4, and checks against the
            // tighter 1e-3 tolerance.
            ga.GAConfig.SharingDistance = 0.1;
            ga.Optimize();
            AssertMinimo(ga.BestEver.X, 1e-3);
        }

        [Fact]
        public void GAReturnsAFeasiblePointWhenThePenaltyExcludesTheMinimum()
        {
            // Feasible only where x <= -1, so (1, -2) is excluded and the best is (-1, -2)
            GA ga = NovoGA(delegate (double[] x, ref double penalty)
            {
                // The penalty is 0 for x <= -1 and grows linearly past it, for example 0.5 at x =
                // -0.5.
                penalty = Math.Max(0, x[0] + 1);
                return Funcao(x);
            });
            ga.GAConfig.NumberConst = 1;
            ga.Optimize();
            Assert.True(ga.BestEver.X[0] <= -1);
            Assert.Equal(0, ga.BestEver.Penalty);
            // Accepts points up to 0.1 inside the feasible side of x = -1; at (-1, -2) the
            // objective is 4, against 0 at the excluded (1, -2).
            Assert.InRange(ga.BestEver.X[0], -1.1, -1);
        }

        [Fact]
        public void PSOFindsTheMinimumAndFillsFOlist()
        {
            PSO pso = new PSO();
            pso.XLower = XLower;
            pso.XUpper = XUpper;
            pso.w = 0.6;
            pso.c1 = 1.8;
            pso.c2 = 1.8;
            pso.NumeroMaximoIteracoes = 300;
            pso.NumeroParticulas = 20;
            pso.NumeroVariaveis = 2;
            pso.PSOConfigSMAP = new PSOConfig();
            pso.PSOConfigSMAP.CalculaFO = Funcao;
            pso.Optimize();
            AssertMinimo(pso.MelhorX_Global, 1e-3);
            // The 300 entries match NumeroMaximoIteracoes, since Optimize adds one per iteration
            // and none for the starting swarm.
            Assert.Equal(300, pso.FOlist.Count);
        }
    }
}
