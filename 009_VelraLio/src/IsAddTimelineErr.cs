/*
 * Holds one settable boolean error flag that starts out false.
 */
namespace VelraLio
{
    public class IsAddTimelineErr
    {

        private bool _isAddTimelineErr = false;

        public bool isAddTimelineErr { get => _isAddTimelineErr; set => _isAddTimelineErr = value; }
    }
}
