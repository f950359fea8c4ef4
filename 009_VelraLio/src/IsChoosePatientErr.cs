/*
 * Holds one settable boolean error flag whose initial value is false.
 */
namespace VelraLio
{
    public class IsChoosePatientErr
    {
        
        private bool _isChoosePatientErr = false;

        public bool isChoosePatientErr { get => _isChoosePatientErr; set => _isChoosePatientErr = value; }
    }
}
