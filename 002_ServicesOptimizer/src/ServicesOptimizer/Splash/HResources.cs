namespace ServicesOptimizer
{
    /// <summary>
    /// Where the program's own files are: the folder of the program.
    /// </summary>
    internal static class HResources
    {
        public static string AppPath
        {
            get { return System.Windows.Forms.Application.StartupPath; }
        }
    }
}
