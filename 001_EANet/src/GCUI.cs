/*
 * Displays objective values of one or more populations in a read-only DataGridView that fills the
 * control. Setting any of the three properties rebuilds the whole table from all three fields, so
 * the final table does not depend on the order of assignment. Nothing appears until ArrayFO is
 * set, because it supplies the columns.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace EA.Net
{
    /// <summary>
    /// Shows Result, or when it is unset every population in Results, as a table with a column
    /// per objective in ArrayFO and a row per individual
    /// </summary>
    public class GCUI : UserControl
    {
        private DataGridView grid = new DataGridView();
        private string[] _ArrayFO;
        private Population _Result;
        private List<Population> _Results;

        public GCUI()
        {
            grid.Dock = DockStyle.Fill;
            grid.ReadOnly = true;
            grid.AllowUserToAddRows = false;
            Controls.Add(grid);
        }

        public string[] ArrayFO
        {
            get { return _ArrayFO; }
            set { _ArrayFO = value; Mostra(); }
        }

        public Population Result
        {
            get { return _Result; }
            set { _Result = value; Mostra(); }
        }

        public List<Population> Results
        {
            get { return _Results; }
            set { _Results = value; Mostra(); }
        }

        private void Mostra()
        {
            // Rows and columns are both cleared first, so a repeated call rebuilds the table
            // rather than stacking a second copy.
            grid.Rows.Clear();
            grid.Columns.Clear();
            if (_ArrayFO == null)
                return;
            foreach (string nome in _ArrayFO)
                grid.Columns.Add(nome, nome);
            List<Population> lista = new List<Population>();
            if (_Result != null)
                lista.Add(_Result);
            else if (_Results != null)
                lista.AddRange(_Results);
            foreach (Population pop in lista)
            {
                // Populations follow one another with no separator row, so rows from different
                // populations cannot be told apart in the grid.
                foreach (double[] fo in pop.Individuos)
                {
                    object[] linha = new object[_ArrayFO.Length];
                    // Each row is cut or padded to the column count. With three names and an
                    // individual of two values, the third cell stays empty; values beyond the last
                    // name are dropped.
                    for (int i = 0; i < linha.Length && i < fo.Length; i++)
                        linha[i] = fo[i];
                    grid.Rows.Add(linha);
                }
            }
        }
    }
}
