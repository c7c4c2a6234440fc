/// <summary>
/// Keeps one process-wide list of string replacements read from an XML file and applies them, in
/// load order, to input strings. LoadFixes clears the list and walks the XML elements whose names
/// come from ResourceDecoder.Lookup. One element name starts a literal item and stores its text as
/// From. Another starts a regular-expression item and stores its text as Pattern. A third sets To
/// on the current item and adds that item to the list. The loaded flag is set only when at least
/// one item was added, and it is never cleared, even when a later load adds nothing.
/// </summary>
internal static class StringFixer
{
	private static bool isLoaded = false;
	
	private static System.Collections.Generic.List<TaxisDrv.Common.StringFixItem> fixes = new System.Collections.Generic.List<TaxisDrv.Common.StringFixItem>();
	
	public static bool IsLoaded()
	{
		return isLoaded;
	}
	
	private static void SetLoaded(bool value)
	{
		isLoaded = value;
	}
	
	internal static void LoadFixes(string fileName)
	{
		fixes.Clear();
		System.Xml.XmlTextReader xmlTextReader = new System.Xml.XmlTextReader(fileName);
		xmlTextReader.XmlResolver = null;
		try
		{
			TaxisDrv.Common.StringFixItem stringFixItem = null;
			while (xmlTextReader.Read())
			{
				if (xmlTextReader.NodeType == System.Xml.XmlNodeType.Element)
				{
					if (xmlTextReader.Name == ResourceDecoder.Lookup(1840691731))
					{
						stringFixItem = new TaxisDrv.Common.StringFixItem();
						// Read steps from the start tag to the element's content, so Value holds
						// its text.
						xmlTextReader.Read();
						stringFixItem.From = xmlTextReader.Value;
					}
					else if (xmlTextReader.Name == ResourceDecoder.Lookup(1840691752))
					{
						xmlTextReader.Read();
						// A To element that comes before any From or Pattern element finds
						// stringFixItem still null and throws.
						stringFixItem.To = xmlTextReader.Value;
						fixes.Add(stringFixItem);
					}
					else if (xmlTextReader.Name == ResourceDecoder.Lookup(1840691775))
					{
						stringFixItem = new TaxisDrv.Common.StringFixItem();
						xmlTextReader.Read();
						stringFixItem.Pattern = xmlTextReader.Value;
					}
				}
			}
		}
		finally
		{
			((System.IDisposable)xmlTextReader).Dispose();
		}
		if (fixes != null && fixes.Count > 0)
		{
			SetLoaded(true);
		}
	}
	
	public static string ApplyFixes(string value)
    {
		string text = value;
		if (!string.IsNullOrEmpty(value))
		{
			foreach (TaxisDrv.Common.StringFixItem stringFixItem in fixes)
			{
				if (stringFixItem.Pattern != null)
				{
					// Pattern is used as a .NET regular expression, so group references such as $1
					// in To are expanded; earlier items' output feeds later items.
					text = System.Text.RegularExpressions.Regex.Replace(text, stringFixItem.Pattern, stringFixItem.To);
				}
				else
				{
					// Literal items replace every occurrence of From, with no regex meaning.
					text = text.Replace(stringFixItem.From, stringFixItem.To);
				}
			}
		}
		return text;
	}

}
