/*
 * Combines a QR image and a logo bitmap into one bitmap. FrameLogo finds a single-colored
 * rectangle around the logo's center and draws the QR inside it, over the logo. NoFrameLogo puts
 * the logo beside a square QR on the side given by the rotation, so the output is larger than the
 * logo. LogoKey holds the four layout settings and turns them into a lowercase text key.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;

namespace Nordevio.Library.Logos
{
	public class FrameLogo : Logo
	{
		/// <summary>
		/// Width minus height of the detected area: zero when the area is square, positive when it
		/// is wider than tall.
		/// </summary>
		public int Error { get; private set; }
		
		private readonly int qrX;
		private readonly int qrY;
		private readonly int qrWidth;
		private readonly int qrHeight;

		public FrameLogo(Bitmap newLogo) : base(newLogo)
		{
			// Each scan steps outward while the pixel still matches the center color, then steps
			// back one. Example: center column 50 with matching columns 20 to 80 stops at 19 and
			// gives frameLeft 20. At the edge it stops at -1 and gives 0.
			int centerX = logo.Width >> 1;
			int frameLeft = centerX;
			int frameRight = centerX;
			
			int centerY = logo.Height >> 1;
			int frameTop = centerY;
			int frameBottom = centerY;

			// Only the center row and the center column are probed, so pixels off those two lines
			// never affect the rectangle.
			Color frameColor = logo.GetPixel(centerX, centerY);
			{ while (frameLeft-- > 0 && logo.GetPixel(frameLeft, centerY) == frameColor); frameLeft++; }
			{ while (++frameRight < logo.Width && logo.GetPixel(frameRight, centerY) == frameColor); frameRight--; }
			{ while (frameTop-- > 0 && logo.GetPixel(centerX, frameTop) == frameColor); frameTop++; }
			{ while (++frameBottom < logo.Height && logo.GetPixel(centerX, frameBottom) == frameColor); frameBottom--; }

			qrX = frameLeft;
			qrWidth = frameRight - frameLeft + 1;
			qrY = frameTop;
			qrHeight = frameBottom - frameTop + 1;

			Error = qrWidth - qrHeight;
		}

		public override Bitmap Wrap(Image qrImage, Color color)
		{
			Bitmap result = new Bitmap(logo.Width, logo.Height);
			// With a null qrImage the result is an empty bitmap of the logo's size, with neither
			// the background color nor the logo drawn.
			if (qrImage != null)
			{
				Graphics graphics = Graphics.FromImage(result);
				// Nearest-neighbor keeps QR module edges hard when the image is stretched.
				graphics.InterpolationMode = InterpolationMode.NearestNeighbor;
				graphics.Clear(color);
				graphics.DrawImage(logo, 0, 0, logo.Width, logo.Height);
				// Drawn after the logo so it covers the frame area, stretched to that rectangle
				// even when Error is not zero.
				graphics.DrawImage(qrImage, qrX, qrY, qrWidth, qrHeight);
				graphics.Dispose();
			}
			return result;
		}

	}

	public class LogoKey
	{
		public NordevioType LogoType { get; set; }
		public Rotation Rotation { get; set; }
		public Variation Variation { get; set; }
		public bool UseFrame { get; set; }

		public LogoKey(LogoKey key)
		{
			LogoType = key.LogoType;
			Rotation = key.Rotation;
			Variation = key.Variation;
			UseFrame = key.UseFrame;
		}
		
		public LogoKey()
		{
			LogoType = NordevioType.PAY;
			Rotation = Rotation.BOTTOM;
			Variation = Variation.DARK;
			UseFrame = true;
		}

		public override string ToString()
		{
			// With the default constructor this gives "pay-bottom-dark", or
			// "pay-bottom-dark-no_frame" when UseFrame is false.
			return (LogoType + "-" + Rotation + "-" + Variation + (UseFrame ? "" : "-no_frame")).ToLower();
		}

	}

	public class NoFrameLogo : Logo
	{
		protected readonly Int32 resultWidth;
		protected readonly Int32 resultHeight;
		protected readonly Int32 logoX;
		protected readonly Int32 logoY;
		protected readonly Int32 qrX;
		protected readonly Int32 qrY;
		protected readonly Int32 qrSize;

		public NoFrameLogo(Bitmap logo, Rotation rotation) : base(logo)
		{
			// Example: a 200x50 logo with BOTTOM gives qrSize 200, a 200x250 result, the QR at
			// (0,0) and the logo at (0,200). A 50x200 logo with LEFT gives a 250x200 result with
			// the QR at x=50.
			bool isHorizontal = rotation == Rotation.TOP || rotation == Rotation.BOTTOM;
			qrSize = isHorizontal ? logo.Width : logo.Height;
			resultWidth = isHorizontal ? qrSize : qrSize + logo.Width;
			resultHeight = isHorizontal ? qrSize + logo.Height : qrSize;
			logoX = rotation == Rotation.RIGHT ? qrSize : 0;
			logoY = rotation == Rotation.BOTTOM ? qrSize : 0;
			qrX = rotation == Rotation.LEFT ? logo.Width : 0;
			qrY = rotation == Rotation.TOP ? logo.Height : 0;
		}

		public override Bitmap Wrap(Image qrImage, Color color)
		{
			Bitmap bitmap = new Bitmap(resultWidth, resultHeight, PixelFormat.Format32bppArgb);
			Bitmap result = bitmap;
			Graphics graphics = Graphics.FromImage(bitmap);
			graphics.InterpolationMode = InterpolationMode.NearestNeighbor;
			graphics.Clear(color);
			// Unlike FrameLogo, the logo and background are drawn even when qrImage is null.
			graphics.DrawImageUnscaled(logo, logoX, logoY);
			if (qrImage != null)
				graphics.DrawImage(qrImage, qrX, qrY, qrSize, qrSize);
			graphics.Dispose();
			return result;
		}
	}
}
