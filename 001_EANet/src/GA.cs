using System;
using System.Collections.Generic;
using System.Linq;
using System.ComponentModel;

namespace EA.Net
{
    /// <summary>
    /// Class to implement GA 
    /// </summary>
    public class GA
    {

        GAConfig _GAConfig;

        public GAConfig GAConfig
        {
            get { return _GAConfig; }
            set { _GAConfig = value; }
        }


        #region Parâmetros
        private int NumVars;                             //number of variables in the problem 
        private int NumConst;                            //number of problem constraints
        private int MaxPopSize;             //save population size 

        private int MaxGen; //number of total generations

        private bool FlagSharing = false;                //No fitness sharing implemented
        private bool FlagRigid = false;                              //No special bounds used
        private double ProbMutation;                     //mutation probability  
        private double ProbCrossover;               //crossover probability  
        private double n_distribution_m;                 //non-uniform mutation distribution index 
        private double n_distribution_c;                 //crossover distribution index 
        private double Infinity = double.MaxValue;      //needed to avoid overflow 
        private double Epsilon = 0.000001;               //accuracy to which the problem in solved 
        private double SharingDistance;                  //maximum separation among points tolerated for fitness sharing 
        private double SeedRnd = 0.1;                   //random number generator seed
        public double[] XUpper;                          //max boundaries of the values taken by variables at any point 
        public double[] XLower;                          //min boundaries of the values taken by variables at any point
        private int NCrossover = 0;                      //counter on number of crossovers performed 
        private int[] TourneyList;                      //array containing the tourney competitors from the previous generation
        private int TourneyPos = 0;                      //Position in the TourneyList
        private int TourneySize = 2;			//number of candidates to be selected for the tournament selection
        private int CriticalSize;                   //critical size above which the schemes array INDEX be increased
        private double SumObjective = 0;                        //sum of objectives of all population members
        private double AvgObjective = 0;                        //average objective of population
        private double MaxObjective = 0;                        //max objective of population
        private double MinObjective = 0;                        //min objective of population
        public int BestEverGerId;                            //where the best point was found

        private List<Genoma> OldPopulation;            //population set of strings that exists currently
        private List<Genoma> NewPopulation;            //population set of the strings created in the next generation

        public Genoma BestEver;    //best individual string found till now, i.e. couldn't find a better string
        private Genoma CurrentBest;//best individual string found in the current generation

        #endregion Parâmetros


        private List<double> _FOList = new List<double>();

        public List<double> FOlist
        {
            get { return _FOList; }
            set { _FOList = value; }
        }
        private System.Random rnd1 = new Random();


        public GA()
        {

        }

        public void Optimize()
        {
            BackgroundWorker bckProcess = null;
            Optimize(ref bckProcess);
        }

        public void Optimize(ref BackgroundWorker bckProcess)
        {

            this.FlagRigid = this._GAConfig.FlagRigid;
            this.FlagSharing = this._GAConfig.FlagSharing;
            this.SharingDistance = this._GAConfig.SharingDistance;
            this.ProbCrossover = this._GAConfig.ProbCrossover;
            this.ProbMutation = this._GAConfig.ProbMutation;
            this.n_distribution_c = this._GAConfig.IndexDistribuitionCross;
            this.n_distribution_m = this._GAConfig.IndexDistribuitionMut;
            this.NumVars = this._GAConfig.NumberVars;
            this.NumConst = this._GAConfig.NumberConst;
            this.MaxPopSize = this._GAConfig.PopSize + this._GAConfig.PopSize % 2; //children are bred in pairs
            this.CriticalSize = this.MaxPopSize / 4;
            this.MaxGen = this._GAConfig.MaxGEN;
            BestEver = new Genoma();            
            CurrentBest = new Genoma();
            OldPopulation = new List<Genoma>();
            NewPopulation = new List<Genoma>();
            TourneyList = new int[MaxPopSize];

            double rnd;

            for (int i = 0; i <= MaxPopSize - 1; i++)
            {
                OldPopulation.Add(new Genoma());
                NewPopulation.Add(new Genoma());
                OldPopulation[i].X = new double[NumVars];
                NewPopulation[i].X = new double[NumVars];

                for (int j = 0; j <= NumVars - 1; j++)
                {
                    rnd = randomperc();    //We need NumLimitVariables random numbers here
                    OldPopulation[i].X[j] = XLower[j] + (XUpper[j] - XLower[j]) * (1 - rnd);
                }//for j
            }//for i Start with total randomize candidates
            NCrossover = 0;
            BestEver = Clone(OldPopulation[0]);
            CalcObjective(BestEver);

            int gen = 0;
            Evaluate(gen); //Now we evaluate the individual objective and fitness for the population with the generated candidates
            //In the Evaluate procedure OldPopulation and CurrentBest will be the same, since there is only a candidate

            gen = 1;
            while (gen <= MaxGen)    //and continue the Optimisation process for MaxGen generations
            {
                GenerateNewPopulation(); //here a new population is generated using the old population as the reference
                List<Genoma> TempGenoma = OldPopulation; //here we switch the old population with the new one before continue the cycle
                OldPopulation = NewPopulation;
                NewPopulation = TempGenoma;

                Evaluate(gen);  //We need to evaluate the new individual including the objective and fitness for all individuals in the new population
                this._FOList.Add(this.BestEver.Objective);
                if (bckProcess != null)
                {
                    bckProcess.ReportProgress((int)(((float)gen / (float)MaxGen) * 100), gen);
                }
                ++gen;
            }//end of for Gen=2 	

            double OF=0;
            _GAConfig.CalculaFO(BestEver.X,ref OF);
        }

        #region Process of Selection and Reproduction
        private void GenerateNewPopulation()
        /// <summary>
        /// this is the selection and reproduction process 
        /// </summary>
        {
            int Parent1, Parent2;                //to store the tournament participants INDEX
            PreSelectTour();                             //first pre-select the tournament candidates
            for (int i = 0; i <= MaxPopSize - 1; i += 2) //generate each pair of individuals in the new population
            {
                if (FlagSharing != false)        //fitness sharing is implemented along with fitness function
                {
                    Parent1 = TourSelectConst();
                    Parent2 = TourSelectConst();
                }
                else                                 //no fitness sharing implemented
                {
                    Parent1 = TourSelect();
                    Parent2 = TourSelect();
                }
                Crossover(Parent1, Parent2, i, i + 1); //perform crossover on two strings
                Mutation(NewPopulation[i]);         //perform mutation on the two new population members
                Mutation(NewPopulation[i + 1]);

                NewPopulation[i + 1].Parent1 = Parent1 + 1;
                NewPopulation[i + 1].Parent2 = Parent2 + 1;      //store markers for string history for display purpose
                //It does not make any difference to the GA
                NewPopulation[i].Parent1 = Parent1 + 1;
                NewPopulation[i].Parent2 = Parent2 + 1;
            } //for i
        } //GenerateNewPopulation 

        private void PreSelectTour()
        /// <summary>
        /// Function to speed up the selection process 
        /// Randomly shuffle position numbers in the tournament selection array 
        /// </summary>
        {
            int TempRnd;
            int TempPos;
            int TempShuffle;

            for (int i = 0; i <= MaxPopSize - 1; i += 1) //Create the Tourney List with numbers of the population with the order
            {
                TourneyList[i] = i;
            }//for i

            for (int i = 0; i <= MaxPopSize - 1; i += 1) //here we randomize the Tourney List
            {
                TempRnd = rnd(0, MaxPopSize - 1);
                TempPos = rnd(0, MaxPopSize - 1);
                TempShuffle = TourneyList[TempRnd];
                TourneyList[TempRnd] = TourneyList[TempPos];
                TourneyList[TempPos] = TempShuffle;
            }//for i
            TourneyPos = 0;
        }
        /// <summary>
        /// Function to pick up the best candidate from a tournament
        /// </summary>
        /// <returns></returns>
        private int TourSelect()
        {
            int TempParent = 0;
            int ReturnValue = 0;
            int i;
            bool restart;
            while (true)
            {
                if (MaxPopSize - TourneyPos < TourneySize)//Check if we have selected all individuals in the list for the tournament
                    PreSelectTour();               //if yes then create a different random list.

                ReturnValue = TourneyList[TourneyPos];  //for the first one
                if (ReturnValue < 0 | ReturnValue > MaxPopSize - 1)  //check if the TourneyList is different 
                {
                    PreSelectTour();                                     //start again
                    continue;
                }

                restart = false;
                for (i = 1; i <= TourneySize - 1; i += 1)   //for the size of the tournament defined 
                {

                    TempParent = TourneyList[i + TourneyPos];     //select the next opponent
                    if (TempParent < 0 | TempParent > MaxPopSize - 1)
                    {
                        PreSelectTour();         //start again 
                        restart = true;
                        break;
                    }
                    if (OldPopulation[ReturnValue].Penalty > OldPopulation[TempParent].Penalty)  //compare the number of constraint valation of the selected Individual with the actual
                    {   //indicated as being winner
                        ReturnValue = TempParent;                   //index of ind with the less constraint violation	

                    }
                    else if (OldPopulation[ReturnValue].Penalty <= 0 && OldPopulation[TempParent].Penalty <= 0 &&
                        OldPopulation[TempParent].Objective < OldPopulation[ReturnValue].Objective)
                    {   //check if both does not have constraint violation then the better objective will be the winner
                        ReturnValue = TempParent;
                    }
                }
                if (restart)
                    continue;
                break;
            }
            TourneyPos += TourneySize;
            return ReturnValue;

        }//end of TourSelect

        private double Distance(int one, int two)
        /* function to determine the distance between two population members
        in the decision variable space */
        {
            double temp = 0;

            for (int i = 0; i <= NumVars - 1; i += 1)
            {
                temp = temp + Math.Pow((OldPopulation[one].X[i] - OldPopulation[two].X[i]) /
                    (XUpper[i] - XLower[i]), 2);

            }//for i    

            return Math.Sqrt(temp / NumVars);

        }

        private int TourSelectConst()
        {
            /* tournament selection of two points with proper constraint handling */
            int TempParent = 0;
            int ReturnValue = 0;
            int i;
            int Count = 0;
            int nrand = 0;
            int Ind = 0;
            int Flag = 0;
            bool restart;
            while (true)
            {
                if (MaxPopSize - TourneyPos < TourneySize)   //Check if we have selected all individuals in the list for the tournament
                    PreSelectTour();                    //if yes then create a different random list.

                ReturnValue = TourneyList[TourneyPos];      // First Individual Value 

                if (ReturnValue < 0 | ReturnValue > MaxPopSize - 1)  //Check if the List is different
                {
                    PreSelectTour();                                   //Start Again
                    continue;
                }
                restart = false;
                for (i = 1; i <= TourneySize - 1; i += 1)
                {
                    TempParent = TourneyList[i + TourneyPos];        //Next Opponent
                    if (OldPopulation[ReturnValue].Penalty > 0 && OldPopulation[TempParent].Penalty <= 0) //check if the actual winner is
                    {       //not a violator but the contester is    
                        ReturnValue = TempParent;


                    }
                    else if (OldPopulation[ReturnValue].Penalty > 0 && OldPopulation[TempParent].Penalty > 0) //Both are violator of constraint
                    {
                        if (OldPopulation[TempParent].Penalty < OldPopulation[ReturnValue].Penalty) //check if the contender has less constraint violation						
                        {
                            ReturnValue = TempParent;

                        }
                    }
                    else if (OldPopulation[ReturnValue].Penalty <= 0 && OldPopulation[TempParent].Penalty <= 0)	//both are feasible  
                    {
                        if (Distance(ReturnValue, TempParent) < SharingDistance)  //here the fitness sharing concept is introduced
                        {
                            if (OldPopulation[TempParent].Objective < OldPopulation[ReturnValue].Objective)
                            {
                                ReturnValue = TempParent;
                            }
                        }
                        else //now the issue of whether or not the two points belong to the same sub-population
                        {
                            Count = -1;
                            Flag = 0;
                            for (int q = 0; q <= CriticalSize - 1; q += 1)  //to check with all points on a stack to decide 
                            {                                          //whether the two points belong to the same sub-population or not
                                nrand = rnd(0, MaxPopSize - 1);
                                Ind = TourneyList[nrand];
                                if (OldPopulation[Ind].Penalty <= 0 && Distance(ReturnValue, Ind) < SharingDistance)
                                {
                                    Flag = 1;                 //flag=1 indicates that the comparison is fruitful
                                    if (OldPopulation[Ind].Objective < OldPopulation[ReturnValue].Objective)
                                    {
                                        ReturnValue = Ind;
                                    }
                                }
                                if (Flag == 1)
                                    break;
                            }//for

                        }
                    }
                    if (TempParent < 0 | TempParent > MaxPopSize - 1)
                    {
                        PreSelectTour();
                        restart = true;
                        break;
                    }

                }
                if (restart)
                    continue;
                break;
            }

            TourneyPos += TourneySize + Count;
            return ReturnValue;
        }
        // Function to perform crossover - if cross probability is 1, then always crossover

        private void Crossover(int first, int second, int childno1, int childno2)
        {
            int i;
            if (Flip(ProbCrossover) != false)
            {
                NCrossover++;           //keep count of number of crossovers
                for (i = 0; i <= NumVars - 1; i += 1) //perform the crossover on the attributes of the individual,
                {                         //Start from the highest priority variable
                    if (Flip(0.5) != false | NumVars == 1)
                    {
                        /* perform crossover of a variable with probability of 50% - hc */
                        /* if there is only one variable */
                        CreateChildren(OldPopulation[first].X[i], OldPopulation[second].X[i], ref NewPopulation[childno1].X[i],
                            ref NewPopulation[childno2].X[i], XLower[i], XUpper[i]); //X value is the reference to the variable 
                                                                                                    //in the decision variable space

                    }
                    else
                    {
                        NewPopulation[childno1].X[i] = OldPopulation[first].X[i];
                        NewPopulation[childno2].X[i] = OldPopulation[second].X[i];

                    } /* this way. in case of more than 1 variable, there is a 50% chance for each variable
					to perform crossover */
                }//for i           
                NewPopulation[childno1].CrossVar = 0;
                NewPopulation[childno2].CrossVar = 0;  /* perform crossover makes cross_var=0 */

            }//if crossover done properly
            else
            {
                for (i = 0; i <= NumVars - 1; i += 1)
                {
                    NewPopulation[childno1].X[i] = OldPopulation[first].X[i];
                    NewPopulation[childno2].X[i] = OldPopulation[second].X[i];
                }//crossover
                NewPopulation[childno1].CrossVar = 0;
                NewPopulation[childno2].CrossVar = 0; /* perform crossover makes cross_var=0 */
            }//copy the same variables



        }

        private void CreateChildren(double p1, double p2, ref double c1,
            ref double c2, double low, double high)
        {
            double beta = 0;
            double distance;
            double alpha;
            double rand;
            double temp1, temp2;
            double expp;
            double bf;
            double par1, par2;
            double mindiff;
            /* swap if parent 1 is not smaller than parent 2 */
            if (p1 > p2)
            {
                par2 = p1;
                par1 = p2;
            }
            else
            {
                par1 = p1;
                par2 = p2;
            }

            beta = (par1 + par2) * 0.5;

            distance = (par2 - par1);

            if (par1 - low < high - par2)
                mindiff = par1 - low;
            else
                mindiff = high - par2;
            if (mindiff < 0)
                mindiff = 0;

            /* if the parents are not identical */
            if (FlagRigid != false && distance > Epsilon)
            {
                expp = 1 + (2 * mindiff / distance);
                bf = 1 - 0.5 / Math.Pow(expp, n_distribution_c + 1);
                rand = bf * randomperc();
            }
            else
                rand = randomperc();

            alpha = GetBeta(rand);
            // to ensure that c1 and c2 are within limits
            if (Math.Abs(distance * alpha) > Infinity)
                alpha = Double.PositiveInfinity / distance;

            temp1 = beta + alpha * 0.5 * distance;
            temp2 = beta - alpha * 0.5 * distance;

            if (temp1 < low) temp1 = low;
            /* to ensure that no variable goes out of bounds */
            if (temp1 > high) temp1 = high;
            if (temp2 < low) temp2 = low;
            if (temp2 > high) temp2 = high;
            c2 = temp1;
            c1 = temp2;
        }//end of Createchildren

        private void Mutation(Genoma indiv)
        {

            double delta;
            double delta_l;
            double delta_u;
            for (int j = 0; j <= NumVars - 1; j += 1)
            {
                if (Flip(ProbMutation) != false)
                {
                    if (FlagRigid != false)
                    {
                        delta_l = (XLower[j] - indiv.X[j]) / (XUpper[j] - XLower[j]);
                        if (delta_l < -1)
                            delta_l = -1;
                        delta_u = (XUpper[j] - indiv.X[j]) / (XUpper[j] - XLower[j]);
                        if (delta_u > 1)
                            delta_u = 1;

                        if (-1 * delta_l < delta_u)
                            delta_u = -1 * delta_l;
                        else
                            delta_l = -1 * delta_u;

                    }//if
                    else  //if no bounds are to be preserved 
                    {
                        delta_l = -1;
                        delta_u = 1;
                    }
                    delta = GetDelta(randomperc(), delta_l, delta_u) * (XUpper[j] - XLower[j]);
                    indiv.X[j] = indiv.X[j] +
                        delta;

                    if (indiv.X[j] < XLower[j])
                        indiv.X[j] = XLower[j];
                    if (indiv.X[j] > XUpper[j])
                        indiv.X[j] = XUpper[j];
                }//if yflip>Pmut 
            }//for j
        }

        private double GetDelta(double u, double delta_l, double delta_u)
        {
            double temp;
            double delta;



            if (u >= 0.999999999)
                delta = delta_u;
            else if (u <= 0.000000001)
                delta = delta_l;
            else if (u <= 0.5)
            {

                temp = 2 * u + (1 - 2 * u) * Math.Pow(1 + delta_l, n_distribution_m + 1);
                delta = Math.Pow(temp, (1.0 / (n_distribution_m + 1))) - 1;
            }
            else
            {
                temp = 2 * (1 - u) + 2 * (u - 0.5) * Math.Pow(1 - delta_u, n_distribution_m + 1);
                delta = 1 - Math.Pow(temp, (1.0 / (n_distribution_m + 1)));
            }

            if (delta < -1 | delta > 1)
                throw new Exception("Error in mutation!! delta =  " + delta.ToString());
            return delta;

        }//end of GetDelta()

        /// <summary>
        /// Function to find beta (for fitting purpose) for two offsprings, given a random number between 0-1
        /// </summary>
        /// <param name="u"></param>
        /// <returns></returns>
        private double GetBeta(double u)
        {
            double beta;
            if (1 - u < Epsilon)
                u = 1 - Epsilon;
            if (u < 0)
                u = 0;
            if (u < 0.5)
            {
                beta = Math.Pow((2 * u), 1 / (n_distribution_c + 1));
            }
            else
            {
                beta = Math.Pow((0.5 / (1 - u)), 1 / (n_distribution_c + 1));
            } return beta;
        } //Getbeta()

        private bool Flip(double prob) /*to flip the fair coins made on probability of crossover/mutation */
        {
            if (randomperc() <= prob)
                return true;
            return false;
        } //end Flip
        private void Evaluate(int gen)               //Determines the individual objectives for the current population
        {
            int Itemp;
            for (int j = 0; j <= MaxPopSize - 1; j += 1)
            {
                CalcObjective(OldPopulation[j]);  //First we determine the objectives
            }

            CurrentBest = Clone(OldPopulation[0]);
            SumObjective = OldPopulation[0].Objective;
            AvgObjective = OldPopulation[0].Objective;
            MaxObjective = OldPopulation[0].Objective;
            MinObjective = OldPopulation[0].Objective;



            for (int q = 1; q <= MaxPopSize - 1; q += 1)   //now we determine which candidate has the best objective and
            {                                                   //also which one has the lowest constraint violation
                if (CurrentBest.Penalty > OldPopulation[q].Penalty)
                {
                    CurrentBest = Clone(OldPopulation[q]);

                }
                else if (CurrentBest.Penalty <= 0 && OldPopulation[q].Penalty <= 0)
                {
                    if (CurrentBest.Objective > OldPopulation[q].Objective)
                    {
                        CurrentBest = Clone(OldPopulation[q]);
                    }
                    if (MaxObjective < OldPopulation[q].Objective)
                    {
                        MaxObjective = OldPopulation[q].Objective;
                    }
                    if (MinObjective > OldPopulation[q].Objective)
                    {
                        MinObjective = OldPopulation[q].Objective;
                    }
                }
                SumObjective = SumObjective + OldPopulation[q].Objective;      //Getting the average
            }
            AvgObjective = SumObjective / MaxPopSize;
            Itemp = 0;
            if (BestEver.Penalty > CurrentBest.Penalty)                 //with constrained functions
            {
                Itemp = 1;
            }
            else if (BestEver.Penalty <= 0 && CurrentBest.Penalty <= 0 && BestEver.Objective > CurrentBest.Objective)
            {
                Itemp = 1;
            }
            if (Itemp == 1)                                     //has the current best been improved?
            {
                BestEver = Clone(CurrentBest);                                 //then copy the values
                BestEverGerId = gen;                             //and note when it was found
            }


        }

        private void CalcObjective(Genoma genoma)
        {
            genoma.Penalty = 0;
            genoma.Objective = _GAConfig.CalculaFO(genoma.X, ref genoma.Penalty);
        }

        /// <summary>
        /// Clone a person
        /// </summary>
        /// <param name="origem"></param>
        /// <returns></returns>
        private Genoma Clone(Genoma origem)
        {
            System.IO.MemoryStream ms = new System.IO.MemoryStream();
            System.Runtime.Serialization.Formatters.Binary.BinaryFormatter bf = new System.Runtime.Serialization.Formatters.Binary.BinaryFormatter();

            bf.Serialize(ms, origem);
            ms.Seek(0, System.IO.SeekOrigin.Begin);
            return (Genoma)bf.Deserialize(ms);

        }

        /// <summary>
        /// Function to generate random number between 0-1
        /// </summary>
        /// <returns></returns>
        private double randomperc()
        {
            return rnd1.NextDouble();
        }

        /// <summary>
        /// Function generate a random number between specified range
        /// </summary>
        /// <param name="low"></param>
        /// <param name="high"></param>
        /// <returns></returns>
        private int rnd(int low, int high)
        {
            return rnd1.Next(low, high + 1);
        }
        #endregion Process of Selection and Reproduction
    }
}
