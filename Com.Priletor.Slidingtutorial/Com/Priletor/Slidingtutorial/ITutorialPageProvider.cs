namespace Com.Priletor.Slidingtutorial {
    // Metadata.xml XPath interface reference: path="/api/package[@name='com.priletor.slidingtutorial']/interface[@name='TutorialPageProvider']"
    [global::Android.Runtime.Register ("com/priletor/slidingtutorial/TutorialPageProvider", "", "Com.Priletor.Slidingtutorial.ITutorialPageProviderInvoker")]
    [global::Java.Interop.JavaTypeParameters (new string [] {"TFragment"})]
    public interface ITutorialPageProvider : global::Android.Runtime.IJavaObject, global::System.IDisposable, global::Java.Interop.IJavaPeerable {

        // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/interface[@name='TutorialPageProvider']/method[@name='providePage' and count(parameter)=1 and parameter[1][@type='int']]"
        [global::Android.Runtime.Register ("providePage", "(I)Ljava/lang/Object;", "GetProvidePage_IHandler:Com.Priletor.Slidingtutorial.ITutorialPageProviderInvoker, Lib33")]
        global::Java.Lang.Object? ProvidePage (int p0);
    }
}
