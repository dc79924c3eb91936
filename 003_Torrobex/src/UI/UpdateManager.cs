namespace Torrobex.UI
{
    /// <summary>
    /// Looks for a newer app version after an activity is created, or when asked from the help page.
    /// </summary>
    internal class UpdateManager
    {
        private readonly BaseActivity activity;
        private readonly bool manual;

        internal UpdateManager(BaseActivity activity, bool manual)
        {
            this.activity = activity;
            this.manual = manual;
        }

        /// <summary>
        /// There is no store to ask on this host, so a check started by hand reports that no
        /// update is available and an automatic one stays silent.
        /// </summary>
        internal void CheckForUpdates()
        {
            if (manual && activity != null)
                new MessagesHelper().ShowNoUpdateAvailable();
        }
    }
}
