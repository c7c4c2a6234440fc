/*
 * Data holders for parsing command-line switches: a per-switch result with presence, minus flag,
 * trailing strings and character index; a switch form with ID and post-string mode; and a
 * sub-character set.
 */
using System.Collections;


namespace SevenZip.CommandLineParser
{
	public class SwitchResult
	{
		public bool ThereIs;
		public bool WithMinus;
		public ArrayList PostStrings = new ArrayList();
		public int PostCharIndex;

		public SwitchResult()
		{
			ThereIs = false;
		}
	}

	public class CommandForm
	{
		public CommandForm(string idString, bool postStringMode)
		{
			IDString = idString;
			PostStringMode = postStringMode;
		}
		public string IDString = "";
		public bool PostStringMode = false;
	}

	class CommandSubCharsSet
	{
		public string Chars = "";
		public bool EmptyAllowed = false;
	}
}
