// Stand-in for Java.Lang (java.lang peers of Mono.Android): a peer holds a handle, which names its Java object (JavaVM).
using System;
using System.Collections.Generic;
using Android.Runtime;
using Java.Interop;

namespace Java.Lang
{
    public class Object : IJavaObject, IJavaPeerable, IDisposable
    {
        static readonly Dictionary<IntPtr, WeakReference<Object>> peers = new Dictionary<IntPtr, WeakReference<Object>>();

        // A managed object made here is its own Java object, as its Java callable wrapper would be.
        public Object() { SetHandle(JavaVM.NewHandle(), JniHandleOwnership.TransferLocalRef); }

        public Object(IntPtr handle, JniHandleOwnership transfer)
        {
            SetHandle(handle, transfer);
        }

        public IntPtr Handle { get; private set; }

        public virtual JniPeerMembers JniPeerMembers => null;

        public Class Class => new Class(GetType());

        // Managed values become Java boxes, as Mono.Android converts them.
        public static implicit operator Object(string value) => value == null ? null : new String(value);
        public static implicit operator Object(int value) => new Boxed(value);
        public static implicit operator Object(long value) => new Boxed(value);
        public static implicit operator Object(bool value) => new Boxed(value);
        public static implicit operator Object(double value) => new Boxed(value);
        public static implicit operator Object(Object[] value) => value == null ? null : new Boxed(value);
        public static explicit operator string(Object value) => value?.ToString();
        public static explicit operator int(Object value) => (int)((Boxed)value).Value;
        // The managed value a Java box holds.
        internal static object Unbox(Object value) => value is Boxed b ? b.Value : value is String s ? s.ToString() : value;

        // A box of a number or a flag converts as Mono.Android's Integer, Long, Double and Boolean do (they are IConvertible).
        sealed class Boxed : Object, IConvertible
        {
            public Boxed(object value) { Value = value; }
            public object Value { get; }
            public override string ToString() => Value?.ToString();
            IConvertible Convertible => (IConvertible)Value;
            public TypeCode GetTypeCode() => Convertible.GetTypeCode();
            public bool ToBoolean(IFormatProvider provider) => Convertible.ToBoolean(provider);
            public byte ToByte(IFormatProvider provider) => Convertible.ToByte(provider);
            public char ToChar(IFormatProvider provider) => Convertible.ToChar(provider);
            public DateTime ToDateTime(IFormatProvider provider) => Convertible.ToDateTime(provider);
            public decimal ToDecimal(IFormatProvider provider) => Convertible.ToDecimal(provider);
            public double ToDouble(IFormatProvider provider) => Convertible.ToDouble(provider);
            public short ToInt16(IFormatProvider provider) => Convertible.ToInt16(provider);
            public int ToInt32(IFormatProvider provider) => Convertible.ToInt32(provider);
            public long ToInt64(IFormatProvider provider) => Convertible.ToInt64(provider);
            public sbyte ToSByte(IFormatProvider provider) => Convertible.ToSByte(provider);
            public float ToSingle(IFormatProvider provider) => Convertible.ToSingle(provider);
            public string ToString(IFormatProvider provider) => Convertible.ToString(provider);
            public object ToType(Type conversionType, IFormatProvider provider) => Convertible.ToType(conversionType, provider);
            public ushort ToUInt16(IFormatProvider provider) => Convertible.ToUInt16(provider);
            public uint ToUInt32(IFormatProvider provider) => Convertible.ToUInt32(provider);
            public ulong ToUInt64(IFormatProvider provider) => Convertible.ToUInt64(provider);
        }

        protected virtual IntPtr ThresholdClass => IntPtr.Zero;

        protected virtual Type ThresholdType => GetType();

        protected void SetHandle(IntPtr value, JniHandleOwnership transfer)
        {
            Handle = value;
            if (value != IntPtr.Zero)
                lock (peers)
                    peers[value] = new WeakReference<Object>(this);
        }

        internal void Attach(IntPtr handle) => SetHandle(handle, JniHandleOwnership.TransferLocalRef);

        internal static Object PeerOf(IntPtr handle)
        {
            lock (peers)
                return peers.TryGetValue(handle, out var peer) && peer.TryGetTarget(out var target) ? target : null;
        }

        // The live peer of a handle, or the Java object itself if it is one of that type, or else a new peer of that type
        // (its invoker for an interface or abstract class) on the handle.
        public static T GetObject<T>(IntPtr handle, JniHandleOwnership transfer) where T : class, IJavaObject
            => (T)GetObject(handle, typeof(T));

        internal static IJavaObject GetObject(IntPtr handle, Type type)
        {
            if (PeerOf(handle) is Object peer && type.IsInstanceOfType(peer))
                return peer;
            var java = JavaVM.Deref(handle);
            if (java == null || type.IsInstanceOfType(java))
                return (IJavaObject)java;
            if (type.IsInterface || type.IsAbstract)
                type = type.Assembly.GetType(type.FullName + "Invoker", true);
            return (IJavaObject)Activator.CreateInstance(type, System.Reflection.BindingFlags.Public | System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance,
                null, new object[] { handle, JniHandleOwnership.DoNotTransfer }, null);
        }

        public static T GetObject<T>(IntPtr jnienv, IntPtr handle, JniHandleOwnership transfer) where T : class, IJavaObject
            => GetObject<T>(handle, transfer);

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }

        protected virtual void Dispose(bool disposing)
        {
            if (Handle == IntPtr.Zero)
                return;
            lock (peers)
                peers.Remove(Handle);
            Handle = IntPtr.Zero;
        }
    }

    public abstract class Enum : Object
    {
        protected Enum(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public unsafe string Name() => (string)JavaVM.Invoke(JavaVM.Deref(Handle), null, "name.()Ljava/lang/String;", null);
        public unsafe int Ordinal() => (int)JavaVM.Invoke(JavaVM.Deref(Handle), null, "ordinal.()I", null);
    }

    public interface IComparable : IJavaObject { }

    public interface IRunnable : IJavaObject
    {
        void Run();
    }

    public sealed class Character : Object { }

    public interface ICharSequence : IJavaObject
    {
        char CharAt(int index);
        int Length();
        ICharSequence SubSequenceFormatted(int start, int end);
    }

    public sealed class String : Object, ICharSequence
    {
        readonly string value;
        public String(string value) { this.value = value ?? string.Empty; }
        public char CharAt(int index) => value[index];
        public int Length() => value.Length;
        public ICharSequence SubSequenceFormatted(int start, int end) => new String(value.Substring(start, end - start));
        public override string ToString() => value;
    }

    // A Java throwable; here a managed exception.
    public class Throwable : System.Exception, IJavaObject
    {
        public Throwable() { }
        public Throwable(string message) : base(message) { }
        public IntPtr Handle => IntPtr.Zero;
        public void Dispose() { }
    }

    public class Exception : Throwable
    {
        public Exception() { }
        public Exception(string message) : base(message) { }
    }

    public class RuntimeException : Exception
    {
        public RuntimeException() { }
        public RuntimeException(string message) : base(message) { }
    }

    public class IllegalArgumentException : RuntimeException
    {
        public IllegalArgumentException() { }
        public IllegalArgumentException(string message) : base(message) { }
    }

    public class NoSuchFieldException : Exception { }

    // Errors of the Java side: a class or member that its stand-in lacks.
    public class Error : Throwable
    {
        public Error(string message) : base(message) { }
    }

    public class NoClassDefFoundError : Error { public NoClassDefFoundError(string message) : base(message) { } }
    public class NoSuchMethodError : Error { public NoSuchMethodError(string message) : base(message) { } }
    public class NoSuchFieldError : Error { public NoSuchFieldError(string message) : base(message) { } }
    public class NoSuchMethodException : Exception { }

    public sealed class Boolean : Object
    {
        public static Class Type { get; } = new Class(typeof(bool));
    }

    public class Thread : Object
    {
        public static IUncaughtExceptionHandler DefaultUncaughtExceptionHandler { get; set; }

        public interface IUncaughtExceptionHandler : IJavaObject
        {
            void UncaughtException(Thread t, Throwable e);
        }
    }

    public static class JavaSystem
    {
        public static long CurrentTimeMillis() => DateTimeOffset.UtcNow.ToUnixTimeMilliseconds();
        public static void Exit(int status) => System.Environment.Exit(status);
    }

    // A class is its stand-in type: declared fields by their name, methods by their Java name (setX is the type's SetX).
    public sealed class Class : Object
    {
        const System.Reflection.BindingFlags Declared = System.Reflection.BindingFlags.Public | System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.DeclaredOnly;
        readonly Type type;
        public Class(Type type) { this.type = type; Name = type.FullName; }
        public string Name { get; }
        public Java.Lang.Reflect.Field GetDeclaredField(string name) => type.GetField(name, Declared) is System.Reflection.FieldInfo f ? new Java.Lang.Reflect.Field(f) : throw new NoSuchFieldException();
        public Java.Lang.Reflect.Method GetDeclaredMethod(string name, params Class[] parameterTypes)
        {
            foreach (var m in type.GetMethods(Declared))
                if (string.Equals(m.Name, name, StringComparison.OrdinalIgnoreCase)
                    && System.Linq.Enumerable.SequenceEqual(System.Linq.Enumerable.Select(m.GetParameters(), p => p.ParameterType), System.Linq.Enumerable.Select(parameterTypes, c => c.type)))
                    return new Java.Lang.Reflect.Method(m);
            throw new NoSuchMethodException();
        }
        public static Class FromType(Type type) => new Class(type);
    }
}

namespace Java.Lang.Reflect
{
    public sealed class Field : Java.Lang.Object
    {
        readonly System.Reflection.FieldInfo field;
        internal Field(System.Reflection.FieldInfo field) { this.field = field; }
        public bool Accessible { get; set; }
        public Java.Lang.Object Get(Java.Lang.Object obj) => (Java.Lang.Object)field.GetValue(obj);
    }

    public sealed class Method : Java.Lang.Object
    {
        readonly System.Reflection.MethodInfo method;
        internal Method(System.Reflection.MethodInfo method) { this.method = method; }
        public Java.Lang.Object Invoke(Java.Lang.Object obj, params Java.Lang.Object[] args) =>
            method.Invoke(obj, System.Array.ConvertAll(args, Java.Lang.Object.Unbox)) as Java.Lang.Object;
    }
}
