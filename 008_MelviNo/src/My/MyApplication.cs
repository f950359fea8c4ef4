/*
 * Defines MyApplication on ApplicationBase with an empty constructor, hidden from editor member
 * lists.
 */
namespace MelviNo.My
{
    [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
    internal class MyApplication : Microsoft.VisualBasic.ApplicationServices.ApplicationBase
    {
        [System.Diagnostics.DebuggerNonUserCode]
        public MyApplication()
        {
        }
    }
}
