using System.Resources;

namespace WPD
{
    /// <summary>
    /// The program's texts, one Strings-&lt;culture&gt; resource a culture.
    /// </summary>
    class Language
    {
        /// <summary>
        /// The string of key from the Strings-cultureCode resource, e.g. "WPD.Strings-en-US.resources".
        /// </summary>
        public string GetString(string key, string cultureCode)
        {
            return new ResourceManager("WPD.Strings-" + cultureCode, typeof(Language).Assembly).GetString(key);
        }
    }
}
