namespace Torrobex.Resources.Strings {
    public class NoteResources : StringResources<NoteResources> {
        public static string Callback => Get();
        public static string ClientName => Get();
        public static string CodeBody => Get();
        public static string CodeHeadline => Get();
        public static string HasReadMessages => Get();
        public static string InCallWith => Get();
        public static string LocationRequest => Get();
        public static string MarkAsReaded => Get();
        public static string MessageWritten => Get();
        public static string Messageback => Get();
        public static string MessagesReaded => Get();
        public static string MissedCall => Get();
        public static string NewMessages => Get();
        public static string NewPosts => Get();
        public static string PostWritten => Get();
        public static string SyncWithFriends => Get();
        public static string Warning => Get();
    }
}
