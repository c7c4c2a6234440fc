/*
 * Bundles a progress callback with an optional cancellation token, so export code can report
 * progress and stop at each report point.
 */
namespace TaxisDrv.CHDU
{
	public class ChangeExportingChduState
	{
		private ExportingChduEventHandler _changeExportingState;
		private CancelationTokenChdu _cancelation;

		public ChangeExportingChduState(ExportingChduEventHandler changeExportingState, CancelationTokenChdu cancelation)
		{
			ChangeExportingState = changeExportingState;
			Cancelation = cancelation;
		}
		public ExportingChduEventHandler ChangeExportingState
		{
			get { return _changeExportingState; }
			private set { _changeExportingState = value; }
		}

		public CancelationTokenChdu Cancelation
		{
			get { return _cancelation; }
			private set { _cancelation = value; }
		}
		

		/// <summary>
		/// Cancellation is checked before the handler runs, so after Cancel the handler is skipped
		/// and TaxisDrvCancelException reaches the caller. A null token or null handler is simply
		/// skipped.
		/// </summary>
		public void ChangeState(ExportingChduEventArgs args)
		{
			if (Cancelation != null)
			{
				Cancelation.ThrowIfCancelationRequested();
			}

			if (ChangeExportingState != null)
			{
				ChangeExportingState(args);
			}
		}
	}
}
