/*
 * Declares the entry points into native NBIS routines and the C runtime (MSVCR100) that the Nbis
 * wrappers call, plus empty structs used only as opaque pointer types. Each method takes raw
 * pointers, so callers must pin managed data or use native buffers. Memory passed between sides
 * goes through the malloc, memcpy and free declared here, so allocation and release use the same
 * runtime heap.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

internal class NativeMethods
{
	/// <summary>
	/// Case-insensitive comparison of at most p2 characters, taken from the C runtime with the
	/// cdecl convention.
	/// </summary>
	[DllImport("MSVCR100.dll", CallingConvention = CallingConvention.Cdecl, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	internal unsafe extern static int _strnicmp(sbyte* p0, sbyte* p1, uint p2);

	/// <summary>
	/// Declared without DllImport; MethodImplOptions.Unmanaged marks these methods as implemented
	/// in native code rather than loaded by P/Invoke.
	/// </summary>
	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	internal unsafe extern static int wsq_encode_mem(byte** p0, int* p1, float p2, byte* p3, int p4, int p5, int p6, int p7, sbyte* p8);

	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	internal unsafe extern static int comp_nfiq(int* p0, float* p1, byte* p2, int p3, int p4, int p5, int p6, int* p7);

	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	internal unsafe extern static int bozorth_main(xyt_struct* p0, xyt_struct* p1);

	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	internal unsafe extern static int segment_fingers(byte* p0, int p1, int p2, seg_rec_coords** p3, int p4, int p5);

	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	internal unsafe extern static void lfs2nist_format(minutiae* p0, int p1, int p2);

	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	internal unsafe extern static int parse_segfing(byte*** p0, byte* p1, int p2, int p3, seg_rec_coords* p4, int p5, int p6);

	/// <summary>
	/// Shared.FromBitmapToRaw allocates with this; such buffers must be released with the free
	/// below from the same runtime.
	/// </summary>
	[DllImport("MSVCR100.dll", CallingConvention = CallingConvention.Cdecl, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	internal unsafe extern static void* malloc(uint size);

	[DllImport("MSVCR100.dll", CallingConvention = CallingConvention.Cdecl, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	internal unsafe extern static void free(void* block);

	/// <summary>
	/// Loaded from the nbis library; Wsq.FromWsqToBitmap releases the raster it returns with the
	/// free declared here.
	/// </summary>
	[DllImport("nbis", CallingConvention = CallingConvention.Cdecl)]
	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	internal unsafe extern static int wsq_decode_mem(byte** raster, int* width, int* height, int* depth, int* ppi, int* lossy, byte* wsq, int length);

	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	internal unsafe extern static int read_and_decode_grayscale_image(sbyte* p0, int* p1, byte** p2, int* p3, int* p4, int* p5, int* p6, int* p7);

	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	internal unsafe extern static int get_minutiae(minutiae** p0, int** p1, int** p2, int** p3, int** p4, int** p5, int* p6, int* p7, byte** p8, int* p9, int* p10, int* p11, byte* p12, int p13, int p14, int p15, double p16, lfsparms* p17);

	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	internal unsafe extern static xyt_struct* bz_prune(xytq_struct* p0, int p1);

	/// <summary>
	/// Copies count bytes; the two regions must not overlap.
	/// </summary>
	[DllImport("MSVCR100.dll", CallingConvention = CallingConvention.Cdecl, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	internal unsafe extern static void* memcpy(void* destination, void* source, uint count);

	/// <summary>
	/// Supplies the POSIX name by forwarding to the runtime's _strnicmp with the same arguments.
	/// </summary>
	internal unsafe static int strncasecmp(sbyte* __sz1, sbyte* __sz2, uint __sizeMaxCompare)
	{
		return _strnicmp(__sz1, __sz2, __sizeMaxCompare);
	}
}

/// <summary>
/// Has no fields because managed code only passes pointers to it and never reads its layout.
/// </summary>
internal struct xyt_struct
{
}

internal struct xytq_struct
{
}

internal struct seg_rec_coords
{
}

internal struct minutiae
{
}

internal struct lfsparms
{
}
