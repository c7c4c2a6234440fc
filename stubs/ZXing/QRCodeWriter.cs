// Stands in for the QR writer of the old C# port of ZXing (namespace com.google.zxing), which no
// registry serves: the members that 042 NordevioLibrary calls, handing the work on to ZXing.Net.
using System;
using System.Collections;
using System.Collections.Generic;

namespace com.google.zxing
{
	public enum BarcodeFormat
	{
		QR_CODE
	}

	public enum EncodeHintType
	{
		ERROR_CORRECTION
	}
}

namespace com.google.zxing.qrcode.decoder
{
	public sealed class ErrorCorrectionLevel
	{
		public static readonly ErrorCorrectionLevel L = new ErrorCorrectionLevel(ZXing.QrCode.Internal.ErrorCorrectionLevel.L);
		public static readonly ErrorCorrectionLevel M = new ErrorCorrectionLevel(ZXing.QrCode.Internal.ErrorCorrectionLevel.M);
		public static readonly ErrorCorrectionLevel Q = new ErrorCorrectionLevel(ZXing.QrCode.Internal.ErrorCorrectionLevel.Q);
		public static readonly ErrorCorrectionLevel H = new ErrorCorrectionLevel(ZXing.QrCode.Internal.ErrorCorrectionLevel.H);

		internal readonly ZXing.QrCode.Internal.ErrorCorrectionLevel Level;

		private ErrorCorrectionLevel(ZXing.QrCode.Internal.ErrorCorrectionLevel level)
		{
			Level = level;
		}
	}
}

namespace com.google.zxing.common
{
	/// <summary>
	/// Rendered code, Array[y][x]: 0 for a dark module, -1 (255) for a light one.
	/// </summary>
	public sealed class ByteMatrix
	{
		public int Width { get; private set; }
		public int Height { get; private set; }
		public sbyte[][] Array { get; private set; }

		internal ByteMatrix(ZXing.Common.BitMatrix bits)
		{
			Width = bits.Width;
			Height = bits.Height;
			Array = new sbyte[Height][];
			for (int y = 0; y < Height; y++)
			{
				Array[y] = new sbyte[Width];
				for (int x = 0; x < Width; x++)
					Array[y][x] = bits[x, y] ? (sbyte)0 : (sbyte)-1;
			}
		}
	}
}

namespace com.google.zxing.qrcode
{
	public sealed class QRCodeWriter
	{
		private readonly ZXing.QrCode.QRCodeWriter writer = new ZXing.QrCode.QRCodeWriter();

		/// <summary>
		/// Width and height are the least size wanted; 0 gives one pixel per module with the quiet
		/// zone around it.
		/// </summary>
		public common.ByteMatrix encode(String contents, BarcodeFormat format, int width, int height, Hashtable hints)
		{
			var zhints = new Dictionary<ZXing.EncodeHintType, object>();
			if (hints != null && hints[EncodeHintType.ERROR_CORRECTION] is decoder.ErrorCorrectionLevel level)
				zhints[ZXing.EncodeHintType.ERROR_CORRECTION] = level.Level;
			return new common.ByteMatrix(writer.encode(contents, ZXing.BarcodeFormat.QR_CODE, width, height, zhints));
		}
	}
}
