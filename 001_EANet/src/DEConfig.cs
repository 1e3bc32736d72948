/*
 * Holds settings with default values and CalculaFO, a function from a point's variables to one
 * double; this class runs nothing itself.
 */
using System;

namespace EA.Net
{
    public class DEConfig
    {
        public int NP { get; set; } = 50;
        public bool FlagAutoNP { get; set; } = false;
        public int MaxGEN { get; set; } = 200;
        public double CR { get; set; } = 0.9;
        public double F { get; set; } = 0.8;
        public Vars.eEstrategiaDE Estrategia { get; set; } = Vars.eEstrategiaDE.DE_rand_1_bin;
        public Func<double[], double> CalculaFO { get; set; }
    }
}
