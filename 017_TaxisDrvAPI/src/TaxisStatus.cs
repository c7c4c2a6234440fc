using System;
using TaxisDrv;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Status is returned by all the methods.
	/// OK tells whether the return value is valid, whether an error occurred during processing.
	/// If OK is true, ErrorCode is 0, otherwise it contains the error code.
	/// Additionally, the Message contains further description.
	/// </summary>
	public class TaxisStatus
	{
		bool ok;
		string message;
		int errorCode;
		int warningCode;

		internal TaxisStatus(TaxisStatus ret)
		{
			if (ret != null)
			{
				this.OK = ret.OK;
				this.Message = ret.Message;
				this.ErrorCode = ret.ErrorCode;
			}
			else
			{
				Message = "Internal error";
				OK = false;
				ErrorCode = 9998;
			}
		}

		internal TaxisStatus(Exception ex)
		{
			this.OK = false;
			this.Message = ex.Message;

			if (ex is TaxisDrvException)
			{
				var tdrvex = (TaxisDrvException)ex;
				this.ErrorCode = tdrvex.ErrorCode;
			}
			else
				this.ErrorCode = -1;
		}

		public TaxisStatus()
		{
			OK = true;
			Message = string.Empty;
			ErrorCode = 0;
		}

		public bool OK
		{
			get { return ok; }
			set { ok = value; }
		}

		public string Message
		{
			get { return message; }
			set { message = value; }
		}

		public int ErrorCode
		{
			get { return errorCode; }
			set { errorCode = value; }
		}

		public int WarningCode
		{
			get { return warningCode; }
			set { warningCode = value; }
		}

		public void AddWarning(int code, string message)
		{
			WarningCode |= code;
			if (string.IsNullOrEmpty(Message))
				Message = message;
			else
				Message = Message + System.Environment.NewLine + message;
		}

		public void AddError(string message)
		{
			if (string.IsNullOrEmpty(Message))
				Message = message;
			else
				Message = Message + System.Environment.NewLine + message;
		}
	}
}
