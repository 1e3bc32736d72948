/*
 * Wraps one Random created without a seed, so successive runs draw different sequences and are not
 * repeatable.
 */
using System;

namespace EA.Net
{
    public static class RND
    {
        private static Random rnd = new Random();

        /// <summary>
        /// Uniform number in [0, 1)
        /// </summary>
        public static double rndDouble()
        {
            return rnd.NextDouble();
        }
    }
}
