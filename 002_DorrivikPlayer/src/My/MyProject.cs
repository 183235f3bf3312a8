using Microsoft.VisualBasic.ApplicationServices;

namespace DorrivikPlayer.My
{
    /// <summary>The program's My.Application: its Info gives the name and version shown in the title.</summary>
    internal static class MyProject
    {
        private static MyApplication application;

        internal static MyApplication Application => application ?? (application = new MyApplication());
    }

    internal class MyApplication : WindowsFormsApplicationBase
    {
    }
}
