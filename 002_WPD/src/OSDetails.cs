using System.Security.Principal;

namespace WPD
{
    /// <summary>
    /// What the program needs to know of the system it runs on.
    /// </summary>
    class OSDetails
    {
        /// <summary>
        /// True when the program runs with administrator rights.
        /// </summary>
        public readonly bool admin = new WindowsPrincipal(WindowsIdentity.GetCurrent()).IsInRole(WindowsBuiltInRole.Administrator);
    }
}
