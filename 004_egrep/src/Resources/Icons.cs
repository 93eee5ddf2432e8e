/*
 * Lazily builds a single ResourceManager over the e_grep.ui.Icons resources of this assembly. It
 * hands out the up and down arrow bitmaps by casting the objects found under their resource names.
 */
namespace e_grep.ui
{
    /// <summary>
    /// Strongly typed access to the images in Resources/Icons.resx (blank placeholders).
    /// </summary>
    internal static class Icons
    {
        private static System.Resources.ResourceManager resourceMan;

        internal static System.Resources.ResourceManager ResourceManager
        {
            get
            {
                // Created on first use and reused for every later lookup.
                if (resourceMan == null)
                    resourceMan = new System.Resources.ResourceManager("e_grep.ui.Icons", typeof(Icons).Assembly);
                return resourceMan;
            }
        }

        internal static System.Drawing.Bitmap Arrow___Up => (System.Drawing.Bitmap)ResourceManager.GetObject("Arrow___Up");

        internal static System.Drawing.Bitmap Arrow___Down => (System.Drawing.Bitmap)ResourceManager.GetObject("Arrow___Down");
    }
}
