namespace Com.Priletor.Slidingtutorial {
    // Metadata.xml XPath interface reference: path="/api/package[@name='com.priletor.slidingtutorial']/interface[@name='TutorialPageOptionsProvider']"
    [global::Android.Runtime.Register ("com/priletor/slidingtutorial/TutorialPageOptionsProvider", "", "Com.Priletor.Slidingtutorial.ITutorialPageOptionsProviderInvoker")]
    public interface ITutorialPageOptionsProvider : global::Android.Runtime.IJavaObject, global::System.IDisposable, global::Java.Interop.IJavaPeerable {

        // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/interface[@name='TutorialPageOptionsProvider']/method[@name='provide' and count(parameter)=1 and parameter[1][@type='int']]"
        [global::Android.Runtime.Register ("provide", "(I)Lcom/priletor/slidingtutorial/PageOptions;", "GetProvide_IHandler:Com.Priletor.Slidingtutorial.ITutorialPageOptionsProviderInvoker, Lib33")]
        global::Com.Priletor.Slidingtutorial.PageOptions? Provide (int p0);
    }
}
