using System;
using System.Collections.Generic;

namespace EA.Net
{
    /// <summary>
    /// One population: each individual by its objective values, one value per objective name
    /// </summary>
    [Serializable]
    public class Population
    {
        public List<double[]> Individuos = new List<double[]>();
    }
}
