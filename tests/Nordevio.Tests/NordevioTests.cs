/*
 * Tests that a payment order turns into text of only the characters 0–9 and A–V and decodes back
 * field by field. The text also goes into a QR code drawn inside a logo frame and is read back
 * from the image. Other tests check that a changed character is refused, that an overlong note is
 * cut to 140 characters, and that Verify refuses a malformed IBAN or an originator's reference
 * next to a variable symbol.
 */
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using Nordevio.Library;
using Nordevio.Library.Document;
using Nordevio.Library.Document.Pay;
using Nordevio.Library.Logos;
using Xunit;

namespace Nordevio.Tests
{
	public class NordevioTests
	{
		// A payment order filled the way 029's PayNordeVio fills it.
		private static Pay Payment(string note)
		{
			Pay pay = new Pay();
			Payment payment = new Payment();
			payment.Amount = 123.45;
			payment.CurrencyCode = "EUR";
			payment.VariableSymbol = "2024001";
			payment.ConstantSymbol = "0308";
			payment.PaymentDueDate = new DateTime(2024, 5, 31);
			payment.PaymentNote = note;
			payment.PaymentOptions = "paymentorder";
			payment.BankAccounts.Add(new BankAccount { IBAN = "SK3112000000198742637541", BIC = "TATRSKBX" });
			pay.Payments.Add(payment);
			// The invoice ID is copied from the variable symbol, so the round trip below expects
			// "2024001" for both.
			pay.InvoiceID = payment.VariableSymbol;
			return pay;
		}

		[Fact]
		public void PaymentEncodesToTextAndBack()
		{
			Pay pay = Payment("Faktura 2024001");
			pay.Verify();
			string text = new NordevioEncoder().EncodeDocument(pay);
			// Checks that the whole text uses only the 32 symbols 0–9 and A–V, which is what the
			// QR step encodes.
			Assert.Matches("^[0-9A-V]+$", text);

			Pay back = Assert.IsType<Pay>(new NordevioEncoder().DecodeDocument(text));
			Payment p = back.Payments[0];
			Assert.Equal("2024001", back.InvoiceID);
			// An exact double comparison: 123.45 must survive encoding and decoding with no
			// rounding.
			Assert.Equal(123.45, p.Amount);
			Assert.Equal("EUR", p.CurrencyCode);
			Assert.Equal(new DateTime(2024, 5, 31), p.PaymentDueDate);
			Assert.Equal("0308", p.ConstantSymbol);
			Assert.Equal("Faktura 2024001", p.PaymentNote);
			Assert.Equal("paymentorder", p.PaymentOptions);
			Assert.Equal("SK3112000000198742637541", p.BankAccounts[0].IBAN);
			Assert.Equal("TATRSKBX", p.BankAccounts[0].BIC);
		}

		[Fact]
		public void QrImageInLogoFrameDecodesToTheText()
		{
			// A fresh directory for each run, so the logo file cannot clash with another run; it
			// is deleted in the finally block.
			string dir = Path.Combine(Path.GetTempPath(), "nordevio-" + Guid.NewGuid().ToString("N"));
			Directory.CreateDirectory(dir);
			try
			{
				// Logo with a white square in the middle (where the code goes) inside a dark border.
				using (Bitmap logo = new Bitmap(260, 300))
				using (Graphics g = Graphics.FromImage(logo))
				{
					g.Clear(Color.DarkBlue);
					g.FillRectangle(Brushes.White, 10, 10, 240, 240);
					// The logo is saved into the directory that DirectoryLogoFactory is later
					// given; the encoder's image keeps the logo's 260 by 300 size, checked below.
					logo.Save(Path.Combine(dir, "pay-bottom-dark.png"), ImageFormat.Png);
				}
				string text = new NordevioEncoder().EncodeDocument(Payment("QR"));

				Bitmap image = new NordevioQREncoder(new DirectoryLogoFactory(new DirectoryInfo(dir))).QrEncodeBase32hex(text);

				Assert.Equal(new Size(260, 300), image.Size);
				// ZXing reads the finished bitmap, so the test passes only if the code inside the
				// frame is still readable.
				var result = new ZXing.BarcodeReader().Decode(image);
				Assert.NotNull(result);
				Assert.Equal(text, result.Text);
			}
			finally
			{
				Directory.Delete(dir, true);
			}
		}

		[Fact]
		public void DamagedTextIsRefused()
		{
			string text = new NordevioEncoder().EncodeDocument(Payment("Faktura"));
			char[] chars = text.ToCharArray();
			int i = chars.Length / 2;
			// The middle character is swapped between '0' and '1', which are both in the alphabet,
			// so only decoding itself can notice the damage; any NordevioException subtype passes.
			chars[i] = chars[i] == '0' ? '1' : '0';

			Assert.ThrowsAny<NordevioException>(() => new NordevioEncoder().DecodeDocument(new string(chars)));
		}

		[Fact]
		public void LongNoteIsCutToItsMaximumToStayWithinTheLimit()
		{
			// A note of 600 characters comes back as its first 140 characters.
			string text = new NordevioEncoder().EncodeDocument(Payment(new string('x', 600)));

			Pay back = (Pay)new NordevioEncoder().DecodeDocument(text);
			Assert.Equal(new string('x', 140), back.Payments[0].PaymentNote);
		}

		[Fact]
		public void VerifyRefusesBadAccountAndSymbolWithReference()
		{
			Pay badIban = Payment("x");
			// A lowercase IBAN with a space and far too few digits; the exception message must
			// name the IBAN.
			badIban.Payments[0].BankAccounts[0].IBAN = "sk31 1200";
			Assert.Contains("IBAN", Assert.Throws<InvalidValueException>(() => badIban.Verify()).Message);

			Pay withReference = Payment("x");
			withReference.Payments[0].OriginatorsReferenceInformation = "REF-1";
			Assert.Contains("VariableSymbol", Assert.Throws<InvalidValueException>(() => withReference.Verify()).Message);
		}
	}
}
