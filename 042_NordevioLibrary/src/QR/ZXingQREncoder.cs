/*
 * Renders text as a QR bitmap through ZXing's QRCodeWriter. The error-correction level lives in a
 * hints table that is passed to every encode call. Setting ECLevel maps this library's level onto
 * ZXing's level and stores it in that table. Encode(content) gives a bitmap with one pixel per
 * matrix cell, and the sized overload scales that bitmap.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Collections;
using com.google.zxing;
using com.google.zxing.qrcode.decoder;
using com.google.zxing.qrcode;

namespace Nordevio.Library.QR
{
	internal class ZXingQREncoder : IQREncoder
	{
		private readonly QRCodeWriter writer;
		private readonly Hashtable hints;
		private ECLevel level;

		public ZXingQREncoder()
		{
			writer = new QRCodeWriter();
			hints = new Hashtable();
			// Goes through the property so the hint is stored before the first Encode.
			ECLevel = ECLevel.L;
		}

		public ECLevel ECLevel{get{return level;}
			set
			{
				// Stays L for any value other than the four cases, while level still keeps the
				// value that was given.
				com.google.zxing.qrcode.decoder.ErrorCorrectionLevel zLevel = com.google.zxing.qrcode.decoder.ErrorCorrectionLevel.L;
				switch (level = value)
				{
					case ECLevel.L: zLevel = com.google.zxing.qrcode.decoder.ErrorCorrectionLevel.L; break;
					case ECLevel.M: zLevel = com.google.zxing.qrcode.decoder.ErrorCorrectionLevel.M; break;
					case ECLevel.Q: zLevel = com.google.zxing.qrcode.decoder.ErrorCorrectionLevel.Q; break;
					case ECLevel.H: zLevel = com.google.zxing.qrcode.decoder.ErrorCorrectionLevel.H; break;
				}
				hints[EncodeHintType.ERROR_CORRECTION] = zLevel;
			}
		}

		public Bitmap Encode(String content)
		{
			com.google.zxing.common.ByteMatrix data;
			try
			{
				// Any failure inside the writer comes out as a QRException that carries the
				// original exception.
				data = writer.encode(content, BarcodeFormat.QR_CODE, 0, 0, hints);
			}
			catch (Exception e)
			{
				throw new QRException("QR encoding error.", e);
			}
			int width = data.Width;
			int height = data.Height;
			Bitmap image = new Bitmap(width, height, PixelFormat.Format32bppArgb);
			for (int i = 0; i < width; i++)
				for (int j = 0; j < height; j++)
					if (data.Array[j][i] == 0)
						image.SetPixel(i, j, Color.Black);
			return image;
		}

		public Bitmap Encode(String content, UInt32 size)
		{
			Bitmap image = Encode(content);
			// Size 0 returns the one-pixel-per-cell image unscaled.
			if (size == 0)
				return image;
			Bitmap result = new Bitmap((int)size, (int)size, PixelFormat.Format32bppArgb);
			Graphics graphics = Graphics.FromImage(result);
			graphics.InterpolationMode = InterpolationMode.NearestNeighbor;
			// A whole-number ratio, such as 25 cells to 100 pixels, gives each module 4 pixels.
			// Other ratios give modules of uneven width.
			graphics.DrawImage(image, 0, 0, (float)size, (float)size);
			graphics.Dispose();
			return result;
		}
	}
}
