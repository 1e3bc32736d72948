/*
 * Minimizes the objective that DEConfig.CalculaFO computes over NVars real variables boxed by
 * XLower and XUpper, using differential evolution. Optimize seeds a population uniformly inside
 * the box and keeps the best point in vMelhor. In each generation it builds one trial per member
 * with the chosen strategy, clamps it to the box, and keeps whichever of trial and member scores
 * lower. The generation's survivors are staged in popold and copied back into pop only after every
 * member has been processed. The best value is appended to FOlist and progress is reported to an
 * optional BackgroundWorker.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace EA.Net
{
    [Serializable]
    public class DE : Util
    {
        DEConfig _DEConfig;

        #region Auxiliares
        /// <summary>
        /// Holds the best objective after each generation. Optimize only appends to it, so a second
        /// run on the same instance adds to the earlier list.
        /// </summary>
        private List<double> _FOList = new List<double>();

        public List<double> FOlist
        {
            get { return _FOList; }
            set { _FOList = value; }
        }
        #endregion Auxiliares

        #region Propriedades
        
        public DEConfig DEConfig
        {
            get { return _DEConfig; }
            set { _DEConfig = value; }
        }

        private int _NVars;
        /// <summary>
        ///Gets or sets Número de variáveis a serem otimizadas 
        /// </summary>
        public int NVars
        {
            get { return _NVars; }
            set { _NVars = value; }
        }

        private double[] _XLower;
        /// <summary>
        /// Gets or sets Valor mínimo das variáveis de otimizacão
        /// </summary>
        public double[] XLower
        {
            get { return _XLower; }
            set { _XLower = value; }
        }

        private double[] _XUpper;
        /// <summary>
        /// Gets or sets Valor máximo das variáveis de otimizacão
        /// </summary>       
        public double[] XUpper
        {
            get { return _XUpper; }
            set { _XUpper = value; }
        }
        #endregion Propriedades
        
        Random rnd = new Random();
        //Vetor para armazenar a melhor solução
        public double[] vMelhor;

        public DE()
        {
        }


        /// <summary>
        /// Runs without a worker, so no progress is reported.
        /// </summary>
        public void Optimize()
        {
            BackgroundWorker bckProcess = null;
            Optimize(ref bckProcess);
        }

        /// <summary>
        /// XLower, XUpper and DEConfig must be set before the call, with both bounds arrays at
        /// least NVars long. The exponential strategies write indNew[r1a] before any check, so
        /// NVars must be positive.
        /// </summary>
        public void Optimize(ref BackgroundWorker bckProcess)
        {

            int r1=0, r2=0, r3=0, r4=0, r5;
            int r1a;
            int i, j;
            int m, n;
            int DEGeneration = 0;
            int iBest = 0;
            int iNewBest;
            double[] indNew;
            double[] popoldFO;
            double[][] pop;
            double[][] popold;
            double tmpF;
            double tmpFNew=0;

            if (this._DEConfig.FlagAutoNP)
            {
                // For example, NVars = 3 gives NP = 60, which the following lower bound of 6
                // leaves unchanged.
                this._DEConfig.NP = 20 * this._NVars;    
            }
            // Each trial draws five partners distinct from the target and from each other
            this._DEConfig.NP = Math.Max(this._DEConfig.NP, 6);

            // vMelhor is reallocated on every run, so callers must read the best point after the
            // call.
            vMelhor = new double[_NVars];
            indNew = new double[_NVars];
            // popoldFO[m] is kept aligned with the objective of pop[m] and is only overwritten
            // when a trial wins.
            popoldFO = new double[this._DEConfig.NP];
            pop = new double[this._DEConfig.NP][];
            popold = new double[this._DEConfig.NP][];
            //************************************************************************************
            for (m = 0; m <= this._DEConfig.NP - 1; m++)
            {
                pop[m] = new double[this._NVars];
                popold[m] = new double[this._NVars];

                for (n = 0; n <= this._NVars - 1; n++)
                {
                    // Each coordinate is drawn as the lower bound plus a random fraction of that
                    // variable's range.
                    pop[m][n] = this._XLower[n] +
                         RND.rndDouble() * (this._XUpper[n] - this._XLower[n]);  // Inicializacao dos individuos
                }
                popoldFO[m] = this._DEConfig.CalculaFO(pop[m]);
            }

            // This linear scan keeps the first index on ties. tmpF then carries the best value
            // seen so far across all generations.
            tmpF = popoldFO[0];
            iBest = 0;

            for (i = 1; i <= this._DEConfig.NP - 1; i++)
            {
                if (popoldFO[i] < tmpF)
                {
                    tmpF = popoldFO[i];
                    iBest = i;
                }
            }
            
            copyPoint(pop[iBest], ref this.vMelhor);

            //*************************************************************************************
            // Cio == current individual in one generation

            int Std = 0;
            // Ends after MaxGEN generations, or earlier when the best objective reaches exactly
            // zero.
            while (DEGeneration < this._DEConfig.MaxGEN)
            {
                for (int Cio = 0; Cio <= this._DEConfig.NP - 1; Cio++)
                {
                    // Randomize New Individu *************************
					do 
					{   
						// The draw is scaled by NP and floored to give a member index. Each loop
						// redraws until the index differs from the target and from all earlier
						// picks.
						r1 = (int)Math.Floor(RND.rndDouble() * this._DEConfig.NP);   
					}  while (r1 == Cio);
					do 
					{  
						r2 = (int)Math.Floor(RND.rndDouble() * this._DEConfig.NP);  
					}  while ((r2 == Cio)  | (r2 == r1));
					do 
					{  
						r3 = (int)Math.Floor(RND.rndDouble() * this._DEConfig.NP);   
					}  while ((r3 == Cio) | (r3 == r2) | (r3 == r1));
					do 
					{  
						r4 = (int)Math.Floor(RND.rndDouble() * this._DEConfig.NP);   
					}  while ((r4 == Cio) || ((r4 == r3) || ((r4 == r2) || (r4 == r1))));
					do 
					{  
						r5 = (int)Math.Floor(RND.rndDouble() * this._DEConfig.NP);   
					}  while ((r5 == Cio) || ((r5 == r4) || ((r5 == r3) || ((r5 == r2) || (r5 == r1)))));
                    //*************************************************
                    indNew = (double[])pop[Cio].Clone();
                    // r1a is the random starting coordinate. Every strategy walks coordinates from
                    // here, wrapping modulo NVars.
                    r1a = (int)(RND.rndDouble() * NVars);
                    
                    if (DEConfig.Estrategia == Vars.eEstrategiaDE.DE_best_1_bin)
                    {
                        for (m = 0; m <= NVars - 1; m++)
                        {
                            // Binomial crossover visits each coordinate once. A coordinate takes
                            // the mutant value when the draw passes CR, and the last one visited
                            // always does, so the trial differs from the target in at least one
                            // coordinate. For example, NVars = 4 and r1a = 2 visit 2, 3, 0, 1, and
                            // coordinate 1 is forced.
                            if (RND.rndDouble() <= DEConfig.CR | m == NVars - 1)
                                indNew[r1a] = vMelhor[r1a] + DEConfig.F * (pop[r1][r1a] - pop[r2][r1a]);
                            else
                                indNew[r1a] = pop[Cio][r1a];
                            r1a = (r1a + 1) % NVars;
                        }
                    }
                    else if (DEConfig.Estrategia == Vars.eEstrategiaDE.DE_rand_1_bin)
                    {
                        // Faz Alteracao a Partir de um Individuo Escolhido ao Acaso
                        for (m = 0; m <= NVars - 1; m++)
                        {
                            if (RND.rndDouble() < DEConfig.CR | m == NVars - 1)
                            {
                                indNew[r1a] = pop[r3][r1a] + DEConfig.F * (pop[r1][r1a] - pop[r2][r1a]);
                            }
                            else
                            {
                                indNew[r1a] = pop[Cio][r1a];
                            }
                            r1a = (r1a + 1) % NVars;
                        }
                    }
                    else if (DEConfig.Estrategia == Vars.eEstrategiaDE.DE_best_2_bin)
                    {
                        // Faz Alteracao a Partir do Melhor Individuo 
                        for (m = 0; m <= NVars - 1; m++)
                        {

                            if (RND.rndDouble() < DEConfig.CR | m == NVars - 1)
                            {
                                // Two difference vectors are added to the current best, which uses
                                // four of the five distinct partners.
                                indNew[r1a] = vMelhor[r1a] + DEConfig.F * (pop[r2][r1a] + pop[r1][r1a] - pop[r3][r1a] - pop[r4][r1a]);
                            }
                            else
                            {
                                indNew[r1a] = pop[Cio][r1a];
                            }
                            r1a = (r1a + 1) % NVars;
                        }
                    }
                    else if (DEConfig.Estrategia == Vars.eEstrategiaDE.DE_rand_2_bin)
                    {
                        // Faz Alteracao a Partir de um Individuo Escolhido ao Acaso
                        for (m = 0; m <= NVars - 1; m++)
                        {
                            if (RND.rndDouble() < DEConfig.CR | m == NVars - 1)
                            {
                                // Like best_2 but based on the fifth partner r5 instead of the
                                // best, which is why five distinct partners are drawn.
                                indNew[r1a] = pop[r5][r1a] + DEConfig.F * (pop[r2][r1a] + pop[r1][r1a] - pop[r3][r1a] - pop[r4][r1a]);
                            }
                            else
                            {
                                indNew[r1a] = pop[Cio][r1a];
                            }
                            r1a = (r1a + 1) % NVars;
                        }
                    } 
                    else if (DEConfig.Estrategia == Vars.eEstrategiaDE.DE_rand_to_best_1_bin)
                    {
                        // Faz Alteracao a Partir do Melhor Individuo Atualizado do Passo 
                        for (m = 0; m <= NVars - 1; m++)
                        {
                            if (RND.rndDouble() < DEConfig.CR | m == NVars - 1)
                            {
                                // indNew still holds the target's own value at this coordinate,
                                // because each coordinate is visited once. The step moves it
                                // toward vMelhor by F and adds a scaled difference.
                                indNew[r1a] = indNew[r1a] + DEConfig.F * (vMelhor[r1a] - indNew[r1a]) +
                                          DEConfig.F * (pop[r1][r1a] - pop[r2][r1a]) ;
                            }
                            else
                            {
                                indNew[r1a] = pop[Cio][r1a];
                            }
                            r1a = (r1a + 1) % NVars;
                        }
                    } // Estrategia rand_to_best_1_bin
                    else if (DEConfig.Estrategia == Vars.eEstrategiaDE.DE_rand_1_exp)
                    {
                        // Faz Alteracao a Partir de um Individuo Escolhido ao Acaso
                        n = 0;
                        // Exponential crossover changes a contiguous wrapped run of coordinates
                        // starting at r1a. It always changes at least one and continues while
                        // draws stay below CR, up to NVars. For example, NVars = 4 and r1a = 3
                        // change 3, then possibly 0, 1 and 2.
                        do
						{
							indNew[r1a] = pop[r3][r1a] + DEConfig.F * (pop[r1][r1a] - pop[r2][r1a]);
							r1a = (r1a + 1) % NVars;
							n = n + 1;
						}   while ((RND.rndDouble() < DEConfig.CR) & (n < NVars));
                    }
                    else if (DEConfig.Estrategia == Vars.eEstrategiaDE.DE_best_1_exp)
                    {
                        n = 0;
                        do
                        {
                            indNew[r1a] = vMelhor[r1a] + DEConfig.F * (pop[r1][r1a] - pop[r2][r1a]);
                            r1a = (r1a + 1) % NVars;
                            n = n + 1;
                        } while ((RND.rndDouble() < DEConfig.CR) & (n < NVars));
                    }
                    else if (DEConfig.Estrategia == Vars.eEstrategiaDE.DE_best_2_exp)
                    {
                        n = 0;
                        do
                        {
                            indNew[r1a] = vMelhor[r1a] + DEConfig.F * (pop[r2][r1a] + pop[r1][r1a] - pop[r3][r1a] - pop[r4][r1a]);
                            r1a = (r1a + 1) % NVars;
                            n = n + 1;
                        } while ((RND.rndDouble() < DEConfig.CR) & (n < NVars));
                    }
                    else if (this.DEConfig.Estrategia == Vars.eEstrategiaDE.DE_rand_2_exp)
                    {
                        // Faz Alteracao a Partir de um Individuo Escolhido ao Acaso
                        n = 0;
                        do
						{
							indNew[r1a] = pop[r5][r1a] + DEConfig.F * (pop[r2][r1a] + pop[r1][r1a] - pop[r3][r1a] - pop[r4][r1a]);
							r1a = (r1a + 1) % NVars;
							n = n + 1;
						}   while ((RND.rndDouble() < DEConfig.CR) & (n < NVars));
                    }
                    else if (DEConfig.Estrategia == Vars.eEstrategiaDE.DE_rand_to_best_1_exp)
                    {
                        // Faz Alteracao a Partir do Melhor Individuo Atualizado do Passo 
                        n = 0;
                        do
                        {
                            indNew[r1a] = indNew[r1a] + DEConfig.F * (vMelhor[r1a] - indNew[r1a]) +
                                         DEConfig.F * (pop[r1][r1a] - pop[r2][r1a]);
                            r1a = (r1a + 1) % NVars;
                            n = n + 1;
                        } while ((RND.rndDouble() < DEConfig.CR) & (n < NVars)); // end estrategia rand_to_best_1_exp
                    }
                    // Checks To See If Variables Are Out Of Bounds  *****
                    for (j = 0; j < indNew.Length; j++)
                    {
                        // Out-of-range values are clamped to the violated bound rather than
                        // redrawn.
                        if (indNew[j] > this._XUpper[j])
                        {
                            indNew[j] = this._XUpper[j];
                        }
                        else if (indNew[j] < _XLower[j])
                        {
                            indNew[j] = _XLower[j];
                        }
                    }
                    // ********************************************
                    tmpFNew = this._DEConfig.CalculaFO(indNew);


                    // Only a strictly lower objective replaces the target; ties keep the old
                    // member. Std counts consecutive failed trials and is reset by any success.
                    if (tmpFNew < popoldFO[Cio])
                    {
                        copyPoint(indNew, ref popold[Cio]);
                        popoldFO[Cio] = tmpFNew;
                        Std = 0;
                    }
                    else
                    {
                        // A losing target is still copied into popold, so every slot is filled
                        // before the copy back.
                        copyPoint(pop[Cio], ref popold[Cio]);
                        Std++;
                    }
                } // End Cio loop

                /* replace target vector with donor vector */
                for (int k = 0; k <= this._DEConfig.NP - 1; k++)
                {
                    // All trials in this generation were built from the unchanged pop, so the
                    // update is synchronous. Replacing pop members inside the Cio loop would let
                    // later trials use this generation's winners.
                    copyPoint(popold[k], ref pop[k]);
                }

                /* Update Best Metrics & insert into graphs*/
                iNewBest = -1;
                // Compares against the best value carried over from earlier generations. If
                // nothing is strictly lower, iNewBest stays at -1 and vMelhor keeps its previous
                // point.
                for (int k = 0; k <= this._DEConfig.NP - 1; k++)
                {
                    if (popoldFO[k] < tmpF)
                    {
                        tmpF = popoldFO[k];
                        iNewBest = k;
                    }
                }
                if (iNewBest>-1)
                {
                    copyPoint(pop[iNewBest], ref vMelhor);
                }


                // One entry is added per completed generation, including the generation that
                // triggers the early stop.
                this._FOList.Add(tmpF);

                DEGeneration = DEGeneration + 1;
                if (bckProcess != null)
                {
                    
                    // Reports the percentage of MaxGEN done, truncated to an integer, with the
                    // generation number as user state. For example, generation 3 of 200 gives 1.5,
                    // reported as 1.
                    bckProcess.ReportProgress((int)(((float)DEGeneration / (float)this._DEConfig.MaxGEN) * 100), DEGeneration);
                }

                // Only an exact objective of zero stops the run early.
                if (tmpF == 0)
                {
                    break;
                }

            } // DEGeneration loop
            // Evaluates the best point once more. The returned value is not kept.
            this._DEConfig.CalculaFO(vMelhor);
        }

        /// <summary>
        /// Copy a point
        /// </summary>
        /// <param name="trial"></param>
        /// <param name="x"></param>
        private void copyPoint(double[] trial, ref double[] x)
        {
            // Copies element by element into the existing array, so x keeps its identity and must
            // be at least as long as trial.
            for (int i = 0; i <= trial.GetUpperBound(0); i++)
            {
                x[i] = trial[i];
            }
        }

    }
}
