/*
 * Checks the resource lookup, the registry scan and Form2's texts against the real
 * HKEY_CURRENT_USER hive and the en-US resources.
 */
using Microsoft.Win32;
using Xunit;

namespace WPD.Tests
{
    public class WpdTests
    {
        [Fact]
        public void LanguageReadsTheCultureResource()
        {
            Assert.Equal("You need administrator rights to run this program.", new Language().GetString("label22.Text", "en-US"));
        }

        [Fact]
        public void EnumNetPrintersFindsTheFirstConnectionsServer()
        {
            // Deleting the Connections key first, with false tolerating its absence, makes the
            // null check independent of existing connections.
            Registry.CurrentUser.DeleteSubKeyTree(@"Printers\Connections", false);
            Assert.Null(new EnumNetPrinters().serverAddress);
            // The subkey name ,,printsrv,Plotter splits on commas into two empty fields, then
            // printsrv, then Plotter, so index 2 gives printsrv.
            Registry.CurrentUser.CreateSubKey(@"Printers\Connections\,,printsrv,Plotter").Close();
            try
            {
                Assert.Equal("printsrv", new EnumNetPrinters().serverAddress);
            }
            finally
            {
                Registry.CurrentUser.DeleteSubKeyTree(@"Printers\Connections", false);
            }
        }

        [Fact]
        public void Form2ShowsTheServerAddress()
        {
            using (var form = new Form2("printsrv", "en-US"))
            {
                Assert.Equal("WPD", form.Text);
                Assert.Equal("Print server: printsrv", form.label1.Text);
            }
        }
    }
}
