/*
 * Decodes in-memory WSQ data with the native wsq_decode_mem into an 8-bit indexed Bitmap with a
 * gray palette. The native raster is copied row by row and then freed.
 */
using System.Drawing;
using System.Drawing.Imaging;

namespace Nbis
{
	public class Wsq
	{
		public Wsq()
		{
		}

		public static unsafe Bitmap FromWsqToBitmap(byte[] wsq)
		{
			byte* raster;
			int width, height, depth, ppi, lossy;
			int result;
			// Pinning stops the array from moving while native code reads it.
			fixed (byte* data = wsq)
			{
				result = NativeMethods.wsq_decode_mem(&raster, &width, &height, &depth, &ppi, &lossy, data, wsq.Length);
			}
			if (result != 0)
			{
				throw new NbisException(result, "wsq_decode_mem: the WSQ data could not be decoded");
			}
			Bitmap bitmap = new Bitmap(width, height, PixelFormat.Format8bppIndexed);
			ColorPalette palette = bitmap.Palette;
			// Builds an identity palette, so pixel value i shows as gray level i.
			for (int i = 0; i < 256; i++)
			{
				palette.Entries[i] = Color.FromArgb(i, i, i);
			}
			bitmap.Palette = palette;
			BitmapData bits = bitmap.LockBits(new Rectangle(0, 0, width, height), ImageLockMode.WriteOnly, PixelFormat.Format8bppIndexed);
			for (int y = 0; y < height; y++)
			{
				// Native rows are packed at width bytes, while Bitmap rows are padded to Stride,
				// so each row is copied separately.
				NativeMethods.memcpy((byte*)bits.Scan0 + y * bits.Stride, raster + y * width, (uint)width);
			}
			bitmap.UnlockBits(bits);
			NativeMethods.free(raster);
			return bitmap;
		}
	}
}
