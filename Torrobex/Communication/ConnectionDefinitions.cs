using Torrobex.Shared;

namespace Torrobex.Communication {
    internal class ConnectionDefinitions {
        internal static int Timeout {
            get {
                return 90;
            }
        }

        internal static int PeerTimeout {
            get {
                // Seconds. The peer timeout is 60 while the app is visible and 30 in the
                // background.
                return Globals.AppVisible ? 60 : 30;
            }
        }
    }
}
