/*
 * Provides static helpers for the wrappers. They map a Bitmap's pixel format to a bit depth and
 * turn a native decode status into an NbisException. They also copy a Bitmap's padded rows into a
 * packed native buffer, and load a .bmp or .wsq file into a Bitmap, the latter through
 * Wsq.FromWsqToBitmap.
 */
using System;
using System.Drawing;
using System.IO;

namespace Nbis
{
	public class Shared
	{
		/// <summary>
		/// Only 8-bit indexed and 16-bit grayscale are accepted; any other format throws.
		/// </summary>
		public static int DetermineImageDepth(Bitmap image)
		{
			return image.PixelFormat switch
			{
				System.Drawing.Imaging.PixelFormat.Format8bppIndexed => 8, 
				System.Drawing.Imaging.PixelFormat.Format16bppGrayScale => 16, 
				_ => throw new ApplicationException("Unsupported image format."), 
			};
		}

		/// <summary>
		/// Zero is success. Codes -4, -3 and -2 get specific messages, and any other nonzero code
		/// gets a generic one.
		/// </summary>
		public static void CheckReadAndDecodeGreyscaleImageOutcome(int return_value)
		{
			switch (return_value)
			{
			case -4:
				throw new NbisException(return_value, "read_and_decode_greyscale_image: unsupported image depth");
			case -3:
				throw new NbisException(return_value, "read_and_decode_greyscale_image: image type not supported");
			case -2:
				throw new NbisException(return_value, "read_and_decode_greyscale_image: grayscale image record not found");
			}
			if (return_value != 0)
			{
				throw new NbisException(return_value, "read_and_decode_greyscale_image: other error");
			}
		}

		/// <summary>
		/// Assumes one byte per pixel: width bytes are copied from each row and the stride padding
		/// is dropped, so width 10 with stride 12 copies 10 of every 12 bytes. The caller owns the
		/// result and must release it with NativeMethods.free.
		/// </summary>
		public static unsafe void* FromBitmapToRaw(int width, int height, int stride, nint data)
		{
			void* raw = NativeMethods.malloc((uint)(width * height));
			byte* source = (byte*)data;
			byte* target = (byte*)raw;
			for (int i = 0; i < height; i++)
			{
				NativeMethods.memcpy(target, source, (uint)width);
				source += stride;
				target += width;
			}
			return raw;
		}

		/// <summary>
		/// The extension check is case-insensitive after trimming; any other extension returns
		/// null.
		/// </summary>
		public static Bitmap LoadFileIntoBitmap(string filename)
		{
			Bitmap bitmap = null;
			FileStream fileStream = null;
			byte[] wsq = null;
			if (filename.Trim().ToLower().EndsWith(".bmp"))
			{
				bitmap = (Bitmap)Image.FromFile(filename);
			}
			else if (filename.Trim().ToLower().EndsWith(".wsq"))
			{
				FileInfo fileInfo = new FileInfo(filename);
				fileStream = fileInfo.OpenRead();
				int length = (int)fileStream.Length;
				wsq = new byte[length];
				fileStream.Read(wsq, 0, length);
				fileStream.Close();
				bitmap = Wsq.FromWsqToBitmap(wsq);
			}
			return bitmap;
		}
	}
}
