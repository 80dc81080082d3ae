/*
 * Holds an x and y pair, set by the constructor, in two public fields.
 */
namespace AxUCCSIMPLELib
{
    public class _DUCCSIMPLEEvents_OnContextClickBackgroundEvent
    {
        public int x;

        public int y;

        public _DUCCSIMPLEEvents_OnContextClickBackgroundEvent(int x, int y)
        {
            this.x = x;
            this.y = y;
        }
    }
}
