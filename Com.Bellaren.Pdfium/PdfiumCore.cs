/*
 * Exposes the Java class com/bellaren/pdfium/PdfiumCore to .NET on Android. It opens documents
 * from a ParcelFileDescriptor or a byte array, with or without a password, and it reads page
 * counts, sizes, links, metadata and bookmarks. It also maps page coordinates to device space and
 * renders pages onto a Surface or a Bitmap. Each public method packs its arguments into a
 * stack-allocated JniArgumentValue array and calls the Java method through the shared _members
 * table, keyed by the method's JNI name and signature. Each overridable method also has a static
 * n_ callback and a lazily built delegate, so that Java can reach a managed override. The
 * PdfDocument returned by a NewDocument overload is the value that every other instance method
 * takes as doc.
 */
using System;
using System.Collections.Generic;
using Android.Runtime;
using Java.Interop;

namespace Com.Bellaren.Pdfium {

	// Metadata.xml XPath class reference: path="/api/package[@name='com.bellaren.pdfium']/class[@name='PdfiumCore']"
	[global::Android.Runtime.Register ("com/bellaren/pdfium/PdfiumCore", DoNotGenerateAcw=true)]
	public class PdfiumCore : global::Java.Lang.Object {
		/// <summary>
		/// Cached delegates for the Java-to-managed callbacks, one for each overridable Java
		/// method. Each field stays null until its matching Get...Handler method first runs, and
		/// the same delegate is reused for every later request.
		/// </summary>
		static Delegate cb_closeDocument_Lcom_bellaren_pdfium_PdfDocument_;
		static Delegate cb_getDocumentMeta_Lcom_bellaren_pdfium_PdfDocument_;
		static Delegate cb_getPageCount_Lcom_bellaren_pdfium_PdfDocument_;
		static Delegate cb_getPageHeight_Lcom_bellaren_pdfium_PdfDocument_I;
		static Delegate cb_getPageHeightPoint_Lcom_bellaren_pdfium_PdfDocument_I;
		static Delegate cb_getPageLinks_Lcom_bellaren_pdfium_PdfDocument_I;
		static Delegate cb_getPageSize_Lcom_bellaren_pdfium_PdfDocument_I;
		static Delegate cb_getPageWidth_Lcom_bellaren_pdfium_PdfDocument_I;
		static Delegate cb_getPageWidthPoint_Lcom_bellaren_pdfium_PdfDocument_I;
		static Delegate cb_getTableOfContents_Lcom_bellaren_pdfium_PdfDocument_;
		static Delegate cb_mapPageCoordsToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIIDD;
		static Delegate cb_mapRectToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIILandroid_graphics_RectF_;
		static Delegate cb_newDocument_Landroid_os_ParcelFileDescriptor_;
		static Delegate cb_newDocument_Landroid_os_ParcelFileDescriptor_Ljava_lang_String_;
		static Delegate cb_newDocument_arrayB;
		static Delegate cb_newDocument_arrayBLjava_lang_String_;
		static Delegate cb_openPage_Lcom_bellaren_pdfium_PdfDocument_I;
		static Delegate cb_openPage_Lcom_bellaren_pdfium_PdfDocument_II;
		static Delegate cb_renderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIII;
		static Delegate cb_renderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIIIZ;
		static Delegate cb_renderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIII;
		static Delegate cb_renderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIIIZ;
		/// <summary>
		/// Raw JNI handle of the Java class, read from the shared _members table instead of being
		/// looked up by name again.
		/// </summary>
		internal static IntPtr class_ref {
			get {
				return _members.JniPeerType.PeerReference.Handle;
			}
		}

		/// <summary>
		/// Hands the runtime this class's member table, so method lookups for this instance resolve
		/// against com/bellaren/pdfium/PdfiumCore.
		/// </summary>
		public override global::Java.Interop.JniPeerMembers JniPeerMembers {
			get { return _members; }
		}

		/// <summary>
		/// ThresholdClass and ThresholdType name the Java class and managed type that this binding
		/// stands for. The InvokeVirtual* helpers compare the instance's runtime type against them
		/// to choose between a virtual and a nonvirtual Java call. Because of that choice, a
		/// managed subclass that calls base reaches the Java implementation instead of re-entering
		/// its own override.
		/// </summary>
		protected override IntPtr ThresholdClass {
			get { return _members.JniPeerType.PeerReference.Handle; }
		}

		/// <summary>
		/// Managed side of the threshold pair; it must stay PdfiumCore so that subclasses are
		/// recognised as different from the declared type.
		/// </summary>
		protected override global::System.Type ThresholdType {
			get { return _members.ManagedPeerType; }
		}

		/// <summary>
		/// Shared table that caches Java method IDs by name and signature. It is built once, when
		/// the type is first used, and every call in this class, both instance and static, goes
		/// through it.
		/// </summary>
		internal static readonly JniPeerMembers _members =  new XAPeerMembers ("com/bellaren/pdfium/PdfiumCore", typeof (PdfiumCore));

		// This constructor is used by the JNI runtime when we pass the `JniHandleOwnership.TransferLocalRef`
		// argument to the base class that accepts an `IntPtr` handle value.
		protected PdfiumCore (IntPtr javaReference, JniHandleOwnership transfer) : base (javaReference, transfer)
		{}

		// Metadata.xml XPath constructor reference: path="/api/package[@name='com.bellaren.pdfium']/class[@name='PdfiumCore']/constructor[@name='PdfiumCore' and count(parameter)=1 and parameter[1][@type='android.content.Context']]"
		[Register (".ctor", "(Landroid/content/Context;)V", "")]
		public unsafe PdfiumCore (global::Android.Content.Context ctx) : base (IntPtr.Zero, JniHandleOwnership.DoNotTransfer)
		{
			// A non-zero Handle means the Java object already exists and this managed peer is only
			// being attached to it, so no second Java instance is created.
			if (Handle != IntPtr.Zero)
				return;

			// One argument slot is needed, matching the single Context parameter of the
			// (Landroid/content/Context;)V constructor.
			JniArgumentValue* __args = stackalloc JniArgumentValue [1];
			// A null ctx reaches Java as a null reference; otherwise only the raw JNI handle of
			// the context is passed.
			__args [0] = new JniArgumentValue (ctx == null ? IntPtr.Zero : ((global::Java.Lang.Object) ctx).Handle);
			// Begins creating the Java object for GetType(), which may be a managed subclass
			// rather than PdfiumCore itself.
			var __r = _members.InstanceMethods.StartCreateInstance ("(Landroid/content/Context;)V", GetType (), __args);
			// This peer takes ownership of the new local reference. The handle is set before
			// FinishCreateInstance, so the managed peer is already bound to the Java object when
			// creation completes.
			SetHandle (__r.Handle, JniHandleOwnership.TransferLocalRef);
			// Completes construction with the same signature and arguments used in the start step;
			// the two calls must use matching signatures.
			_members.InstanceMethods.FinishCreateInstance ("(Landroid/content/Context;)V", this, __args);
			// Keeps ctx reachable until the Java constructor has returned, because only its handle
			// was copied into the argument slot.
			GC.KeepAlive (ctx);
		}

		/// <summary>
		/// Lazily wraps n_CloseDocument... in a delegate that JNI can call. The Register attribute
		/// on CloseDocument names this method as its connector, so the runtime asks for it when a
		/// managed subclass overriding closeDocument is registered with Java.
		/// </summary>
		static Delegate GetCloseDocument_Lcom_bellaren_pdfium_PdfDocument_Handler ()
		{
			if (cb_closeDocument_Lcom_bellaren_pdfium_PdfDocument_ == null)
				cb_closeDocument_Lcom_bellaren_pdfium_PdfDocument_ = JNINativeWrapper.CreateDelegate ((Action<IntPtr, IntPtr, IntPtr>) n_CloseDocument_Lcom_bellaren_pdfium_PdfDocument_);
			return cb_closeDocument_Lcom_bellaren_pdfium_PdfDocument_;
		}

		/// <summary>
		/// Entry point for Java calls to closeDocument on an object whose managed peer overrides
		/// it. It resolves both this and doc from their JNI handles with DoNotTransfer, because
		/// those references belong to the calling JNI frame. It then dispatches through the virtual
		/// CloseDocument.
		/// </summary>
		private static void n_CloseDocument_Lcom_bellaren_pdfium_PdfDocument_ (IntPtr jnienv, IntPtr native__this, IntPtr native_doc)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			__this.CloseDocument (doc);
		}

		/// <summary>
		/// Passes doc's handle to the Java closeDocument, or a Java null when doc is null. Nothing
		/// is returned, and the document wrapper itself is not disposed here.
		/// </summary>
		[Register ("closeDocument", "(Lcom/bellaren/pdfium/PdfDocument;)V", "GetCloseDocument_Lcom_bellaren_pdfium_PdfDocument_Handler")]
		public virtual unsafe void CloseDocument (global::Com.Bellaren.Pdfium.PdfDocument doc)
		{
			const string __id = "closeDocument.(Lcom/bellaren/pdfium/PdfDocument;)V";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
			} finally {
				// Keeps doc alive until Java returns. Without this, a finalizer could release the
				// handle while the call is still using it.
				GC.KeepAlive (doc);
			}
		}

		/// <summary>
		/// Same lazy pattern as the other handlers: the delegate is created on first request and
		/// cached in cb_getDocumentMeta....
		/// </summary>
		static Delegate GetGetDocumentMeta_Lcom_bellaren_pdfium_PdfDocument_Handler ()
		{
			if (cb_getDocumentMeta_Lcom_bellaren_pdfium_PdfDocument_ == null)
				cb_getDocumentMeta_Lcom_bellaren_pdfium_PdfDocument_ = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, IntPtr>) n_GetDocumentMeta_Lcom_bellaren_pdfium_PdfDocument_);
			return cb_getDocumentMeta_Lcom_bellaren_pdfium_PdfDocument_;
		}

		/// <summary>
		/// After the override returns, its PdfDocument.Meta result is turned into a new local
		/// reference with ToLocalJniHandle, which Java receives as the return value.
		/// </summary>
		private static IntPtr n_GetDocumentMeta_Lcom_bellaren_pdfium_PdfDocument_ (IntPtr jnienv, IntPtr native__this, IntPtr native_doc)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument.Meta __ret = __this.GetDocumentMeta (doc);
			return JNIEnv.ToLocalJniHandle (__ret);
		}

		/// <summary>
		/// Returns the Java PdfDocument$Meta object for doc, wrapped as PdfDocument.Meta.
		/// </summary>
		[Register ("getDocumentMeta", "(Lcom/bellaren/pdfium/PdfDocument;)Lcom/bellaren/pdfium/PdfDocument$Meta;", "GetGetDocumentMeta_Lcom_bellaren_pdfium_PdfDocument_Handler")]
		public virtual unsafe global::Com.Bellaren.Pdfium.PdfDocument.Meta GetDocumentMeta (global::Com.Bellaren.Pdfium.PdfDocument doc)
		{
			const string __id = "getDocumentMeta.(Lcom/bellaren/pdfium/PdfDocument;)Lcom/bellaren/pdfium/PdfDocument$Meta;";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				// TransferLocalRef gives the wrapper ownership of the local reference that Java
				// returned, so no separate delete is needed here. The trailing ! only silences the
				// nullable warning and performs no check.
				global::Com.Bellaren.Pdfium.PdfDocument.Meta __rm = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument.Meta> (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, __args).Handle, JniHandleOwnership.TransferLocalRef)!;
				return __rm;
			} finally {
				GC.KeepAlive (doc);
			}
		}
		// Metadata.xml XPath method reference: path="/api/package[@name='com.bellaren.pdfium']/class[@name='PdfiumCore']/method[@name='getNumFd' and count(parameter)=1 and parameter[1][@type='android.os.ParcelFileDescriptor']]"
		[Register ("getNumFd", "(Landroid/os/ParcelFileDescriptor;)I", "")]
		public static unsafe int GetNumFd (global::Android.OS.ParcelFileDescriptor fdObj)
		{
			// Static call whose Register attribute has an empty connector, so it has no callback
			// path and cannot be overridden. It goes through StaticMethods rather than
			// InstanceMethods and returns the Java int unchanged; a null fdObj is sent as a Java
			// null.
			const string __id = "getNumFd.(Landroid/os/ParcelFileDescriptor;)I";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				__args [0] = new JniArgumentValue ((fdObj == null) ? IntPtr.Zero : ((global::Java.Lang.Object) fdObj).Handle);
				var __rm = _members.StaticMethods.InvokeInt32Method (__id, __args);
				return __rm;
			} finally {
				GC.KeepAlive (fdObj);
			}
		}

		/// <summary>
		/// Caches the delegate for n_GetPageCount...; the Func type arguments must match that
		/// method's parameters (env, this, doc) and its int return.
		/// </summary>
		static Delegate GetGetPageCount_Lcom_bellaren_pdfium_PdfDocument_Handler ()
		{
			if (cb_getPageCount_Lcom_bellaren_pdfium_PdfDocument_ == null)
				cb_getPageCount_Lcom_bellaren_pdfium_PdfDocument_ = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, int>) n_GetPageCount_Lcom_bellaren_pdfium_PdfDocument_);
			return cb_getPageCount_Lcom_bellaren_pdfium_PdfDocument_;
		}

		/// <summary>
		/// The int from the override goes straight back to Java, because primitive results need no
		/// handle conversion.
		/// </summary>
		private static int n_GetPageCount_Lcom_bellaren_pdfium_PdfDocument_ (IntPtr jnienv, IntPtr native__this, IntPtr native_doc)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			int __ret = __this.GetPageCount (doc);
			return __ret;
		}

		/// <summary>
		/// Returns the Java int from getPageCount for doc; a null doc is passed through as a Java
		/// null.
		/// </summary>
		[Register ("getPageCount", "(Lcom/bellaren/pdfium/PdfDocument;)I", "GetGetPageCount_Lcom_bellaren_pdfium_PdfDocument_Handler")]
		public virtual unsafe int GetPageCount (global::Com.Bellaren.Pdfium.PdfDocument doc)
		{
			const string __id = "getPageCount.(Lcom/bellaren/pdfium/PdfDocument;)I";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				var __rm = _members.InstanceMethods.InvokeVirtualInt32Method (__id, this, __args);
				return __rm;
			} finally {
				GC.KeepAlive (doc);
			}
		}

		/// <summary>
		/// Delegate type Func&lt;IntPtr, IntPtr, IntPtr, int, int&gt; matches the callback: env,
		/// this, doc, index, and an int result.
		/// </summary>
		static Delegate GetGetPageHeight_Lcom_bellaren_pdfium_PdfDocument_IHandler ()
		{
			if (cb_getPageHeight_Lcom_bellaren_pdfium_PdfDocument_I == null)
				cb_getPageHeight_Lcom_bellaren_pdfium_PdfDocument_I = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, int, int>) n_GetPageHeight_Lcom_bellaren_pdfium_PdfDocument_I);
			return cb_getPageHeight_Lcom_bellaren_pdfium_PdfDocument_I;
		}

		/// <summary>
		/// Java-side dispatch for getPageHeight. The index arrives as a plain int and is forwarded
		/// untouched to the managed override.
		/// </summary>
		private static int n_GetPageHeight_Lcom_bellaren_pdfium_PdfDocument_I (IntPtr jnienv, IntPtr native__this, IntPtr native_doc, int index)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			int __ret = __this.GetPageHeight (doc, index);
			return __ret;
		}

		/// <summary>
		/// Calls the Java getPageHeight for page index of doc and returns its int result as is.
		/// </summary>
		[Register ("getPageHeight", "(Lcom/bellaren/pdfium/PdfDocument;I)I", "GetGetPageHeight_Lcom_bellaren_pdfium_PdfDocument_IHandler")]
		public virtual unsafe int GetPageHeight (global::Com.Bellaren.Pdfium.PdfDocument doc, int index)
		{
			const string __id = "getPageHeight.(Lcom/bellaren/pdfium/PdfDocument;I)I";
			try {
				// Two slots are filled in the order of the signature
				// (Lcom/bellaren/pdfium/PdfDocument;I)I: the document handle at 0 and index at 1.
				// Swapping them would hand Java values of the wrong JNI types.
				JniArgumentValue* __args = stackalloc JniArgumentValue [2];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				__args [1] = new JniArgumentValue (index);
				var __rm = _members.InstanceMethods.InvokeVirtualInt32Method (__id, this, __args);
				return __rm;
			} finally {
				// Only doc needs to be kept alive; index is a value type and was copied into its
				// slot.
				GC.KeepAlive (doc);
			}
		}

		/// <summary>
		/// Delegate cache for getPageHeightPoint, filled on the first request and reused
		/// afterwards.
		/// </summary>
		static Delegate GetGetPageHeightPoint_Lcom_bellaren_pdfium_PdfDocument_IHandler ()
		{
			if (cb_getPageHeightPoint_Lcom_bellaren_pdfium_PdfDocument_I == null)
				cb_getPageHeightPoint_Lcom_bellaren_pdfium_PdfDocument_I = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, int, int>) n_GetPageHeightPoint_Lcom_bellaren_pdfium_PdfDocument_I);
			return cb_getPageHeightPoint_Lcom_bellaren_pdfium_PdfDocument_I;
		}

		/// <summary>
		/// Resolves the peers and returns the override's int result directly to Java.
		/// </summary>
		private static int n_GetPageHeightPoint_Lcom_bellaren_pdfium_PdfDocument_I (IntPtr jnienv, IntPtr native__this, IntPtr native_doc, int index)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			int __ret = __this.GetPageHeightPoint (doc, index);
			return __ret;
		}

		/// <summary>
		/// Same shape as GetPageHeight but bound to getPageHeightPoint. Both Java methods return
		/// int, so the result is always a whole number.
		/// </summary>
		[Register ("getPageHeightPoint", "(Lcom/bellaren/pdfium/PdfDocument;I)I", "GetGetPageHeightPoint_Lcom_bellaren_pdfium_PdfDocument_IHandler")]
		public virtual unsafe int GetPageHeightPoint (global::Com.Bellaren.Pdfium.PdfDocument doc, int index)
		{
			const string __id = "getPageHeightPoint.(Lcom/bellaren/pdfium/PdfDocument;I)I";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [2];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				__args [1] = new JniArgumentValue (index);
				var __rm = _members.InstanceMethods.InvokeVirtualInt32Method (__id, this, __args);
				return __rm;
			} finally {
				GC.KeepAlive (doc);
			}
		}

		/// <summary>
		/// Delegate for getPageLinks; the last type argument is IntPtr because the callback returns
		/// a JNI reference to a java.util.List.
		/// </summary>
		static Delegate GetGetPageLinks_Lcom_bellaren_pdfium_PdfDocument_IHandler ()
		{
			if (cb_getPageLinks_Lcom_bellaren_pdfium_PdfDocument_I == null)
				cb_getPageLinks_Lcom_bellaren_pdfium_PdfDocument_I = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, int, IntPtr>) n_GetPageLinks_Lcom_bellaren_pdfium_PdfDocument_I);
			return cb_getPageLinks_Lcom_bellaren_pdfium_PdfDocument_I;
		}

		/// <summary>
		/// Java-side entry for getPageLinks. The override's managed list has to be converted back
		/// into a Java list before it is returned.
		/// </summary>
		private static IntPtr n_GetPageLinks_Lcom_bellaren_pdfium_PdfDocument_I (IntPtr jnienv, IntPtr native__this, IntPtr native_doc, int pageIndex)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			global::System.Collections.Generic.IList<global::Com.Bellaren.Pdfium.PdfDocument.Link> __ret = __this.GetPageLinks (doc, pageIndex);
			// JavaList.ToLocalJniHandle turns the managed IList into a local reference to a
			// java.util.List that Java receives as the result.
			return JavaList<PdfDocument.Link>.ToLocalJniHandle (__ret);
		}

		/// <summary>
		/// Returns the links that the Java getPageLinks reports for page pageIndex of doc, as an
		/// IList of PdfDocument.Link.
		/// </summary>
		[Register ("getPageLinks", "(Lcom/bellaren/pdfium/PdfDocument;I)Ljava/util/List;", "GetGetPageLinks_Lcom_bellaren_pdfium_PdfDocument_IHandler")]
		public virtual unsafe global::System.Collections.Generic.IList<global::Com.Bellaren.Pdfium.PdfDocument.Link> GetPageLinks (global::Com.Bellaren.Pdfium.PdfDocument doc, int pageIndex)
		{
			const string __id = "getPageLinks.(Lcom/bellaren/pdfium/PdfDocument;I)Ljava/util/List;";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [2];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				__args [1] = new JniArgumentValue (pageIndex);
				// JavaList.FromJniHandle wraps the returned java.util.List reference and takes
				// ownership of the local reference because of TransferLocalRef.
				global::System.Collections.Generic.IList<global::Com.Bellaren.Pdfium.PdfDocument.Link> __rm = global::Android.Runtime.JavaList<global::Com.Bellaren.Pdfium.PdfDocument.Link>.FromJniHandle (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, __args).Handle, JniHandleOwnership.TransferLocalRef);
				return __rm;
			} finally {
				GC.KeepAlive (doc);
			}
		}

		/// <summary>
		/// Delegate cache for getPageSize, whose callback returns a JNI reference to a Size object.
		/// </summary>
		static Delegate GetGetPageSize_Lcom_bellaren_pdfium_PdfDocument_IHandler ()
		{
			if (cb_getPageSize_Lcom_bellaren_pdfium_PdfDocument_I == null)
				cb_getPageSize_Lcom_bellaren_pdfium_PdfDocument_I = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, int, IntPtr>) n_GetPageSize_Lcom_bellaren_pdfium_PdfDocument_I);
			return cb_getPageSize_Lcom_bellaren_pdfium_PdfDocument_I;
		}

		/// <summary>
		/// Converts the override's Util.Size result into a local reference so Java receives a Java
		/// object.
		/// </summary>
		private static IntPtr n_GetPageSize_Lcom_bellaren_pdfium_PdfDocument_I (IntPtr jnienv, IntPtr native__this, IntPtr native_doc, int index)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.Util.Size __ret = __this.GetPageSize (doc, index);
			return JNIEnv.ToLocalJniHandle (__ret);
		}

		/// <summary>
		/// Returns the Java com/bellaren/pdfium/util/Size for page index of doc, wrapped as
		/// Com.Bellaren.Pdfium.Util.Size.
		/// </summary>
		[Register ("getPageSize", "(Lcom/bellaren/pdfium/PdfDocument;I)Lcom/bellaren/pdfium/util/Size;", "GetGetPageSize_Lcom_bellaren_pdfium_PdfDocument_IHandler")]
		public virtual unsafe global::Com.Bellaren.Pdfium.Util.Size GetPageSize (global::Com.Bellaren.Pdfium.PdfDocument doc, int index)
		{
			const string __id = "getPageSize.(Lcom/bellaren/pdfium/PdfDocument;I)Lcom/bellaren/pdfium/util/Size;";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [2];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				__args [1] = new JniArgumentValue (index);
				// The Size wrapper owns the returned local reference; the ! asserts non-null
				// without checking it.
				global::Com.Bellaren.Pdfium.Util.Size __rm = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.Util.Size> (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, __args).Handle, JniHandleOwnership.TransferLocalRef)!;
				return __rm;
			} finally {
				GC.KeepAlive (doc);
			}
		}

		/// <summary>
		/// Delegate cache for getPageWidth, built the same way as the height handler.
		/// </summary>
		static Delegate GetGetPageWidth_Lcom_bellaren_pdfium_PdfDocument_IHandler ()
		{
			if (cb_getPageWidth_Lcom_bellaren_pdfium_PdfDocument_I == null)
				cb_getPageWidth_Lcom_bellaren_pdfium_PdfDocument_I = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, int, int>) n_GetPageWidth_Lcom_bellaren_pdfium_PdfDocument_I);
			return cb_getPageWidth_Lcom_bellaren_pdfium_PdfDocument_I;
		}

		/// <summary>
		/// Java-side entry for getPageWidth; returns the override's int without conversion.
		/// </summary>
		private static int n_GetPageWidth_Lcom_bellaren_pdfium_PdfDocument_I (IntPtr jnienv, IntPtr native__this, IntPtr native_doc, int index)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			int __ret = __this.GetPageWidth (doc, index);
			return __ret;
		}

		/// <summary>
		/// Calls the Java getPageWidth with doc at slot 0 and index at slot 1, and returns its int.
		/// </summary>
		[Register ("getPageWidth", "(Lcom/bellaren/pdfium/PdfDocument;I)I", "GetGetPageWidth_Lcom_bellaren_pdfium_PdfDocument_IHandler")]
		public virtual unsafe int GetPageWidth (global::Com.Bellaren.Pdfium.PdfDocument doc, int index)
		{
			const string __id = "getPageWidth.(Lcom/bellaren/pdfium/PdfDocument;I)I";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [2];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				__args [1] = new JniArgumentValue (index);
				var __rm = _members.InstanceMethods.InvokeVirtualInt32Method (__id, this, __args);
				return __rm;
			} finally {
				GC.KeepAlive (doc);
			}
		}

		/// <summary>
		/// Delegate cache for getPageWidthPoint.
		/// </summary>
		static Delegate GetGetPageWidthPoint_Lcom_bellaren_pdfium_PdfDocument_IHandler ()
		{
			if (cb_getPageWidthPoint_Lcom_bellaren_pdfium_PdfDocument_I == null)
				cb_getPageWidthPoint_Lcom_bellaren_pdfium_PdfDocument_I = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, int, int>) n_GetPageWidthPoint_Lcom_bellaren_pdfium_PdfDocument_I);
			return cb_getPageWidthPoint_Lcom_bellaren_pdfium_PdfDocument_I;
		}

		/// <summary>
		/// Forwards Java's call to the managed GetPageWidthPoint override and returns its int.
		/// </summary>
		private static int n_GetPageWidthPoint_Lcom_bellaren_pdfium_PdfDocument_I (IntPtr jnienv, IntPtr native__this, IntPtr native_doc, int index)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			int __ret = __this.GetPageWidthPoint (doc, index);
			return __ret;
		}

		/// <summary>
		/// Same shape as GetPageWidth but bound to getPageWidthPoint; the result is an int.
		/// </summary>
		[Register ("getPageWidthPoint", "(Lcom/bellaren/pdfium/PdfDocument;I)I", "GetGetPageWidthPoint_Lcom_bellaren_pdfium_PdfDocument_IHandler")]
		public virtual unsafe int GetPageWidthPoint (global::Com.Bellaren.Pdfium.PdfDocument doc, int index)
		{
			const string __id = "getPageWidthPoint.(Lcom/bellaren/pdfium/PdfDocument;I)I";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [2];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				__args [1] = new JniArgumentValue (index);
				var __rm = _members.InstanceMethods.InvokeVirtualInt32Method (__id, this, __args);
				return __rm;
			} finally {
				GC.KeepAlive (doc);
			}
		}

		/// <summary>
		/// Delegate cache for getTableOfContents; the callback takes only the document and returns
		/// a list reference.
		/// </summary>
		static Delegate GetGetTableOfContents_Lcom_bellaren_pdfium_PdfDocument_Handler ()
		{
			if (cb_getTableOfContents_Lcom_bellaren_pdfium_PdfDocument_ == null)
				cb_getTableOfContents_Lcom_bellaren_pdfium_PdfDocument_ = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, IntPtr>) n_GetTableOfContents_Lcom_bellaren_pdfium_PdfDocument_);
			return cb_getTableOfContents_Lcom_bellaren_pdfium_PdfDocument_;
		}

		/// <summary>
		/// Converts the override's IList of PdfDocument.Bookmark into a java.util.List reference
		/// for Java.
		/// </summary>
		private static IntPtr n_GetTableOfContents_Lcom_bellaren_pdfium_PdfDocument_ (IntPtr jnienv, IntPtr native__this, IntPtr native_doc)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			global::System.Collections.Generic.IList<global::Com.Bellaren.Pdfium.PdfDocument.Bookmark> __ret = __this.GetTableOfContents (doc);
			return JavaList<PdfDocument.Bookmark>.ToLocalJniHandle (__ret);
		}

		/// <summary>
		/// Returns the entries that the Java getTableOfContents reports for doc, as an IList of
		/// PdfDocument.Bookmark.
		/// </summary>
		[Register ("getTableOfContents", "(Lcom/bellaren/pdfium/PdfDocument;)Ljava/util/List;", "GetGetTableOfContents_Lcom_bellaren_pdfium_PdfDocument_Handler")]
		public virtual unsafe global::System.Collections.Generic.IList<global::Com.Bellaren.Pdfium.PdfDocument.Bookmark> GetTableOfContents (global::Com.Bellaren.Pdfium.PdfDocument doc)
		{
			const string __id = "getTableOfContents.(Lcom/bellaren/pdfium/PdfDocument;)Ljava/util/List;";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				// The list wrapper takes ownership of the returned local reference, as in
				// GetPageLinks.
				global::System.Collections.Generic.IList<global::Com.Bellaren.Pdfium.PdfDocument.Bookmark> __rm = global::Android.Runtime.JavaList<global::Com.Bellaren.Pdfium.PdfDocument.Bookmark>.FromJniHandle (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, __args).Handle, JniHandleOwnership.TransferLocalRef);
				return __rm;
			} finally {
				GC.KeepAlive (doc);
			}
		}

		/// <summary>
		/// The Func type lists eleven inputs: env, this, doc, six ints and two doubles, followed by
		/// an IntPtr result for the returned Point.
		/// </summary>
		static Delegate GetMapPageCoordsToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIIDDHandler ()
		{
			if (cb_mapPageCoordsToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIIDD == null)
				cb_mapPageCoordsToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIIDD = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, int, int, int, int, int, int, double, double, IntPtr>) n_MapPageCoordsToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIIDD);
			return cb_mapPageCoordsToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIIDD;
		}

		/// <summary>
		/// Java-side entry for mapPageCoordsToDevice. All nine values arrive unboxed apart from
		/// doc, and they are passed to the override in the same order.
		/// </summary>
		private static IntPtr n_MapPageCoordsToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIIDD (IntPtr jnienv, IntPtr native__this, IntPtr native_doc, int pageIndex, int startX, int startY, int sizeX, int sizeY, int rotate, double pageX, double pageY)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			global::Android.Graphics.Point __ret = __this.MapPageCoordsToDevice (doc, pageIndex, startX, startY, sizeX, sizeY, rotate, pageX, pageY);
			// Converts the override's Android.Graphics.Point into a local reference for Java.
			return JNIEnv.ToLocalJniHandle (__ret);
		}

		/// <summary>
		/// Asks the Java mapPageCoordsToDevice to map the page point (pageX, pageY) on pageIndex
		/// into a device area. That area is described by startX, startY, sizeX, sizeY and rotate,
		/// and the result comes back as an Android Point.
		/// </summary>
		[Register ("mapPageCoordsToDevice", "(Lcom/bellaren/pdfium/PdfDocument;IIIIIIDD)Landroid/graphics/Point;", "GetMapPageCoordsToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIIDDHandler")]
		public virtual unsafe global::Android.Graphics.Point MapPageCoordsToDevice (global::Com.Bellaren.Pdfium.PdfDocument doc, int pageIndex, int startX, int startY, int sizeX, int sizeY, int rotate, double pageX, double pageY)
		{
			const string __id = "mapPageCoordsToDevice.(Lcom/bellaren/pdfium/PdfDocument;IIIIIIDD)Landroid/graphics/Point;";
			try {
				// Nine slots are allocated: one object, six ints and two doubles, matching
				// (Lcom/bellaren/pdfium/PdfDocument;IIIIIIDD). The order of the slots must follow
				// that signature exactly.
				JniArgumentValue* __args = stackalloc JniArgumentValue [9];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				__args [1] = new JniArgumentValue (pageIndex);
				__args [2] = new JniArgumentValue (startX);
				__args [3] = new JniArgumentValue (startY);
				__args [4] = new JniArgumentValue (sizeX);
				__args [5] = new JniArgumentValue (sizeY);
				__args [6] = new JniArgumentValue (rotate);
				// pageX and pageY fill slots 7 and 8 as doubles, the two D entries at the end of
				// the signature.
				__args [7] = new JniArgumentValue (pageX);
				__args [8] = new JniArgumentValue (pageY);
				global::Android.Graphics.Point __rm = global::Java.Lang.Object.GetObject<global::Android.Graphics.Point> (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, __args).Handle, JniHandleOwnership.TransferLocalRef)!;
				return __rm;
			} finally {
				GC.KeepAlive (doc);
			}
		}

		/// <summary>
		/// Delegate cache for mapRectToDevice; both the RectF argument and the RectF result travel
		/// as IntPtr handles.
		/// </summary>
		static Delegate GetMapRectToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIILandroid_graphics_RectF_Handler ()
		{
			if (cb_mapRectToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIILandroid_graphics_RectF_ == null)
				cb_mapRectToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIILandroid_graphics_RectF_ = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, int, int, int, int, int, int, IntPtr, IntPtr>) n_MapRectToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIILandroid_graphics_RectF_);
			return cb_mapRectToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIILandroid_graphics_RectF_;
		}

		/// <summary>
		/// Java-side entry for mapRectToDevice; it resolves three peers (this, doc and coords)
		/// before calling the override.
		/// </summary>
		private static IntPtr n_MapRectToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIILandroid_graphics_RectF_ (IntPtr jnienv, IntPtr native__this, IntPtr native_doc, int pageIndex, int startX, int startY, int sizeX, int sizeY, int rotate, IntPtr native_coords)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			// The incoming RectF is wrapped without taking ownership, because its reference
			// belongs to the Java caller.
			global::Android.Graphics.RectF coords = global::Java.Lang.Object.GetObject<global::Android.Graphics.RectF> (native_coords, JniHandleOwnership.DoNotTransfer)!;
			global::Android.Graphics.RectF __ret = __this.MapRectToDevice (doc, pageIndex, startX, startY, sizeX, sizeY, rotate, coords);
			// Returns the override's RectF as a new local reference to Java.
			return JNIEnv.ToLocalJniHandle (__ret);
		}

		/// <summary>
		/// Sends the coords rectangle, the page index and the device area to the Java
		/// mapRectToDevice, and wraps the returned RectF.
		/// </summary>
		[Register ("mapRectToDevice", "(Lcom/bellaren/pdfium/PdfDocument;IIIIIILandroid/graphics/RectF;)Landroid/graphics/RectF;", "GetMapRectToDevice_Lcom_bellaren_pdfium_PdfDocument_IIIIIILandroid_graphics_RectF_Handler")]
		public virtual unsafe global::Android.Graphics.RectF MapRectToDevice (global::Com.Bellaren.Pdfium.PdfDocument doc, int pageIndex, int startX, int startY, int sizeX, int sizeY, int rotate, global::Android.Graphics.RectF coords)
		{
			const string __id = "mapRectToDevice.(Lcom/bellaren/pdfium/PdfDocument;IIIIIILandroid/graphics/RectF;)Landroid/graphics/RectF;";
			try {
				// Eight slots, matching
				// (Lcom/bellaren/pdfium/PdfDocument;IIIIIILandroid/graphics/RectF;): the document
				// first, six ints, then the rectangle last.
				JniArgumentValue* __args = stackalloc JniArgumentValue [8];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				__args [1] = new JniArgumentValue (pageIndex);
				__args [2] = new JniArgumentValue (startX);
				__args [3] = new JniArgumentValue (startY);
				__args [4] = new JniArgumentValue (sizeX);
				__args [5] = new JniArgumentValue (sizeY);
				__args [6] = new JniArgumentValue (rotate);
				// A null coords is passed as a Java null; otherwise its handle is used.
				__args [7] = new JniArgumentValue ((coords == null) ? IntPtr.Zero : ((global::Java.Lang.Object) coords).Handle);
				global::Android.Graphics.RectF __rm = global::Java.Lang.Object.GetObject<global::Android.Graphics.RectF> (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, __args).Handle, JniHandleOwnership.TransferLocalRef)!;
				return __rm;
			} finally {
				// Both doc and coords were passed only by handle, so both are kept alive until the
				// Java call has finished.
				GC.KeepAlive (doc);
				GC.KeepAlive (coords);
			}
		}

		/// <summary>
		/// Delegate cache for the newDocument(ParcelFileDescriptor) overload. Each NewDocument
		/// overload has its own cache field because the JNI signatures differ.
		/// </summary>
		static Delegate GetNewDocument_Landroid_os_ParcelFileDescriptor_Handler ()
		{
			if (cb_newDocument_Landroid_os_ParcelFileDescriptor_ == null)
				cb_newDocument_Landroid_os_ParcelFileDescriptor_ = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, IntPtr>) n_NewDocument_Landroid_os_ParcelFileDescriptor_);
			return cb_newDocument_Landroid_os_ParcelFileDescriptor_;
		}

		/// <summary>
		/// Java-side entry for newDocument(ParcelFileDescriptor); resolves fd and returns the
		/// override's PdfDocument as a local reference.
		/// </summary>
		private static IntPtr n_NewDocument_Landroid_os_ParcelFileDescriptor_ (IntPtr jnienv, IntPtr native__this, IntPtr native_fd)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Android.OS.ParcelFileDescriptor fd = global::Java.Lang.Object.GetObject<global::Android.OS.ParcelFileDescriptor> (native_fd, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument __ret = __this.NewDocument (fd);
			return JNIEnv.ToLocalJniHandle (__ret);
		}

		/// <summary>
		/// Opens a document from a ParcelFileDescriptor through the Java newDocument and returns it
		/// wrapped as PdfDocument, ready to pass as doc to the other methods.
		/// </summary>
		[Register ("newDocument", "(Landroid/os/ParcelFileDescriptor;)Lcom/bellaren/pdfium/PdfDocument;", "GetNewDocument_Landroid_os_ParcelFileDescriptor_Handler")]
		public virtual unsafe global::Com.Bellaren.Pdfium.PdfDocument NewDocument (global::Android.OS.ParcelFileDescriptor fd)
		{
			const string __id = "newDocument.(Landroid/os/ParcelFileDescriptor;)Lcom/bellaren/pdfium/PdfDocument;";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				__args [0] = new JniArgumentValue ((fd == null) ? IntPtr.Zero : ((global::Java.Lang.Object) fd).Handle);
				// The returned PdfDocument wrapper owns the local reference Java gave back.
				global::Com.Bellaren.Pdfium.PdfDocument __rm = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, __args).Handle, JniHandleOwnership.TransferLocalRef)!;
				return __rm;
			} finally {
				// Keeps fd alive until Java returns, because only its handle was passed.
				GC.KeepAlive (fd);
			}
		}

		/// <summary>
		/// Delegate cache for the newDocument overload that takes a descriptor and a password.
		/// </summary>
		static Delegate GetNewDocument_Landroid_os_ParcelFileDescriptor_Ljava_lang_String_Handler ()
		{
			if (cb_newDocument_Landroid_os_ParcelFileDescriptor_Ljava_lang_String_ == null)
				cb_newDocument_Landroid_os_ParcelFileDescriptor_Ljava_lang_String_ = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, IntPtr, IntPtr>) n_NewDocument_Landroid_os_ParcelFileDescriptor_Ljava_lang_String_);
			return cb_newDocument_Landroid_os_ParcelFileDescriptor_Ljava_lang_String_;
		}

		/// <summary>
		/// Java-side entry for newDocument(ParcelFileDescriptor, String). It converts the Java
		/// string into a managed string before calling the override.
		/// </summary>
		private static IntPtr n_NewDocument_Landroid_os_ParcelFileDescriptor_Ljava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_fd, IntPtr native_password)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Android.OS.ParcelFileDescriptor fd = global::Java.Lang.Object.GetObject<global::Android.OS.ParcelFileDescriptor> (native_fd, JniHandleOwnership.DoNotTransfer)!;
			// Reads the Java password string into a managed string without taking ownership of the
			// caller's reference.
			string? password = JNIEnv.GetString (native_password, JniHandleOwnership.DoNotTransfer);
			global::Com.Bellaren.Pdfium.PdfDocument __ret = __this.NewDocument (fd, password);
			return JNIEnv.ToLocalJniHandle (__ret);
		}

		/// <summary>
		/// Same as the descriptor-only overload, with a password string also passed to Java.
		/// </summary>
		[Register ("newDocument", "(Landroid/os/ParcelFileDescriptor;Ljava/lang/String;)Lcom/bellaren/pdfium/PdfDocument;", "GetNewDocument_Landroid_os_ParcelFileDescriptor_Ljava_lang_String_Handler")]
		public virtual unsafe global::Com.Bellaren.Pdfium.PdfDocument NewDocument (global::Android.OS.ParcelFileDescriptor fd, string? password)
		{
			const string __id = "newDocument.(Landroid/os/ParcelFileDescriptor;Ljava/lang/String;)Lcom/bellaren/pdfium/PdfDocument;";
			// Creates a Java string local reference from password before the try block. The
			// finally block deletes it whether the call returns or throws.
			var native_password = JNIEnv.NewString (password);
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [2];
				__args [0] = new JniArgumentValue ((fd == null) ? IntPtr.Zero : ((global::Java.Lang.Object) fd).Handle);
				__args [1] = new JniArgumentValue (native_password);
				global::Com.Bellaren.Pdfium.PdfDocument __rm = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, __args).Handle, JniHandleOwnership.TransferLocalRef)!;
				return __rm;
			} finally {
				// The password reference was created here, so it is deleted here. The fd wrapper
				// is only kept alive, not released.
				global::Android.Runtime.JNIEnv.DeleteLocalRef (native_password);
				GC.KeepAlive (fd);
			}
		}

		/// <summary>
		/// Delegate cache for newDocument(byte[]); the array crosses JNI as an IntPtr.
		/// </summary>
		static Delegate GetNewDocument_arrayBHandler ()
		{
			if (cb_newDocument_arrayB == null)
				cb_newDocument_arrayB = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, IntPtr>) n_NewDocument_arrayB);
			return cb_newDocument_arrayB;
		}

		/// <summary>
		/// Java-side entry for newDocument(byte[]). The Java array is copied into a managed array,
		/// the override runs, and the bytes are copied back.
		/// </summary>
		private static IntPtr n_NewDocument_arrayB (IntPtr jnienv, IntPtr native__this, IntPtr native_data)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			// Copies the Java byte[] into a new managed byte[] without taking ownership of the
			// Java reference.
			byte[] data = (byte[]) JNIEnv.GetArray (native_data, JniHandleOwnership.DoNotTransfer, typeof (byte));
			global::Com.Bellaren.Pdfium.PdfDocument __ret = __this.NewDocument (data);
			IntPtr __retVal = JNIEnv.ToLocalJniHandle (__ret);
			// Writes the managed array back into the Java array after the override has run, so
			// changes made by the override reach the Java caller. This happens after the result
			// reference is created and before it is returned.
			if (data != null)
				JNIEnv.CopyArray (data, native_data);
			return __retVal;
		}

		/// <summary>
		/// Opens a document from bytes held in memory. The call works on a Java copy of data, and
		/// that copy is written back into data afterwards.
		/// </summary>
		[Register ("newDocument", "([B)Lcom/bellaren/pdfium/PdfDocument;", "GetNewDocument_arrayBHandler")]
		public virtual unsafe global::Com.Bellaren.Pdfium.PdfDocument NewDocument (byte[] data)
		{
			const string __id = "newDocument.([B)Lcom/bellaren/pdfium/PdfDocument;";
			// Copies data into a new Java byte[] local reference; Java receives that copy, not the
			// managed array itself.
			IntPtr native_data = JNIEnv.NewArray (data);
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [1];
				__args [0] = new JniArgumentValue (native_data);
				global::Com.Bellaren.Pdfium.PdfDocument __rm = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, __args).Handle, JniHandleOwnership.TransferLocalRef)!;
				return __rm;
			} finally {
				// The copy-back and delete happen only when data is non-null. For example, a
				// 10-byte data array is copied out before the call and the same 10 positions are
				// overwritten from the Java array afterwards.
				if (data != null) {
					// Copies the Java array's contents back into data, so anything Java wrote into
					// the array is visible to the caller.
					JNIEnv.CopyArray (native_data, data);
					// Releases the local reference created by NewArray; after this line
					// native_data must not be used.
					JNIEnv.DeleteLocalRef (native_data);
				}
				GC.KeepAlive (data);
			}
		}

		/// <summary>
		/// Delegate cache for newDocument(byte[], String).
		/// </summary>
		static Delegate GetNewDocument_arrayBLjava_lang_String_Handler ()
		{
			if (cb_newDocument_arrayBLjava_lang_String_ == null)
				cb_newDocument_arrayBLjava_lang_String_ = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, IntPtr, IntPtr>) n_NewDocument_arrayBLjava_lang_String_);
			return cb_newDocument_arrayBLjava_lang_String_;
		}

		/// <summary>
		/// Java-side entry for the byte array and password overload. It combines the array copy-in
		/// and copy-back steps with the string conversion.
		/// </summary>
		private static IntPtr n_NewDocument_arrayBLjava_lang_String_ (IntPtr jnienv, IntPtr native__this, IntPtr native_data, IntPtr native_password)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			byte[] data = (byte[]) JNIEnv.GetArray (native_data, JniHandleOwnership.DoNotTransfer, typeof (byte));
			string? password = JNIEnv.GetString (native_password, JniHandleOwnership.DoNotTransfer);
			global::Com.Bellaren.Pdfium.PdfDocument __ret = __this.NewDocument (data, password);
			IntPtr __retVal = JNIEnv.ToLocalJniHandle (__ret);
			// As in the single-argument overload, the override's changes to data are copied back
			// into the Java array.
			if (data != null)
				JNIEnv.CopyArray (data, native_data);
			return __retVal;
		}

		/// <summary>
		/// Opens a document from in-memory bytes with a password. The array is handled as in
		/// NewDocument(byte[]) and the string as in the descriptor overload.
		/// </summary>
		[Register ("newDocument", "([BLjava/lang/String;)Lcom/bellaren/pdfium/PdfDocument;", "GetNewDocument_arrayBLjava_lang_String_Handler")]
		public virtual unsafe global::Com.Bellaren.Pdfium.PdfDocument NewDocument (byte[] data, string? password)
		{
			const string __id = "newDocument.([BLjava/lang/String;)Lcom/bellaren/pdfium/PdfDocument;";
			// Both JNI references are created before the try block: first the array copy, then the
			// password string.
			IntPtr native_data = JNIEnv.NewArray (data);
			var native_password = JNIEnv.NewString (password);
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [2];
				__args [0] = new JniArgumentValue (native_data);
				__args [1] = new JniArgumentValue (native_password);
				global::Com.Bellaren.Pdfium.PdfDocument __rm = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, __args).Handle, JniHandleOwnership.TransferLocalRef)!;
				return __rm;
			} finally {
				// The array copy-back and delete run only when data is non-null; the password
				// delete below always runs.
				if (data != null) {
					JNIEnv.CopyArray (native_data, data);
					JNIEnv.DeleteLocalRef (native_data);
				}
				// Deletes the password's Java string reference that was created before the call.
				global::Android.Runtime.JNIEnv.DeleteLocalRef (native_password);
				GC.KeepAlive (data);
			}
		}

		/// <summary>
		/// Delegate cache for openPage(PdfDocument, int), whose callback returns a Java long.
		/// </summary>
		static Delegate GetOpenPage_Lcom_bellaren_pdfium_PdfDocument_IHandler ()
		{
			if (cb_openPage_Lcom_bellaren_pdfium_PdfDocument_I == null)
				cb_openPage_Lcom_bellaren_pdfium_PdfDocument_I = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, int, long>) n_OpenPage_Lcom_bellaren_pdfium_PdfDocument_I);
			return cb_openPage_Lcom_bellaren_pdfium_PdfDocument_I;
		}

		/// <summary>
		/// Java-side entry for openPage with one index; returns the override's long to Java
		/// unchanged.
		/// </summary>
		private static long n_OpenPage_Lcom_bellaren_pdfium_PdfDocument_I (IntPtr jnienv, IntPtr native__this, IntPtr native_doc, int pageIndex)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			long __ret = __this.OpenPage (doc, pageIndex);
			return __ret;
		}

		/// <summary>
		/// Calls the Java openPage for one page and returns its long. The signature ends in J, so
		/// the 64-bit invoke is used.
		/// </summary>
		[Register ("openPage", "(Lcom/bellaren/pdfium/PdfDocument;I)J", "GetOpenPage_Lcom_bellaren_pdfium_PdfDocument_IHandler")]
		public virtual unsafe long OpenPage (global::Com.Bellaren.Pdfium.PdfDocument doc, int pageIndex)
		{
			const string __id = "openPage.(Lcom/bellaren/pdfium/PdfDocument;I)J";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [2];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				__args [1] = new JniArgumentValue (pageIndex);
				// InvokeVirtualInt64Method matches the J return type; a 32-bit invoke would not
				// match the signature.
				var __rm = _members.InstanceMethods.InvokeVirtualInt64Method (__id, this, __args);
				return __rm;
			} finally {
				GC.KeepAlive (doc);
			}
		}

		/// <summary>
		/// Delegate cache for openPage(PdfDocument, int, int), which returns a long array
		/// reference.
		/// </summary>
		static Delegate GetOpenPage_Lcom_bellaren_pdfium_PdfDocument_IIHandler ()
		{
			if (cb_openPage_Lcom_bellaren_pdfium_PdfDocument_II == null)
				cb_openPage_Lcom_bellaren_pdfium_PdfDocument_II = JNINativeWrapper.CreateDelegate ((Func<IntPtr, IntPtr, IntPtr, int, int, IntPtr>) n_OpenPage_Lcom_bellaren_pdfium_PdfDocument_II);
			return cb_openPage_Lcom_bellaren_pdfium_PdfDocument_II;
		}

		/// <summary>
		/// Java-side entry for the ranged openPage. The override's long[] must be turned into a
		/// Java array before it is returned.
		/// </summary>
		private static IntPtr n_OpenPage_Lcom_bellaren_pdfium_PdfDocument_II (IntPtr jnienv, IntPtr native__this, IntPtr native_doc, int fromIndex, int toIndex)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			long[] __ret = __this.OpenPage (doc, fromIndex, toIndex);
			// Copies the managed long[] into a new Java long[] local reference for the return
			// value.
			return JNIEnv.NewArray (__ret);
		}

		/// <summary>
		/// Calls the Java openPage for the range fromIndex to toIndex and returns the Java long[]
		/// as a managed array.
		/// </summary>
		[Register ("openPage", "(Lcom/bellaren/pdfium/PdfDocument;II)[J", "GetOpenPage_Lcom_bellaren_pdfium_PdfDocument_IIHandler")]
		public virtual unsafe long[] OpenPage (global::Com.Bellaren.Pdfium.PdfDocument doc, int fromIndex, int toIndex)
		{
			const string __id = "openPage.(Lcom/bellaren/pdfium/PdfDocument;II)[J";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [3];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				__args [1] = new JniArgumentValue (fromIndex);
				__args [2] = new JniArgumentValue (toIndex);
				// The returned Java long[] is copied into a managed long[], and TransferLocalRef
				// releases the Java reference afterwards. The array's length is whatever Java
				// returned.
				long[] __rm = (long[]) JNIEnv.GetArray (_members.InstanceMethods.InvokeVirtualObjectMethod (__id, this, __args).Handle, JniHandleOwnership.TransferLocalRef, typeof (long));
				return __rm;
			} finally {
				GC.KeepAlive (doc);
			}
		}

		/// <summary>
		/// Delegate cache for renderPage onto a Surface without the boolean flag; the callback
		/// returns nothing, so an Action type is used.
		/// </summary>
		static Delegate GetRenderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIIIHandler ()
		{
			if (cb_renderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIII == null)
				cb_renderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIII = JNINativeWrapper.CreateDelegate ((Action<IntPtr, IntPtr, IntPtr, IntPtr, int, int, int, int, int>) n_RenderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIII);
			return cb_renderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIII;
		}

		/// <summary>
		/// Java-side entry for renderPage(PdfDocument, Surface, int, int, int, int, int). It
		/// resolves doc and surface and forwards the five ints in order.
		/// </summary>
		private static void n_RenderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIII (IntPtr jnienv, IntPtr native__this, IntPtr native_doc, IntPtr native_surface, int pageIndex, int startX, int startY, int drawSizeX, int drawSizeY)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			global::Android.Views.Surface surface = global::Java.Lang.Object.GetObject<global::Android.Views.Surface> (native_surface, JniHandleOwnership.DoNotTransfer)!;
			__this.RenderPage (doc, surface, pageIndex, startX, startY, drawSizeX, drawSizeY);
		}

		/// <summary>
		/// Asks the Java renderPage to draw page pageIndex of doc onto surface, using startX,
		/// startY, drawSizeX and drawSizeY.
		/// </summary>
		[Register ("renderPage", "(Lcom/bellaren/pdfium/PdfDocument;Landroid/view/Surface;IIIII)V", "GetRenderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIIIHandler")]
		public virtual unsafe void RenderPage (global::Com.Bellaren.Pdfium.PdfDocument doc, global::Android.Views.Surface surface, int pageIndex, int startX, int startY, int drawSizeX, int drawSizeY)
		{
			const string __id = "renderPage.(Lcom/bellaren/pdfium/PdfDocument;Landroid/view/Surface;IIIII)V";
			try {
				// Seven slots: two object handles followed by five ints, matching
				// (Lcom/bellaren/pdfium/PdfDocument;Landroid/view/Surface;IIIII)V.
				JniArgumentValue* __args = stackalloc JniArgumentValue [7];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				__args [1] = new JniArgumentValue ((surface == null) ? IntPtr.Zero : ((global::Java.Lang.Object) surface).Handle);
				__args [2] = new JniArgumentValue (pageIndex);
				__args [3] = new JniArgumentValue (startX);
				__args [4] = new JniArgumentValue (startY);
				__args [5] = new JniArgumentValue (drawSizeX);
				__args [6] = new JniArgumentValue (drawSizeY);
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
			} finally {
				GC.KeepAlive (doc);
				// surface is kept alive too, because Java draws into it through its handle during
				// the call.
				GC.KeepAlive (surface);
			}
		}

		/// <summary>
		/// Delegate cache for the renderPage overload that adds the renderAnnot boolean; its Action
		/// type ends in bool.
		/// </summary>
		static Delegate GetRenderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIIIZHandler ()
		{
			if (cb_renderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIIIZ == null)
				cb_renderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIIIZ = JNINativeWrapper.CreateDelegate ((Action<IntPtr, IntPtr, IntPtr, IntPtr, int, int, int, int, int, bool>) n_RenderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIIIZ);
			return cb_renderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIIIZ;
		}

		/// <summary>
		/// Java-side entry for the Surface overload with renderAnnot; the flag arrives as a bool
		/// and is forwarded unchanged.
		/// </summary>
		private static void n_RenderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIIIZ (IntPtr jnienv, IntPtr native__this, IntPtr native_doc, IntPtr native_surface, int pageIndex, int startX, int startY, int drawSizeX, int drawSizeY, bool renderAnnot)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			global::Android.Views.Surface surface = global::Java.Lang.Object.GetObject<global::Android.Views.Surface> (native_surface, JniHandleOwnership.DoNotTransfer)!;
			__this.RenderPage (doc, surface, pageIndex, startX, startY, drawSizeX, drawSizeY, renderAnnot);
		}

		/// <summary>
		/// Same as the seven-argument RenderPage, plus renderAnnot, which is passed to Java as the
		/// Z parameter.
		/// </summary>
		[Register ("renderPage", "(Lcom/bellaren/pdfium/PdfDocument;Landroid/view/Surface;IIIIIZ)V", "GetRenderPage_Lcom_bellaren_pdfium_PdfDocument_Landroid_view_Surface_IIIIIZHandler")]
		public virtual unsafe void RenderPage (global::Com.Bellaren.Pdfium.PdfDocument doc, global::Android.Views.Surface surface, int pageIndex, int startX, int startY, int drawSizeX, int drawSizeY, bool renderAnnot)
		{
			const string __id = "renderPage.(Lcom/bellaren/pdfium/PdfDocument;Landroid/view/Surface;IIIIIZ)V";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [8];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				__args [1] = new JniArgumentValue ((surface == null) ? IntPtr.Zero : ((global::Java.Lang.Object) surface).Handle);
				__args [2] = new JniArgumentValue (pageIndex);
				__args [3] = new JniArgumentValue (startX);
				__args [4] = new JniArgumentValue (startY);
				__args [5] = new JniArgumentValue (drawSizeX);
				__args [6] = new JniArgumentValue (drawSizeY);
				// renderAnnot fills slot 7, the Z at the end of the signature; the slot count is
				// 8.
				__args [7] = new JniArgumentValue (renderAnnot);
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
			} finally {
				GC.KeepAlive (doc);
				GC.KeepAlive (surface);
			}
		}

		/// <summary>
		/// Delegate cache for renderPageBitmap without the boolean flag.
		/// </summary>
		static Delegate GetRenderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIIIHandler ()
		{
			if (cb_renderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIII == null)
				cb_renderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIII = JNINativeWrapper.CreateDelegate ((Action<IntPtr, IntPtr, IntPtr, IntPtr, int, int, int, int, int>) n_RenderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIII);
			return cb_renderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIII;
		}

		/// <summary>
		/// Java-side entry for renderPageBitmap. It resolves the doc and bitmap peers and forwards
		/// the five ints.
		/// </summary>
		private static void n_RenderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIII (IntPtr jnienv, IntPtr native__this, IntPtr native_doc, IntPtr native_bitmap, int pageIndex, int startX, int startY, int drawSizeX, int drawSizeY)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			global::Android.Graphics.Bitmap bitmap = global::Java.Lang.Object.GetObject<global::Android.Graphics.Bitmap> (native_bitmap, JniHandleOwnership.DoNotTransfer)!;
			__this.RenderPageBitmap (doc, bitmap, pageIndex, startX, startY, drawSizeX, drawSizeY);
		}

		/// <summary>
		/// Asks the Java renderPageBitmap to draw page pageIndex of doc into bitmap over the area
		/// given by startX, startY, drawSizeX and drawSizeY.
		/// </summary>
		[Register ("renderPageBitmap", "(Lcom/bellaren/pdfium/PdfDocument;Landroid/graphics/Bitmap;IIIII)V", "GetRenderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIIIHandler")]
		public virtual unsafe void RenderPageBitmap (global::Com.Bellaren.Pdfium.PdfDocument doc, global::Android.Graphics.Bitmap bitmap, int pageIndex, int startX, int startY, int drawSizeX, int drawSizeY)
		{
			const string __id = "renderPageBitmap.(Lcom/bellaren/pdfium/PdfDocument;Landroid/graphics/Bitmap;IIIII)V";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [7];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				// A null bitmap is sent as a Java null, the same way doc is handled in slot 0.
				__args [1] = new JniArgumentValue ((bitmap == null) ? IntPtr.Zero : ((global::Java.Lang.Object) bitmap).Handle);
				__args [2] = new JniArgumentValue (pageIndex);
				__args [3] = new JniArgumentValue (startX);
				__args [4] = new JniArgumentValue (startY);
				__args [5] = new JniArgumentValue (drawSizeX);
				__args [6] = new JniArgumentValue (drawSizeY);
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
			} finally {
				GC.KeepAlive (doc);
				// bitmap is kept alive until Java returns, because the drawing goes through its
				// handle.
				GC.KeepAlive (bitmap);
			}
		}

		/// <summary>
		/// Delegate cache for renderPageBitmap with renderAnnot.
		/// </summary>
		static Delegate GetRenderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIIIZHandler ()
		{
			if (cb_renderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIIIZ == null)
				cb_renderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIIIZ = JNINativeWrapper.CreateDelegate ((Action<IntPtr, IntPtr, IntPtr, IntPtr, int, int, int, int, int, bool>) n_RenderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIIIZ);
			return cb_renderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIIIZ;
		}

		/// <summary>
		/// Java-side entry for the Bitmap overload with renderAnnot; the same peers are resolved as
		/// in the five-int version.
		/// </summary>
		private static void n_RenderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIIIZ (IntPtr jnienv, IntPtr native__this, IntPtr native_doc, IntPtr native_bitmap, int pageIndex, int startX, int startY, int drawSizeX, int drawSizeY, bool renderAnnot)
		{
			global::Com.Bellaren.Pdfium.PdfiumCore __this = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfiumCore> (jnienv, native__this, JniHandleOwnership.DoNotTransfer)!;
			global::Com.Bellaren.Pdfium.PdfDocument doc = global::Java.Lang.Object.GetObject<global::Com.Bellaren.Pdfium.PdfDocument> (native_doc, JniHandleOwnership.DoNotTransfer)!;
			global::Android.Graphics.Bitmap bitmap = global::Java.Lang.Object.GetObject<global::Android.Graphics.Bitmap> (native_bitmap, JniHandleOwnership.DoNotTransfer)!;
			__this.RenderPageBitmap (doc, bitmap, pageIndex, startX, startY, drawSizeX, drawSizeY, renderAnnot);
		}

		/// <summary>
		/// Bitmap counterpart of the eight-argument RenderPage, calling renderPageBitmap with the
		/// renderAnnot flag.
		/// </summary>
		[Register ("renderPageBitmap", "(Lcom/bellaren/pdfium/PdfDocument;Landroid/graphics/Bitmap;IIIIIZ)V", "GetRenderPageBitmap_Lcom_bellaren_pdfium_PdfDocument_Landroid_graphics_Bitmap_IIIIIZHandler")]
		public virtual unsafe void RenderPageBitmap (global::Com.Bellaren.Pdfium.PdfDocument doc, global::Android.Graphics.Bitmap bitmap, int pageIndex, int startX, int startY, int drawSizeX, int drawSizeY, bool renderAnnot)
		{
			const string __id = "renderPageBitmap.(Lcom/bellaren/pdfium/PdfDocument;Landroid/graphics/Bitmap;IIIIIZ)V";
			try {
				JniArgumentValue* __args = stackalloc JniArgumentValue [8];
				__args [0] = new JniArgumentValue ((doc == null) ? IntPtr.Zero : ((global::Java.Lang.Object) doc).Handle);
				__args [1] = new JniArgumentValue ((bitmap == null) ? IntPtr.Zero : ((global::Java.Lang.Object) bitmap).Handle);
				__args [2] = new JniArgumentValue (pageIndex);
				__args [3] = new JniArgumentValue (startX);
				__args [4] = new JniArgumentValue (startY);
				__args [5] = new JniArgumentValue (drawSizeX);
				__args [6] = new JniArgumentValue (drawSizeY);
				// Slot 7 carries renderAnnot, matching the trailing Z in the signature.
				__args [7] = new JniArgumentValue (renderAnnot);
				_members.InstanceMethods.InvokeVirtualVoidMethod (__id, this, __args);
			} finally {
				GC.KeepAlive (doc);
				// Like doc, bitmap was passed only by handle, so it must stay reachable until the
				// call returns.
				GC.KeepAlive (bitmap);
			}
		}

	}
}
