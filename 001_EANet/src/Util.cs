/*
 * Declares a serializable class with no members.
 */
using System;

namespace EA.Net
{
    [Serializable]
    public class Util
    {
    }
}
