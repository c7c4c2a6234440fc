/*
 * Offers a read-only view of a CancelationTokenSourceChdu that checks the source's flag on every
 * call, so a later Cancel is still seen.
 */
namespace TaxisDrv.CHDU
{
	public class CancelationTokenChdu
	{
		private CancelationTokenSourceChdu TokenSource;

		public CancelationTokenChdu(CancelationTokenSourceChdu tokenSource)
		{
			TokenSource = tokenSource;
		}

		public bool IsCancelationRequested()
		{
			return TokenSource.IsCancel;
		}

		public void ThrowIfCancelationRequested()
		{
			if(IsCancelationRequested())
			{
				throw new TaxisDrvCancelException();
			}
		}

	}
}
