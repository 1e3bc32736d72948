using System;

namespace EA.Net
{
    public class NodeEA
    {
        #region Public Attributes
        public int Index;           /* Index of node */
        public NodeEA Parent;       /* Pointer to parent */
        public NodeEA Child;        /* Pointer to first child */
        #endregion Public Attributes
    }
}
