/*
 * Declares a class that implements __uclTSGEnroll and keeps a reference to the AxuclTSGEnroll it
 * was built for.
 */
namespace AxUserControlTSGEnroll
{
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using UserControlTSGEnroll;

    /// <summary>
    /// None means COM sees only the implemented interfaces and no generated class interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxuclTSGEnrollEventMulticaster : __uclTSGEnroll
    {
        private AxuclTSGEnroll parent;

        public AxuclTSGEnrollEventMulticaster(AxuclTSGEnroll parent)
        {
            this.parent = parent;
        }
    }
}
