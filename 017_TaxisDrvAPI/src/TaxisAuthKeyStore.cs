/*
 * Summary of an authentication key store: cash register code, DIC, certificate serial number,
 * validity bounds and subject name, all kept as strings. The public two-argument constructor loads
 * the store from XML with a password and passes it to the internal constructor, which copies these
 * values.
 */
using TaxisDrv.WebClient;

namespace TaxisDrvAPI
{
	public class TaxisAuthKeystore
	{
		public TaxisAuthKeystore()
		{
		}

		internal TaxisAuthKeystore( TaxisDrvKeyStore keyStore )
		{
			this.cashRegisterCode = keyStore.CashRegisterCode;
			this.dic = keyStore.DIC;
			this.serial = keyStore.Certificate.SerialNumber;
			// The validity bounds are stored as the text of a parameterless ToString call.
			this.dateFrom = keyStore.Certificate.NotBefore.ToString();
			this.dateUntil = keyStore.Certificate.NotAfter.ToString();
			this.name = keyStore.Certificate.SubjectName.Name;
		}

		/// <summary>
		/// Inicializacia z daneho xml s danym heslom
		/// </summary>
		/// <param name="xml"></param>
		/// <param name="password"></param>
		public TaxisAuthKeystore( string xml, string password )
			: this( TaxisDrvKeyStore.LoadFromXml( xml, password ) )
		{
		}
		
		public string serial
		{
			get;
			set;
		}

		public string dateFrom
		{
			get;
			set;
		}

		public string dateUntil
		{
			get;
			set;
		}

		public string name
		{
			get;
			set;
		}

		public string dic
		{
			get;
			set;
		}

		public string cashRegisterCode
		{
			get;
			set;
		}
	}
}
