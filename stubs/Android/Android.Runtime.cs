// Stand-in for Android.Runtime (Mono.Android's JNI layer): JNIEnv's calls go to the Java objects that JavaVM holds.
using System;
using System.Collections.Generic;
using Java.Interop;

namespace Android.Runtime
{
    public enum JniHandleOwnership
    {
        DoNotTransfer = 0,
        TransferLocalRef = 1,
    }

    public interface IJavaObject : IDisposable
    {
        IntPtr Handle { get; }
    }

    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Interface | AttributeTargets.Method | AttributeTargets.Property
        | AttributeTargets.Field | AttributeTargets.Constructor, AllowMultiple = false)]
    public sealed class RegisterAttribute : Attribute
    {
        public RegisterAttribute(string name) { Name = name; }
        public RegisterAttribute(string name, string signature, string connector) { Name = name; Signature = signature; }
        public string Name { get; }
        public string Signature { get; }
        public bool DoNotGenerateAcw { get; set; }
    }

    public class XAPeerMembers : JniPeerMembers
    {
        public XAPeerMembers(string jniPeerTypeName, Type managedPeerType) : base(jniPeerTypeName, managedPeerType) { }
    }

    // One JNI jvalue for the JNIEnv calls: the raw bits of a primitive or a reference handle.
    public struct JValue
    {
        internal readonly long value;
        public JValue(bool value) { this.value = value ? 1 : 0; }
        public JValue(int value) { this.value = value; }
        public JValue(float value) { this.value = BitConverter.SingleToInt32Bits(value); }
        public JValue(IntPtr value) { this.value = (long)value; }
        public JValue(IJavaObject value) { this.value = value == null ? 0 : (long)value.Handle; }
    }

    public static class JNINativeWrapper
    {
        public static Delegate CreateDelegate(Delegate dlg) => dlg;
    }

    public static unsafe class JNIEnv
    {
        public static string GetString(IntPtr value, JniHandleOwnership transfer)
        {
            var text = JavaVM.Deref(value)?.ToString();
            if (transfer == JniHandleOwnership.TransferLocalRef)
                JavaVM.Release(value);
            return text;
        }
        public static IntPtr NewString(string text) => JavaVM.Ref(text);
        public static void DeleteLocalRef(IntPtr jobject) => JavaVM.Release(jobject);
        public static void DeleteGlobalRef(IntPtr jobject) { }
        public static IntPtr NewGlobalRef(IntPtr jobject) => jobject;
        public static IntPtr ToLocalJniHandle(IJavaObject value) => JavaVM.Ref(value);
        // A Java array is a copy of the managed one.
        public static IntPtr NewArray<T>(T[] array) => JavaVM.Ref(array?.Clone());
        public static void CopyArray<T>(IntPtr src, T[] dest) => Array.Copy((Array)JavaVM.Deref(src), dest, dest.Length);
        public static void CopyArray<T>(T[] src, IntPtr dest) => Array.Copy(src, (Array)JavaVM.Deref(dest), src.Length);
        public static Array GetArray(IntPtr array_ptr, JniHandleOwnership transfer, Type element_type)
        {
            var array = JavaVM.ToArray(JavaVM.Deref(array_ptr), element_type);
            if (transfer == JniHandleOwnership.TransferLocalRef)
                JavaVM.Release(array_ptr);
            return array;
        }
        public static IntPtr GetObjectClass(IntPtr jobject) => JavaVM.Ref(JavaVM.Deref(jobject)?.GetType());
        // A method id names the method: "name.signature".
        public static IntPtr GetMethodID(IntPtr kls, string name, string signature) => JavaVM.Ref(name + "." + signature);
        public static IntPtr CallObjectMethod(IntPtr jobject, IntPtr jmethod, JValue* parms) => JavaVM.Ref(Call(jobject, jmethod, parms));
        public static void CallVoidMethod(IntPtr jobject, IntPtr jmethod) => Call(jobject, jmethod, null);
        public static void CallVoidMethod(IntPtr jobject, IntPtr jmethod, JValue* parms) => Call(jobject, jmethod, parms);
        static object Call(IntPtr jobject, IntPtr jmethod, JValue* parms) => JavaVM.Invoke(JavaVM.Deref(jobject), null, (string)JavaVM.Deref(jmethod), (long*)parms);
        // Nothing is checked; invokers built on a handle are taken as they are.
        public static bool IsInstanceOf(IntPtr obj, IntPtr clazz) => true;
        public static string GetClassNameFromInstance(IntPtr jobject) => JavaVM.Deref(jobject)?.GetType().FullName;
        // A Java callable wrapper (a listener implementor): the managed peer is its own Java object.
        public static IntPtr StartCreateInstance(string jniClassName, string signature) => JavaVM.NewHandle();
        public static void FinishCreateInstance(IntPtr instance, string signature) { }
    }

    // A Java list peer; here a plain managed list.
    public class JavaList<T> : List<T>
    {
        public static IList<T> FromJniHandle(IntPtr handle, JniHandleOwnership transfer) => (T[])JavaVM.ToArray(JavaVM.Deref(handle), typeof(T));
        public static IntPtr ToLocalJniHandle(IList<T> items) => IntPtr.Zero;
    }

    // A Java list peer (java.util.ArrayList) of Java objects, as a Java method's list result comes.
    public class JavaList : Java.Lang.Object, System.Collections.IEnumerable
    {
        readonly List<Java.Lang.Object> items = new List<Java.Lang.Object>();
        public int Add(Java.Lang.Object item) { items.Add(item); return items.Count - 1; }
        public System.Collections.IEnumerator GetEnumerator() => items.GetEnumerator();
    }

    // A Java map peer; here a plain managed dictionary.
    public class JavaDictionary<K, V> : Dictionary<K, V>
    {
        public static IDictionary<K, V> FromJniHandle(IntPtr handle, JniHandleOwnership transfer) => null;
    }
}

namespace Android.Runtime
{
    public class RaiseThrowableEventArgs : EventArgs
    {
        public RaiseThrowableEventArgs(Exception exception) { Exception = exception; }
        public Exception Exception { get; }
        public bool Handled { get; set; }
    }

    public static class AndroidEnvironment
    {
        public static event EventHandler<RaiseThrowableEventArgs> UnhandledExceptionRaiser;
        public static void RaiseThrowable(Exception e) => UnhandledExceptionRaiser?.Invoke(null, new RaiseThrowableEventArgs(e));
    }

    [AttributeUsage(AttributeTargets.Parameter | AttributeTargets.ReturnValue)]
    public sealed class GeneratedEnumAttribute : Attribute { }

    [AttributeUsage(AttributeTargets.All)]
    public sealed class PreserveAttribute : Attribute
    {
        public bool AllMembers { get; set; }
        public bool Conditional { get; set; }
    }

    public static class Extensions
    {
        public static TResult JavaCast<TResult>(this IJavaObject instance) where TResult : class, IJavaObject => instance as TResult;
    }

    public static class ResourceIdManager
    {
        public static void UpdateIdValues() { }
    }
}
