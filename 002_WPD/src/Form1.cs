/*
 * Shows a small centred window whose title and one label are read from the culture's resources;
 * Form2 reuses the protected constructor with its own message.
 */
using System.Drawing;
using System.Windows.Forms;

namespace WPD
{
    /// <summary>
    /// The main window, titled with Application.Title, when no print server was found.
    /// </summary>
    class Form1 : Form
    {
        internal readonly Label label1 = new Label();

        /// <summary>
        /// Looks up the no-server message under the Form1.label1.Text key and hands it to the
        /// protected constructor.
        /// </summary>
        public Form1(string cultureCode) : this(cultureCode, new Language().GetString("Form1.label1.Text", cultureCode))
        {
        }

        protected Form1(string cultureCode, string message)
        {
            Text = new Language().GetString("Application.Title", cultureCode);
            label1.AutoSize = true;
            label1.Location = new Point(12, 20);
            label1.Text = message;
            Controls.Add(label1);
            ClientSize = new Size(360, 60);
            StartPosition = FormStartPosition.CenterScreen;
        }
    }
}
