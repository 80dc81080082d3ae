/*
 * Holds an x and y integer pair, filled in by the constructor.
 */
namespace AxGarsaRex
{
    public class _DUCCDrawEvents_OnContextClickBackgroundEvent
    {
        /// <summary>
        /// These fields are public and writable, so any code holding the object can change them.
        /// </summary>
        public int x;
        public int y;

        public _DUCCDrawEvents_OnContextClickBackgroundEvent(int x, int y)
        {
            this.x = x;
            this.y = y;
        }
    }
}
