/*
 * Runs three optimizers on the same two-variable objective within the same box, then prints the
 * point each one leaves behind. The points are read from vMelhor, BestEver.X and MelhorX_Global.
 * Each optimizer is set up through its own fields and config object before Optimize is called, and
 * its result is read only after that call returns.
 */
using System;
using EA.Net;

namespace EA.Net.Example
{
    /// <summary>
    /// Minimises f(x, y) = (x - 1)^2 + (y + 2)^2 within [-5, 5] with DE, GA and PSO
    /// </summary>
    class Program
    {
        static double Funcao(double[] x)
        {
            return Math.Pow(x[0] - 1, 2) + Math.Pow(x[1] + 2, 2);
        }

        /// <summary>
        /// Has the shape GAConfig.CalculaFO requires but never assigns penalty, so the value it
        /// returns is the plain objective.
        /// </summary>
        static double FuncaoComPenalidade(double[] x, ref double penalty)
        {
            return Funcao(x);
        }

        static void Mostra(string nome, double[] x)
        {
            // Funcao is evaluated again at the printed point, so f is the plain objective; for
            // this function the exact answer is x = 1, y = -2, f = 0.
            Console.WriteLine("{0}: x = {1:F4}, y = {2:F4}, f = {3:F6}", nome, x[0], x[1], Funcao(x));
        }

        static void Main()
        {
            // Each bound array needs one entry per variable: PSO reads XUpper[j] - XLower[j] for
            // every j below NumeroVariaveis, so both arrays must hold at least two entries here.
            double[] xLower = { -5, -5 };
            double[] xUpper = { 5, 5 };

            DE de = new DE();
            de.NVars = 2;
            de.XLower = xLower;
            de.XUpper = xUpper;
            de.DEConfig = new DEConfig();
            de.DEConfig.CalculaFO = Funcao;
            de.Optimize();
            Mostra("DE", de.vMelhor);

            GA ga = new GA();
            ga.XLower = xLower;
            ga.XUpper = xUpper;
            ga.GAConfig = new GAConfig();
            ga.GAConfig.NumberVars = 2;
            ga.GAConfig.CalculaFO = FuncaoComPenalidade;
            ga.Optimize();
            Mostra("GA", ga.BestEver.X);

            PSO pso = new PSO();
            pso.XLower = xLower;
            pso.XUpper = xUpper;
            pso.w = 0.6;
            pso.c1 = 1.8;
            pso.c2 = 1.8;
            // PSO.Optimize takes its coefficients and counts from these fields; the PSOConfig
            // assigned below contributes only CalculaFO, and its own C1, C2, W, MaxGEN and
            // particle-count defaults are never read.
            pso.NumeroMaximoIteracoes = 300;
            pso.NumeroParticulas = 20;
            pso.NumeroVariaveis = 2;
            pso.PSOConfigSMAP = new PSOConfig();
            pso.PSOConfigSMAP.CalculaFO = Funcao;
            pso.Optimize();
            Mostra("PSO", pso.MelhorX_Global);
        }
    }
}
