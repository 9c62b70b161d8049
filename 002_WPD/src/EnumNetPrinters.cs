using Microsoft.Win32;

namespace WPD
{
    /// <summary>
    /// This user's network printer connections, kept under HKEY_CURRENT_USER\Printers\Connections
    /// as one subkey ",,server,printer" each.
    /// </summary>
    class EnumNetPrinters
    {
        /// <summary>
        /// The print server of the first connection; null when there is none.
        /// </summary>
        public readonly string serverAddress;

        public EnumNetPrinters()
        {
            using (RegistryKey connections = Registry.CurrentUser.OpenSubKey(@"Printers\Connections"))
            {
                string[] names = connections == null ? new string[0] : connections.GetSubKeyNames();
                if (names.Length > 0)
                {
                    serverAddress = names[0].Split(',')[2];
                }
            }
        }
    }
}
