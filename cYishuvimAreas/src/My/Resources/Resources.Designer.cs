namespace cYishuvimAreas.My.Resources
{
    internal class Resources
    {
        private static global::System.Resources.ResourceManager resourceMan;

        internal static global::System.Resources.ResourceManager ResourceManager
        {
            get
            {
                if (resourceMan == null)
                    resourceMan = new global::System.Resources.ResourceManager("cYishuvimAreas.My.Resources.Resources", typeof(Resources).Assembly);
                return resourceMan;
            }
        }

        /// <summary>The settlements and their alert areas: name, code, area name, area code, state.</summary>
        internal static string Yishuvim_Areas
        {
            get { return ResourceManager.GetString("Yishuvim_Areas"); }
        }
    }
}
