namespace WPD
{
    /// <summary>
    /// The main window for a print server, showing its address.
    /// </summary>
    class Form2 : Form1
    {
        public Form2(string serverAddress, string cultureCode)
            : base(cultureCode, string.Format(new Language().GetString("Form2.label1.Text", cultureCode), serverAddress))
        {
        }
    }
}
