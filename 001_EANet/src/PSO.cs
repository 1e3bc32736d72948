/*
 * Runs a global-best particle swarm. Particles start at uniform random points in the box with
 * random velocities. Each iteration pulls every particle toward its own best point and toward the
 * swarm's best, clamps the move to the box, and keeps any lower objective value. The result is
 * MelhorX_Global, and all settings come from this class's public fields.
 */
using System;
using System.Collections.Generic;

namespace EA.Net
{
    /// <summary>
    /// Particle swarm optimisation: minimises PSOConfigSMAP.CalculaFO within XLower and XUpper
    /// </summary>
    public class PSO
    {
        public double[] XLower;
        public double[] XUpper;
        public double w;
        public double c1;
        public double c2;
        public int NumeroMaximoIteracoes;
        public int NumeroParticulas;
        public int NumeroVariaveis;
        public PSOConfig PSOConfigSMAP;

        //Melhor posicao encontrada pelo enxame
        public double[] MelhorX_Global;

        /// <summary>
        /// Optimize appends to this list and never clears it, so a second run on the same instance
        /// adds its entries after those of the first run.
        /// </summary>
        private List<double> _FOList = new List<double>();

        public List<double> FOlist
        {
            get { return _FOList; }
            set { _FOList = value; }
        }

        public void Optimize()
        {
            int n = NumeroVariaveis;
            double[][] x = new double[NumeroParticulas][];
            double[][] v = new double[NumeroParticulas][];
            double[][] melhorX = new double[NumeroParticulas][];
            double[] melhorFO = new double[NumeroParticulas];
            double melhorFOGlobal = double.MaxValue;

            for (int p = 0; p < NumeroParticulas; p++)
            {
                x[p] = new double[n];
                v[p] = new double[n];
                for (int j = 0; j < n; j++)
                {
                    double faixa = XUpper[j] - XLower[j];
                    x[p][j] = XLower[j] + RND.rndDouble() * faixa;
                    // The starting velocity is uniform in [-faixa/2, faixa/2); with bounds -5 and
                    // 5 that is [-5, 5).
                    v[p][j] = (RND.rndDouble() - 0.5) * faixa;
                }
                melhorX[p] = (double[])x[p].Clone();
                melhorFO[p] = PSOConfigSMAP.CalculaFO(x[p]);
                // The null check lets the first particle seed the global best even when its value
                // is not below double.MaxValue, for example positive infinity.
                if (melhorFO[p] < melhorFOGlobal || MelhorX_Global == null)
                {
                    melhorFOGlobal = melhorFO[p];
                    MelhorX_Global = (double[])x[p].Clone();
                }
            }

            for (int it = 0; it < NumeroMaximoIteracoes; it++)
            {
                for (int p = 0; p < NumeroParticulas; p++)
                {
                    for (int j = 0; j < n; j++)
                    {
                        double faixa = XUpper[j] - XLower[j];
                        // Fresh random factors are drawn for each dimension. The swarm best is
                        // read as it stands now, so an improvement made earlier in this same
                        // iteration by another particle already pulls this one.
                        v[p][j] = w * v[p][j] + c1 * RND.rndDouble() * (melhorX[p][j] - x[p][j])
                            + c2 * RND.rndDouble() * (MelhorX_Global[j] - x[p][j]);
                        // A step is limited to the full width of the range, and the position is
                        // then clamped into the box, so a particle can come to rest on a bound.
                        v[p][j] = Math.Max(-faixa, Math.Min(faixa, v[p][j]));
                        x[p][j] = Math.Max(XLower[j], Math.Min(XUpper[j], x[p][j] + v[p][j]));
                    }
                    double fo = PSOConfigSMAP.CalculaFO(x[p]);
                    if (fo < melhorFO[p])
                    {
                        melhorFO[p] = fo;
                        melhorX[p] = (double[])x[p].Clone();
                        // Testing the global best only after a personal improvement is enough,
                        // because the global best always equals the lowest personal best.
                        if (fo < melhorFOGlobal)
                        {
                            melhorFOGlobal = fo;
                            MelhorX_Global = (double[])x[p].Clone();
                        }
                    }
                }
                // One entry is added per iteration and none for the starting swarm, so 300
                // iterations give 300 values, each no higher than the one before.
                _FOList.Add(melhorFOGlobal);
            }
        }
    }
}
