// Stand-in for Java.Nio (java.nio) of Mono.Android: a byte buffer over a managed array.
namespace Java.Nio
{
    public class ByteBuffer : Java.Lang.Object
    {
        ByteBuffer(byte[] array) { Array = array; }
        public byte[] Array { get; }
        public static ByteBuffer Wrap(byte[] array) => new ByteBuffer(array);
        int position;
        public int Remaining() => Array.Length - position;
        public ByteBuffer Get(byte[] dst) { System.Array.Copy(Array, position, dst, 0, dst.Length); position += dst.Length; return this; }
    }
}
