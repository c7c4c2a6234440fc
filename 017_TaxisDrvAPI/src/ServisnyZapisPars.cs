using System;
using System.Xml.Serialization;
using Newtonsoft.Json;
using System.Collections.Generic;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Parameters for a service record. Parametre is not XML-serialized.
	/// </summary>
	public class ServisnyZapisPars 
	{
		public ServisnyZapisPars()
		{
		}

		/// <summary>
		/// Sprava zapisu
		/// </summary>
		public string Sprava 
		{
			get;
			set;
		}

		/// <summary>
		/// Kod servisu
		/// </summary>
		public int Kod 
		{
			get;
			set;
		}

		/// <summary>
		/// Parametre vo formate [ "nazov", "hodnota" ]
		/// </summary>
		[XmlIgnore]
		public Dictionary<String, String> Parametre
		{
			get;
			set;
		}
	}
}
