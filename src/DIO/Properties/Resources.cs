using System.Drawing;

namespace DIO.Properties
{
    /// <summary>
    /// The lamp images, read from the PNG files embedded beside this class.
    /// </summary>
    internal class Resources
    {
        internal static Bitmap red
        {
            get { return Load("red.png"); }
        }

        internal static Bitmap gray
        {
            get { return Load("gray.png"); }
        }

        private static Bitmap Load(string name)
        {
            return new Bitmap(typeof(Resources).Assembly.GetManifestResourceStream("DIO.Properties." + name));
        }
    }
}
