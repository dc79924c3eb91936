namespace Com.Priletor.Slidingtutorial {
    // Metadata.xml XPath interface reference: path="/api/package[@name='com.priletor.slidingtutorial']/interface[@name='Renderer']"
    [global::Android.Runtime.Register ("com/priletor/slidingtutorial/Renderer", "", "Com.Priletor.Slidingtutorial.IRendererInvoker")]
    public interface IRenderer : global::Android.Runtime.IJavaObject, global::System.IDisposable, global::Java.Interop.IJavaPeerable {

        // Metadata.xml XPath method reference: path="/api/package[@name='com.priletor.slidingtutorial']/interface[@name='Renderer']/method[@name='draw' and count(parameter)=4 and parameter[1][@type='android.graphics.Canvas'] and parameter[2][@type='android.graphics.RectF'] and parameter[3][@type='android.graphics.Paint'] and parameter[4][@type='boolean']]"
        [global::Android.Runtime.Register ("draw", "(Landroid/graphics/Canvas;Landroid/graphics/RectF;Landroid/graphics/Paint;Z)V", "GetDraw_Landroid_graphics_Canvas_Landroid_graphics_RectF_Landroid_graphics_Paint_ZHandler:Com.Priletor.Slidingtutorial.IRendererInvoker, Lib33")]
        void Draw (global::Android.Graphics.Canvas? p0, global::Android.Graphics.RectF? p1, global::Android.Graphics.Paint? p2, bool p3);
    }
}
