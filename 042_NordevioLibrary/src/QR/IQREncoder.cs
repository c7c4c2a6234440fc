using System;
using System.Drawing;

namespace Nordevio.Library.QR
{
	/// <summary>
	/// Error correction level of the QR code.
	/// </summary>
	public enum ECLevel
	{
		L,
		M,
		Q,
		H
	}

	/// <summary>
	/// Turns text into a QR code image.
	/// </summary>
	internal interface IQREncoder
	{
		ECLevel ECLevel { get; set; }
		Bitmap Encode(String content);
		Bitmap Encode(String content, UInt32 size);
	}
}
