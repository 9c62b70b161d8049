/*
 * Picks the UI culture by matching the current culture name against embedded resource names,
 * falling back to en-US. Non-administrators only see a localized error box; for administrators, a
 * printer server lookup chooses Form1 or Form2.
 */
using System;
using System.Globalization;
using System.Reflection;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;

namespace WPD
{
    static class Program
    {
        #region Main

        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            // Must run before any form is created, or Windows Forms throws.
            Application.SetCompatibleTextRenderingDefault(false);

            // We will keep track of the culture for the Form using this variable:
            string strCultureCode = CultureInfo.CurrentUICulture.Name;

            bool cultureFound = false;
            foreach (string file in Assembly.GetExecutingAssembly().GetManifestResourceNames())
            {

                if (file.Contains("-" + strCultureCode))
                {
                    // The suffix starts after the first hyphen of the whole name, so
                    // "X-en-GB.resources" gives "en-GB.resources", cut at its first dot to
                    // "en-GB". A suffix with no dot makes Remove throw.
                    string cultureSuffix = file.Substring(file.IndexOf("-") + 1);
                    if (cultureSuffix.Remove(cultureSuffix.IndexOf(".")) == strCultureCode)
                    {
                        cultureFound = true; // Something like en-US or en-GB was found
                    }
                }
            }

            if (!cultureFound)
            {
                strCultureCode = "en-US"; // Language or its regional variation never found
            }

            Language l = new Language();
            OSDetails os = new OSDetails();

            if (!os.admin)
            {
                System.Windows.Forms.MessageBox.Show(l.GetString("label22.Text", strCultureCode), l.GetString("Application.Title", strCultureCode), System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error);
            }

            // Both checks read the same flag, so exactly one of the two branches runs.
            if (os.admin)
            {
                EnumNetPrinters net = new EnumNetPrinters();
                if (net.serverAddress == null)
                {
                    Application.Run(new Form1(strCultureCode));
                }
                else
                {
                    Application.Run(new Form2(net.serverAddress, strCultureCode));
                }
            }
            // Reached after the chosen form closes, or right after the error box.
            Application.Exit();
        }

        #endregion
    }
}
