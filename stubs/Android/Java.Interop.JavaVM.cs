// Stand-in for the Java VM behind JNI: a handle names a Java object, which is a C# stand-in of its Java class (a class
// marked [JavaClass], in stubs/JavaLibraries), a string, an array, or a managed peer that is its own Java object.
// Binding calls (JniPeerMembers, JNIEnv) reach the stand-in's member of the same Java name and signature by reflection;
// Call goes the other way, from Java code to a managed override or listener, as a Java callable wrapper does.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Threading;
using Android.Runtime;

namespace Java.Interop
{
    // Marks the C# stand-in of a Java class with the class's JNI name.
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = true)]
    public sealed class JavaClassAttribute : Attribute
    {
        public JavaClassAttribute(string name) { Name = name; }
        public string Name { get; }
    }

    public static unsafe class JavaVM
    {
        const BindingFlags Members = BindingFlags.Public | BindingFlags.Instance | BindingFlags.Static | BindingFlags.FlattenHierarchy;
        static readonly Dictionary<IntPtr, object> objects = new Dictionary<IntPtr, object>();
        static readonly Dictionary<object, IntPtr> handles = new Dictionary<object, IntPtr>(ReferenceEqualityComparer.Instance);
        static readonly Dictionary<string, Type> classes = new Dictionary<string, Type>();
        static long last = 0x1000;

        // Binding peers by the JNI name they bind, as JniPeerMembers names them.
        internal static readonly List<(string Name, Type Type)> Bindings = new List<(string, Type)>();

        internal static IntPtr NewHandle() => (IntPtr)Interlocked.Increment(ref last);

        // The handle of a Java object; a peer without one gets one now.
        public static IntPtr Ref(object o)
        {
            if (o is Java.Lang.Object peer)
            {
                if (peer.Handle == IntPtr.Zero)
                    peer.Attach(NewHandle());
                return peer.Handle;
            }
            if (o == null)
                return IntPtr.Zero;
            lock (objects)
            {
                if (!handles.TryGetValue(o, out var h))
                    objects[handles[o] = h = NewHandle()] = o;
                return h;
            }
        }

        public static object Deref(IntPtr handle)
        {
            if (handle == IntPtr.Zero)
                return null;
            lock (objects)
                if (objects.TryGetValue(handle, out var o))
                    return o;
            return Java.Lang.Object.PeerOf(handle);
        }

        // The managed peer that a Java object is bound to (itself, for a managed object).
        public static Java.Lang.Object PeerOf(object java) => Java.Lang.Object.PeerOf(Ref(java));

        // A local reference to a string or an array ends; objects keep theirs.
        internal static void Release(IntPtr handle)
        {
            lock (objects)
                if (objects.TryGetValue(handle, out var o) && (o is string || o is Array))
                {
                    objects.Remove(handle);
                    handles.Remove(o);
                }
        }

        // The stand-in class of a Java class; the stand-ins live in assemblies that the bindings reference.
        static Type Class(string name)
        {
            lock (classes)
            {
                if (classes.TryGetValue(name, out var found))
                    return found;
                lock (Bindings)
                    foreach (var reference in Bindings.Select(b => b.Type.Assembly).Distinct().SelectMany(a => a.GetReferencedAssemblies()).ToList())
                        try { Assembly.Load(reference); } catch (System.IO.IOException) { }
                var self = typeof(JavaVM).Assembly.GetName().Name;
                foreach (var asm in AppDomain.CurrentDomain.GetAssemblies().Where(a => a.GetReferencedAssemblies().Any(r => r.Name == self)))
                    foreach (var t in asm.GetTypes())
                        foreach (var a in t.GetCustomAttributes<JavaClassAttribute>())
                            classes[a.Name] = t;
                return classes.TryGetValue(name, out found) ? found : throw new Java.Lang.NoClassDefFoundError(name);
            }
        }

        // new: the stand-in's constructor that fits the signature.
        internal static IntPtr New(string type, string signature, long* args)
        {
            var codes = Params(signature);
            var ctor = Class(type).GetConstructors().FirstOrDefault(c => Fits(c.GetParameters(), codes))
                ?? throw new Java.Lang.NoSuchMethodError(type + ".<init>" + signature);
            return Ref(ctor.Invoke(Args(ctor.GetParameters(), codes, args)));
        }

        // A method of the Java object (or, with no target, a static method of the class) by "name.signature".
        internal static object Invoke(object target, string type, string encodedMember, long* args)
        {
            int dot = encodedMember.IndexOf('.');
            string name = encodedMember.Substring(0, dot), signature = encodedMember.Substring(dot + 1);
            var codes = Params(signature);
            var cls = target?.GetType() ?? Class(type ?? throw new NullReferenceException(encodedMember));
            var method = cls.GetMethods(Members).FirstOrDefault(m => m.Name == name && m.IsStatic == (target == null) && Fits(m.GetParameters(), codes))
                ?? throw new Java.Lang.NoSuchMethodError(cls.Name + "." + encodedMember);
            return method.Invoke(target, Args(method.GetParameters(), codes, args));
        }

        // A static field by "name.signature"; an enum's constant is its valueOf.
        internal static object GetField(string type, string encodedMember)
        {
            var cls = Class(type);
            var name = encodedMember.Substring(0, encodedMember.IndexOf('.'));
            if (cls.GetField(name, Members) is FieldInfo f)
                return f.GetValue(null);
            if (cls.GetProperty(name, Members) is PropertyInfo p)
                return p.GetValue(null);
            if (cls.GetMethod("valueOf", Members, new[] { typeof(string) }) is MethodInfo valueOf)
                return valueOf.Invoke(null, new object[] { name });
            throw new Java.Lang.NoSuchFieldError(type + "." + encodedMember);
        }

        // The field names that the bindings of a Java class declare (an enum's constants), in name order.
        public static string[] DeclaredFields(string type)
        {
            lock (Bindings)
                return Bindings.Where(b => b.Name == type)
                    .SelectMany(b => b.Type.GetProperties(BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Static | BindingFlags.DeclaredOnly))
                    .Select(p => p.GetCustomAttribute<RegisterAttribute>() ?? p.GetMethod?.GetCustomAttribute<RegisterAttribute>()).Where(a => a != null && a.Signature == null)
                    .Select(a => a.Name).Distinct().OrderBy(n => n, StringComparer.Ordinal).ToArray();
        }

        // Java code calls a method on a Java object: a managed peer's override or listener method takes it, else the stand-in's own.
        public static object Call(object target, string name, string signature, params object[] args)
        {
            if (target == null)
                throw new NullReferenceException(name);
            if (Java.Lang.Object.PeerOf(Ref(target)) is Java.Lang.Object peer && Managed(peer.GetType(), name, signature) is MethodInfo m)
                return ToJava(m.Invoke(peer, m.GetParameters().Select((p, i) => Adapt(args[i], p.ParameterType)).ToArray()));
            var own = target.GetType().GetMethods(Members).FirstOrDefault(x => x.Name == name && x.GetParameters().Length == args.Length)
                ?? throw new Java.Lang.NoSuchMethodError(target.GetType().Name + "." + name + signature);
            return own.Invoke(target, args);
        }

        // The Java superclass's body of a lifecycle method, when the peer has a Java object of its own.
        public static object Super(Java.Lang.Object peer, string name, params object[] args)
        {
            object java;
            lock (objects)
                objects.TryGetValue(peer.Handle, out java);
            var m = java?.GetType().GetMethods(Members).FirstOrDefault(x => x.Name == name && x.GetParameters().Length == args.Length);
            return m?.Invoke(java, args);
        }

        // The managed method that answers a Java method: one registered under that name and signature (a binding's member or a
        // Java interface's method), as implemented by the runtime type, unless that is the binding's own (the Java body runs).
        static MethodInfo Managed(Type type, string name, string signature)
        {
            bool Registered(MethodInfo m) => m.GetCustomAttribute<RegisterAttribute>(false) is RegisterAttribute a && a.Name == name && a.Signature == signature;
            const BindingFlags all = BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance;
            MethodInfo impl = null;
            foreach (var i in type.GetInterfaces())
                if (i.GetMethods().FirstOrDefault(Registered) is MethodInfo im)
                {
                    var map = type.GetInterfaceMap(i);
                    impl = map.TargetMethods[Array.IndexOf(map.InterfaceMethods, im)];
                }
            for (var t = type; impl == null && t != null; t = t.BaseType)
                if (t.GetMethods(all | BindingFlags.DeclaredOnly).FirstOrDefault(Registered) is MethodInfo declared)
                {
                    var root = declared.GetBaseDefinition();
                    for (var d = type; impl == null; d = d.BaseType)
                        impl = d.GetMethods(all | BindingFlags.DeclaredOnly).FirstOrDefault(x => x.GetBaseDefinition() == root);
                }
            return impl == null || impl.IsAbstract || impl.DeclaringType.GetCustomAttribute<RegisterAttribute>(false)?.DoNotGenerateAcw == true ? null : impl;
        }

        // A managed result as the Java side sees it: the Java object behind a peer.
        static object ToJava(object value) => value is Java.Lang.Object peer ? Deref(Ref(peer)) : value;

        // A Java object as a managed parameter: itself if it fits, else its peer of that type.
        internal static object Adapt(object value, Type type)
        {
            if (value == null || type.IsInstanceOfType(value))
                return value;
            if (type.IsPrimitive)
                return Convert.ChangeType(value, type);
            return Java.Lang.Object.GetObject(Ref(value), type);
        }

        // The parameter kinds of a JNI signature: a primitive's letter, or L for a reference (objects and arrays).
        static char[] Params(string signature)
        {
            var codes = new List<char>();
            for (int i = signature.IndexOf('(') + 1; signature[i] != ')'; i++)
            {
                if (signature[i] == '[')
                {
                    while (signature[i] == '[') i++;
                    codes.Add('L');
                }
                else
                    codes.Add(signature[i]);
                if (signature[i] == 'L')
                    i = signature.IndexOf(';', i);
            }
            return codes.ToArray();
        }

        static readonly Dictionary<char, Type> primitives = new Dictionary<char, Type>
        {
            ['Z'] = typeof(bool), ['B'] = typeof(sbyte), ['C'] = typeof(char), ['S'] = typeof(short),
            ['I'] = typeof(int), ['J'] = typeof(long), ['F'] = typeof(float), ['D'] = typeof(double),
        };

        static bool Fits(ParameterInfo[] parameters, char[] codes) => parameters.Length == codes.Length
            && parameters.Select((p, i) => codes[i] == 'L' ? !p.ParameterType.IsPrimitive : p.ParameterType == primitives[codes[i]]).All(b => b);

        // The raw jvalues as the parameters' values.
        static object[] Args(ParameterInfo[] parameters, char[] codes, long* args)
        {
            var values = new object[codes.Length];
            for (int i = 0; i < codes.Length; i++)
                values[i] = codes[i] switch
                {
                    'Z' => args[i] != 0,
                    'B' => (sbyte)args[i],
                    'C' => (char)args[i],
                    'S' => (short)args[i],
                    'I' => (int)args[i],
                    'J' => args[i],
                    'F' => BitConverter.Int32BitsToSingle((int)args[i]),
                    'D' => BitConverter.Int64BitsToDouble(args[i]),
                    _ => Adapt(Deref((IntPtr)args[i]), parameters[i].ParameterType),
                };
            return values;
        }

        // A Java array's elements as a managed array of the given element type.
        internal static Array ToArray(object array, Type elementType)
        {
            if (!(array is IList items))
                return null;
            var result = Array.CreateInstance(elementType, items.Count);
            for (int i = 0; i < items.Count; i++)
                result.SetValue(Adapt(items[i], elementType), i);
            return result;
        }
    }
}
