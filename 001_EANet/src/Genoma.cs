using System;

namespace EA.Net
{
    /// <summary>
    /// Serializable record holding a variable array X with its Objective and Penalty, plus three
    /// integer fields.
    /// </summary>
    [Serializable]
    public class Genoma
    {
        public double[] X;
        public double Objective;
        public double Penalty;
        public int Parent1;
        public int Parent2;
        public int CrossVar;
    }
}
