namespace Nordevio.Library.Document
{
	/// <summary>
	/// A document that can check its own values.
	/// </summary>
	public interface IVerifiable
	{
		/// <summary>
		/// Throws InvalidValueException when a value is not allowed.
		/// </summary>
		void Verify();
	}

	/// <summary>
	/// Base of every document the library encodes (payments, invoices, invoice items). The header
	/// says which document it is and picks its sequence encoder.
	/// </summary>
	public abstract class NordevioDocument : IVerifiable
	{
		public abstract Header Header { get; }

		/// <summary>
		/// The document's header must be one of the known headers.
		/// </summary>
		public virtual void Verify()
		{
			Library.Header.Find(this);
		}
	}
}
