// Stand-in for Java.Interop, the JNI peer plumbing of the Android runtime: no JVM here, so JNI calls go to C# stand-ins of the Java classes (JavaVM).
using System;
using System.Collections.Generic;
using Android.Runtime;

namespace Java.Interop
{
    public interface IJavaPeerable { }

    public struct JniObjectReference
    {
        public JniObjectReference(IntPtr handle) { Handle = handle; }
        public IntPtr Handle { get; }
    }

    // One JNI jvalue: the raw bits of a primitive or a reference handle.
    public struct JniArgumentValue
    {
        internal readonly long value;
        public JniArgumentValue(bool value) { this.value = value ? 1 : 0; }
        public JniArgumentValue(int value) { this.value = value; }
        public JniArgumentValue(float value) { this.value = BitConverter.SingleToInt32Bits(value); }
        public JniArgumentValue(double value) { this.value = BitConverter.DoubleToInt64Bits(value); }
        public JniArgumentValue(IntPtr value) { this.value = (long)value; }
    }

    public class JniType
    {
        public JniObjectReference PeerReference { get; }
    }

    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Interface | AttributeTargets.Method)]
    public sealed class JavaTypeParametersAttribute : Attribute
    {
        public JavaTypeParametersAttribute(string[] typeParameters) { }
    }

    public class JniPeerMembers
    {
        public JniPeerMembers(string jniPeerTypeName, Type managedPeerType)
        {
            ManagedPeerType = managedPeerType;
            lock (JavaVM.Bindings)
                JavaVM.Bindings.Add((jniPeerTypeName, managedPeerType));
            InstanceMethods = new JniInstanceMethods(jniPeerTypeName);
            StaticMethods = new JniStaticMethods(jniPeerTypeName);
            StaticFields = new JniStaticFields(jniPeerTypeName);
        }

        public Type ManagedPeerType { get; }
        public JniType JniPeerType { get; } = new JniType();
        public JniInstanceMethods InstanceMethods { get; }
        public JniStaticMethods StaticMethods { get; }
        public JniStaticFields StaticFields { get; }

        // Each call goes to the member of that Java name and signature on the Java object behind the peer (JavaVM).
        public sealed unsafe class JniInstanceMethods
        {
            readonly string type;
            internal JniInstanceMethods(string type) { this.type = type; }
            object Call(string encodedMember, IJavaPeerable self, JniArgumentValue* parameters)
                => JavaVM.Invoke(JavaVM.Deref(((IJavaObject)self).Handle), null, encodedMember, (long*)parameters);
            public JniObjectReference StartCreateInstance(string constructorSignature, Type declaringType, JniArgumentValue* parameters)
                => new JniObjectReference(JavaVM.New(type, constructorSignature, (long*)parameters));
            public void FinishCreateInstance(string constructorSignature, IJavaPeerable self, JniArgumentValue* parameters) { }
            public char InvokeAbstractCharMethod(string encodedMember, IJavaPeerable self, JniArgumentValue* parameters) => (char)Call(encodedMember, self, parameters);
            public int InvokeAbstractInt32Method(string encodedMember, IJavaPeerable self, JniArgumentValue* parameters) => (int)Call(encodedMember, self, parameters);
            public JniObjectReference InvokeAbstractObjectMethod(string encodedMember, IJavaPeerable self, JniArgumentValue* parameters) => new JniObjectReference(JavaVM.Ref(Call(encodedMember, self, parameters)));
            public void InvokeAbstractVoidMethod(string encodedMember, IJavaPeerable self, JniArgumentValue* parameters) => Call(encodedMember, self, parameters);
            public bool InvokeVirtualBooleanMethod(string encodedMember, IJavaPeerable self, JniArgumentValue* parameters) => (bool)Call(encodedMember, self, parameters);
            public int InvokeVirtualInt32Method(string encodedMember, IJavaPeerable self, JniArgumentValue* parameters) => (int)Call(encodedMember, self, parameters);
            public long InvokeVirtualInt64Method(string encodedMember, IJavaPeerable self, JniArgumentValue* parameters) => (long)Call(encodedMember, self, parameters);
            public JniObjectReference InvokeVirtualObjectMethod(string encodedMember, IJavaPeerable self, JniArgumentValue* parameters) => new JniObjectReference(JavaVM.Ref(Call(encodedMember, self, parameters)));
            public float InvokeVirtualSingleMethod(string encodedMember, IJavaPeerable self, JniArgumentValue* parameters) => (float)Call(encodedMember, self, parameters);
            public void InvokeVirtualVoidMethod(string encodedMember, IJavaPeerable self, JniArgumentValue* parameters) => Call(encodedMember, self, parameters);
        }

        public sealed unsafe class JniStaticMethods
        {
            readonly string type;
            internal JniStaticMethods(string type) { this.type = type; }
            public int InvokeInt32Method(string encodedMember, JniArgumentValue* parameters) => (int)JavaVM.Invoke(null, type, encodedMember, (long*)parameters);
            public JniObjectReference InvokeObjectMethod(string encodedMember, JniArgumentValue* parameters) => new JniObjectReference(JavaVM.Ref(JavaVM.Invoke(null, type, encodedMember, (long*)parameters)));
            public void InvokeVoidMethod(string encodedMember, JniArgumentValue* parameters) => JavaVM.Invoke(null, type, encodedMember, (long*)parameters);
        }

        // Static fields are those of the Java class; one it lacks keeps a value written from managed code for later reads.
        public sealed class JniStaticFields
        {
            readonly string type;
            readonly Dictionary<string, int> ints = new Dictionary<string, int>();
            internal JniStaticFields(string type) { this.type = type; }
            public JniObjectReference GetObjectValue(string encodedMember) => new JniObjectReference(JavaVM.Ref(JavaVM.GetField(type, encodedMember)));
            public int GetInt32Value(string encodedMember) => ints.TryGetValue(encodedMember, out var v) ? v : JavaVM.GetField(type, encodedMember) is int i ? i : 0;
            public void SetValue(string encodedMember, int value) { ints[encodedMember] = value; }
        }
    }

    // Adds and removes event handlers on one shared listener implementor, as the bindings' events do.
    public static class EventHelper
    {
        public static void AddEventHandler<TInterface, TImplementor>(ref WeakReference implementor, Func<TImplementor> creator,
            Action<TInterface> setListener, Action<TImplementor> add)
            where TImplementor : Java.Lang.Object, TInterface
        {
            var impl = implementor?.Target as TImplementor;
            if (impl == null)
            {
                impl = creator();
                implementor = new WeakReference(impl, true);
                setListener(impl);
            }
            add(impl);
        }

        public static void RemoveEventHandler<TInterface, TImplementor>(ref WeakReference implementor, Func<TImplementor, bool> empty,
            Action<TInterface> unsetListener, Action<TImplementor> remove)
            where TImplementor : Java.Lang.Object, TInterface
        {
            if (!(implementor?.Target is TImplementor impl))
                return;
            remove(impl);
            if (!empty(impl))
                return;
            unsetListener(impl);
            impl.Dispose();
            implementor = null;
        }
    }
}
