namespace egreplibUI
{
    /// <summary>
    /// Strongly typed access to Resources/Statusicons.resx: the strip of 16x16 status cells that
    /// StatusIcon paints from (a blank placeholder).
    /// </summary>
    internal static class Statusicons
    {
        private static System.Resources.ResourceManager resourceMan;

        internal static System.Resources.ResourceManager ResourceManager
        {
            get
            {
                if (resourceMan == null)
                    resourceMan = new System.Resources.ResourceManager("egreplibUI.Statusicons", typeof(Statusicons).Assembly);
                return resourceMan;
            }
        }

        internal static System.Drawing.Bitmap statusicons => (System.Drawing.Bitmap)ResourceManager.GetObject("statusicons");
    }
}
