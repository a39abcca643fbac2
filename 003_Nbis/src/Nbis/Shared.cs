using System;
using System.Drawing;
using System.IO;

namespace Nbis
{
	public class Shared
	{
		public static int DetermineImageDepth(Bitmap image)
		{
			int result = image.PixelFormat switch
			{
				System.Drawing.Imaging.PixelFormat.Format8bppIndexed => 8, 
				System.Drawing.Imaging.PixelFormat.Format16bppGrayScale => 16, 
				_ => throw new ApplicationException("Unsupported image format."), 
			};
			return result;
		}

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

		public static unsafe void* FromBitmapToRaw(int width, int height, int stride, nint data)
		{
			void* ptr = NativeMethods.malloc((uint)(width * height));
			byte* ptr2 = (byte*)(void*)(IntPtr)data;
			byte* ptr3 = (byte*)ptr;
			for (int i = 0; i < height; i++)
			{
				NativeMethods.memcpy(ptr3, ptr2, (uint)width);
				ptr2 += stride;
				ptr3 += width;
			}
			return ptr;
		}

		public static Bitmap LoadFileIntoBitmap(string filename)
		{
			Bitmap bitmap = null;
			FileStream fileStream = null;
			byte[] array = null;
			if (filename.Trim().ToLower().EndsWith(".bmp"))
			{
				bitmap = (Bitmap)Image.FromFile(filename);
			}
			else if (filename.Trim().ToLower().EndsWith(".wsq"))
			{
				FileInfo fileInfo = new FileInfo(filename);
				fileStream = fileInfo.OpenRead();
				int num = (int)fileStream.Length;
				array = new byte[num];
				fileStream.Read(array, 0, num);
				fileStream.Close();
				bitmap = Wsq.FromWsqToBitmap(array);
				using (fileStream)
				{
					array = null;
				}
			}
			return bitmap;
		}
	}
}
