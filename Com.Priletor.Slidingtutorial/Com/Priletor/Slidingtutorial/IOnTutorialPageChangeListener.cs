namespace Com.Priletor.Slidingtutorial {
    // Metadata.xml XPath interface reference: path="/api/package[@name='com.priletor.slidingtutorial']/interface[@name='OnTutorialPageChangeListener']"
    [global::Android.Runtime.Register ("com/priletor/slidingtutorial/OnTutorialPageChangeListener", "", "Com.Priletor.Slidingtutorial.IOnTutorialPageChangeListenerInvoker")]
    public interface IOnTutorialPageChangeListener : global::Android.Runtime.IJavaObject, global::System.IDisposable, global::Java.Interop.IJavaPeerable {

        // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/interface[@name='OnTutorialPageChangeListener']/method[@name='onPageChanged' and count(parameter)=1 and parameter[1][@type='int']]"
        [global::Android.Runtime.Register ("onPageChanged", "(I)V", "GetOnPageChanged_IHandler:Com.Priletor.Slidingtutorial.IOnTutorialPageChangeListenerInvoker, Lib33")]
        void OnPageChanged (int p0);
    }
}
