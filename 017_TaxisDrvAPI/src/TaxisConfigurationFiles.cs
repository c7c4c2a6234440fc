using System;
using System.Collections.Generic;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Maps each configuration type to one file path.
	/// </summary>
	public partial class TaxisConfigurationFiles
	{		
		public TaxisConfigurationFiles()
		{
		}

		private Dictionary<EConfigType, String> configurationFiles = new Dictionary<EConfigType, string>();

		/// <summary>
		/// Nastavi flag, ci po inicializacii REST API zacne okamzite stahovat konfiguracne subory z WebConfigu
		/// </summary>
		public bool AutoLoadAfterInit
		{
			get;
			set;
		}

		/// <summary>
		/// Vyberie si conf. path z prislusneho subora
		/// </summary>
		/// <param name="type"></param>
		/// <returns></returns>
		public string this[ EConfigType type ]
		{
			get {
				return GetConfigFilePath( type );
			}
		}

		/// <summary>
		/// Vrati definovane konfiguracne typy
		/// </summary>
		public IEnumerable<EConfigType> ConfigTypes
		{
			// Lazily yields the registered types. Changing the map while enumerating throws.
			get {
				foreach ( var key in configurationFiles.Keys ) {
					yield return key;
				}
			}
		}

		/// <summary>
		/// Pre danu hodnotu nastavi prislusnu cestu
		/// </summary>
		/// <param name="type"></param>
		/// <param name="path"></param>
		public void SetConfigFile( EConfigType type, string path )
		{
			// Setting an existing type replaces its path, so each type keeps only one path.
			if ( configurationFiles.ContainsKey( type ) ) {
				configurationFiles[type] = path;
			} else {
				configurationFiles.Add( type, path );
			}
		}

		/// <summary>
		/// Ziska cestu k prislusnemu KonfigFile podla typu
		/// </summary>
		/// <param name="type"></param>
		/// <returns></returns>
		public string GetConfigFilePath( EConfigType type )
		{
			// An unknown type returns an empty string rather than throwing; the indexer behaves
			// the same way.
			if ( configurationFiles != null && configurationFiles.ContainsKey( type ) ) {
				return configurationFiles[type];
			} else {
				return string.Empty;
			}
		}
	}
}
