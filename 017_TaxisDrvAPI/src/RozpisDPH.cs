using System;
using System.Collections.Generic;
using System.Xml.Serialization;
using System.Xml.Schema;
using Newtonsoft.Json;
using TaxisDrv.Common;
using TaxisDrvAPI;

namespace TaxisDrvAPI
{
	/// <summary>
	/// VAT breakdown list. PridajPolozku rejects a second entry with the same rate and level.
	/// </summary>
	[XmlRootAttribute("RozpisDPH")]
	public class RozpisDPH : List<PolozkaRozpisuDPH>
	{
		public RozpisDPH()
		{
		}

		/// <summary>
		/// Metoda pridava polozku rozpisu DPH. Alias pre metodu PridajPolozku.
		/// </summary>
		/// <param name="zaklad">Zaklad dane</param>
		/// <param name="dph">Suma DPH</param>
		/// <param name="sadzba">Sadzba dane</param>
		/// <param name="uroven">Uroven DPH</param>
		public void Add( double zaklad, double dph, double sadzba, UrovenDPH uroven )
		{
			PridajPolozku( zaklad, dph, sadzba, uroven );
		}

		/// <summary>
		/// Metoda pridava polozku rozpisu DPH. Alias pre metodu PridajPolozku.
		/// </summary>
		/// <param name="polozka">Polozka rozpisu DPH k pridaniu</param>
		public void Add( PolozkaRozpisuDPH polozka )
		{
			// Skips both the rate check and the duplicate check, unlike PridajPolozku.
			PridajPolozku( polozka, false );
		}

		/// <summary>
		/// Metoda pridava polozku rozpisu DPH s kontrolou na duplicitu a povolenosť danej sadzby/úrovne
		/// </summary>
		/// <param name="zaklad">Zaklad dane</param>
		/// <param name="dph">Suma DPH</param>
		/// <param name="sadzba">Sadzba dane</param>
		/// <param name="uroven">Uroven DPH</param>
		public void PridajPolozku( double zaklad, double dph, double sadzba, UrovenDPH uroven )
		{
			PolozkaRozpisuDPH polozka = new PolozkaRozpisuDPH();
			polozka.Zaklad = zaklad;
			polozka.DPH = dph;
			polozka.Sadzba = sadzba;
			polozka.Uroven = uroven;
			PridajPolozku( polozka );
		}

		/// <summary>
		/// Metoda pridava polozku rozpisu DPH s kontrolou na duplicitu a povolenosť danej sadzby/úrovne
		/// </summary>
		/// <param name="polozka">Polozka rozpisu DPH k pridaniu</param>
		public void PridajPolozku( PolozkaRozpisuDPH polozka )
		{
			PridajPolozku( polozka, true );
		}

		void PridajPolozku( PolozkaRozpisuDPH polozka, bool checkValidity )
		{
			// The rate is checked against today's date. The duplicate check compares rates as
			// doubles for exact equality.
			if ( checkValidity ) {
				// over validitu pridavanej sadzby k danej urovni DPH
				TaxisDrvPovoleneSadzbyDPH.JeValidnaSadzaPreUroven( DateTime.Now, polozka.Sadzba, polozka.Uroven.ToString(), string.Empty );
			
				// över duplicitu pridávanej sadzby v danej úrovni DPH
				foreach ( var p in this ) {
					if ( p.Sadzba == polozka.Sadzba && p.Uroven == polozka.Uroven ) {
						throw new TaxisDrvAPIException( 5001,
							string.Format( "Sadzba DPH {0} v úrovni {1} je už zadaná", polozka.Sadzba, polozka.Uroven ) );
					}
				}
			}

			// ak je všetko v poriadku, pridaj položku
			base.Add( polozka );
		}

		/// <summary>
		/// Najde polozky rozpisu DPH podla pozadovanej sadzby danej dane.
		/// </summary>
		/// <param name="sadzba">Hladana sadzba</param>
		/// <param name="uroven">Úroveň danej sadzby</param>
		/// <returns>Najdena polozka rozpisu DPH</returns>
		public PolozkaRozpisuDPH GetPolozku( double sadzba, UrovenDPH uroven )
		{
			// Returns the first match, or null when no entry matches.
			foreach ( var p in this ) {
				if ( p.Sadzba == sadzba && p.Uroven == uroven ) {
					return p;
				}
			}

			// ak nie sme vratili položku, položka s požadovanou sadzbou a úrovňou sa nenašla
			return null;
		}
	}
}
