/*
 * Holds swarm settings with defaults and the objective delegate; PSO.Optimize reads only
 * CalculaFO, taking its coefficients and counts from PSO's own fields.
 */
using System;

namespace EA.Net
{
    public class PSOConfig
    {
        public double C1 { get; set; } = 1.8;
        public double C2 { get; set; } = 1.8;
        public double W { get; set; } = 0.6;
        public int MaxGEN { get; set; } = 300;
        public int NumeroParticulas { get; set; } = 30;
        public bool FlagAutoNumeroParticulas { get; set; } = true;
        public Func<double[], double> CalculaFO { get; set; }
    }
}
