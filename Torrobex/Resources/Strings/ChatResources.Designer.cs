namespace Torrobex.Resources.Strings {
    public class ChatResources : StringResources<ChatResources> {
        public static string ChatInputHint => Get();
        public static string DesktopMessage => Get();
        public static string DesktopOn => Get();
        public static string Edited => Get();
        public static string ErrorRecordingAudio => Get();
        public static string ForwardTo => Get();
        public static string HoldDownToRecord => Get();
        public static string MaxImagesToSend => Get();
        public static string MessageCannotShare => Get();
        public static string MessageNotExisting => Get();
        public static string MessagesDeleted => Get();
        public static string NotAllMessagesCanShared => Get();
        public static string Readed => Get();
        public static string Sent => Get();
        public static string Shared => Get();
        public static string Writing => Get();
        public static string Written => Get();
    }
}
