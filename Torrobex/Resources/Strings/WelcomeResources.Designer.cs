namespace Torrobex.Resources.Strings {
    public class WelcomeResources : StringResources<WelcomeResources> {
        public static string Blogging => Get();
        public static string BloggingMessage => Get();
        public static string Calls => Get();
        public static string CallsMessage => Get();
        public static string Finish => Get();
        public static string InviteFriendsNow => Get();
        public static string Location => Get();
        public static string LocationMessage => Get();
        public static string LocationNext => Get();
        public static string Messenger => Get();
        public static string MessengerMessage => Get();
        public static string Next => Get();
        public static string Security => Get();
        public static string SecurityMessage => Get();
        public static string Skip => Get();
        public static string Welcome => Get();
        public static string WelcomeLater => Get();
        public static string WelcomeMessage => Get();
    }
}
