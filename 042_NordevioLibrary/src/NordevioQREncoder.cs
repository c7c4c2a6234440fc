using System;
using System.Drawing;
using Nordevio.Library.Logos;
using Nordevio.Library.QR;

namespace Nordevio.Library
{
	/// <summary>
	/// Draws an encoded document (the text NordevioEncoder makes) as a QR code inside the logo of its
	/// document type, taken from the logo factory.
	/// </summary>
	public class NordevioQREncoder
	{
		private readonly LogoFactory logoFactory;
		private readonly IQREncoder qrEncoder = new ZXingQREncoder();

		public NordevioQREncoder(LogoFactory logoFactory)
		{
			this.logoFactory = logoFactory;
		}

		/// <exception cref="NordevioException">Unknown document type, missing logo or a QR error.</exception>
		public Bitmap QrEncodeBase32hex(String text)
		{
			Header header = Header.Find(Base32hex.Base32hex.Decode(text.Substring(0, Math.Min(text.Length, 4))));
			LogoKey key = new LogoKey();
			key.LogoType = header.Type == Header.TYPE_PAY ? NordevioType.PAY : NordevioType.INVOICE;
			Logo logo = logoFactory.GetLogo(key);
			return logo.Wrap(qrEncoder.Encode(text), Color.White);
		}
	}
}
