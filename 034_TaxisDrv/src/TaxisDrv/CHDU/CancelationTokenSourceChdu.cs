/*
 * Holds a one-way cancel flag that only Cancel sets and nothing resets; each Token read creates a
 * new token bound to this source.
 */
namespace TaxisDrv.CHDU
{
	public class CancelationTokenSourceChdu
	{
		private bool _isCancel;

		public CancelationTokenSourceChdu()
		{
		}

		public bool IsCancel
		{
			get { return _isCancel; }
			private set { _isCancel = value; }
		}

		public CancelationTokenChdu Token
		{
			get { return new CancelationTokenChdu(this); }
		}

		public void Cancel()
		{
			IsCancel = true;
		}

	}
}
