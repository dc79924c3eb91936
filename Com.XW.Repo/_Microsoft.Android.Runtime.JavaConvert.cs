/*
 * Declares delegate types whose signatures fit native JNI callbacks: each takes the JNI
 * environment pointer and a class handle, then its arguments, and returns a primitive, a pointer
 * or nothing. The letters after the leading PP give the parameter types, and the letter after the
 * last underscore gives the return type.
 */
#pragma warning disable 1591

using System;

internal delegate IntPtr _JniMarshal_PPI_L (IntPtr jnienv, IntPtr klass, int p0);
internal delegate void _JniMarshal_PPI_V (IntPtr jnienv, IntPtr klass, int p0);
internal delegate IntPtr _JniMarshal_PPIL_L (IntPtr jnienv, IntPtr klass, int p0, IntPtr p1);
internal delegate IntPtr _JniMarshal_PPJ_L (IntPtr jnienv, IntPtr klass, long p0);
internal delegate void _JniMarshal_PPLIF_V (IntPtr jnienv, IntPtr klass, IntPtr p0, int p1, float p2);
/// <summary>
/// Parameter letters follow declaration order, so LIFZ means IntPtr, int, float, bool.
/// </summary>
internal delegate void _JniMarshal_PPLIFZ_V (IntPtr jnienv, IntPtr klass, IntPtr p0, int p1, float p2, bool p3);
internal delegate void _JniMarshal_PPL_V (IntPtr jnienv, IntPtr klass, IntPtr p0);

internal delegate IntPtr _JniMarshal_PP_L (IntPtr jnienv, IntPtr klass);
internal delegate int _JniMarshal_PP_I (IntPtr jnienv, IntPtr klass);
internal delegate void _JniMarshal_PP_V (IntPtr jnienv, IntPtr klass);

internal delegate IntPtr _JniMarshal_PPZ_L (IntPtr jnienv, IntPtr klass, bool p0);
internal delegate bool _JniMarshal_PP_Z (IntPtr jnienv, IntPtr klass);

internal delegate long _JniMarshal_PP_J (IntPtr jnienv, IntPtr klass);
internal delegate IntPtr _JniMarshal_PPF_L (IntPtr jnienv, IntPtr klass, float p0);
internal delegate float _JniMarshal_PP_F (IntPtr jnienv, IntPtr klass);
internal delegate void _JniMarshal_PPF_V (IntPtr jnienv, IntPtr klass, float p0);

#pragma warning restore 1591
