/*
 * Carries one boolean error flag, readable and writable, defaulting false.
 */
namespace VelraLio
{
    public class IsLoginErr
    {
        
        private bool _isLoginErr = false;

        public bool isLoginErr { get => _isLoginErr; set => _isLoginErr = value; }
    }
}
