namespace Nordevio.Library
{
	/// <summary>
	/// Kind of document a logo is made for.
	/// </summary>
	public enum NordevioType
	{
		PAY,
		INVOICE,
		INVOICE_ITEMS
	}
}

namespace Nordevio.Library.Logos
{
	/// <summary>
	/// Side of the QR code the logo stands on (logo files are named after it, in lower case).
	/// </summary>
	public enum Rotation
	{
		TOP,
		BOTTOM,
		LEFT,
		RIGHT
	}

	/// <summary>
	/// Colour variant of the logo file.
	/// </summary>
	public enum Variation
	{
		DARK
	}
}
