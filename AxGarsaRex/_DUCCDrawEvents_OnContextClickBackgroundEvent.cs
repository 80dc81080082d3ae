using System;

namespace AxGarsaRex
{
    /// <summary>
    /// Holds the click coordinates passed with a background context-click event.
    /// </summary>
    public class _DUCCDrawEvents_OnContextClickBackgroundEvent
    {
        public System.Int32 x;
        public System.Int32 y;

        /// <summary>
        /// Stores both coordinates unchanged; no range checks.
        /// </summary>
        public _DUCCDrawEvents_OnContextClickBackgroundEvent(Int32 x, Int32 y)
        {
            this.x = x;
            this.y = y;
        }
    }
}
