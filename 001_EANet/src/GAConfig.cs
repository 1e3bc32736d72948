using System;

namespace EA.Net
{
    /// <summary>
    /// Objective with a penalty: the penalty is above zero where the point breaks a constraint
    /// </summary>
    public delegate double FuncaoObjetivoPenalidade(double[] x, ref double penalty);

    public class GAConfig
    {
        public int NumberVars { get; set; }
        public int NumberConst { get; set; }
        /// <summary>
        /// GA breeds in pairs, so an odd size is rounded up to the next even one
        /// </summary>
        public int PopSize { get; set; } = 50;
        public bool FlagAutoPopSize { get; set; } = false;
        public int MaxGEN { get; set; } = 500;
        public double ProbCrossover { get; set; } = 0.95;
        public double ProbMutation { get; set; } = 0.05;
        public bool FlagSharing { get; set; } = true;
        public bool FlagRigid { get; set; } = true;
        public double SharingDistance { get; set; } = 0.4;
        public double IndexDistribuitionCross { get; set; } = 15;
        public double IndexDistribuitionMut { get; set; } = 50;
        public double SeedRnd { get; set; } = 0.5;
        public FuncaoObjetivoPenalidade CalculaFO { get; set; }
    }
}
