/*
 * Nests the enum eEstrategiaDE in Vars with explicit values 0 to 9; DEConfig defaults to value 0,
 * DE_rand_1_bin.
 */
using System;

namespace EA.Net
{
    public class Vars
    {
        public enum eEstrategiaDE
        {
            DE_rand_1_bin = 0,
            DE_rand_2_bin = 1,
            DE_rand_1_exp = 2,
            DE_rand_2_exp = 3,
            DE_best_1_bin = 4,
            DE_best_2_bin = 5,
            DE_best_1_exp = 6,
            DE_best_2_exp = 7,
            DE_rand_to_best_1_bin = 8,
            DE_rand_to_best_1_exp = 9
        }
    }
}
