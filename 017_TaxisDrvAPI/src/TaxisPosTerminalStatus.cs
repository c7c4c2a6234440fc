using System;
using TalterixPosLib;
using TaxisDrv.Print;
using System.Globalization;

namespace TaxisDrvAPI
{
	/// <summary>
	/// Status načítania čitačky
	/// </summary>
	public partial class TaxisPosTerminalStatus : TaxisStatus		
	{
		#region Variables
		/// <summary>
		/// ID aplikácie v termináli
		/// </summary>
		private string _AppLabel;

		/// <summary>
		/// Profil karty
		/// </summary>
		private string _DFN;

		/// <summary>
		/// Dátum a čas operácie
		/// </summary>
		private DateTime _TimeStamp;

		/// <summary>
		/// Hodnota v tranzakcii
		/// </summary>
		private decimal _Amount;

		/// <summary>
		/// Celkové súčety
		/// </summary>
		private PosTotals _HostTotals;

		/// <summary>
		/// Totals of POS Terminal
		/// </summary>
		private PosTotals _CTotals;

		/// <summary>
		/// Totals of POS Terminal -- by POS terminal CardOrg
		/// </summary>
		private PosTotals[] _CTotalsByCards;

		/// <summary>
		/// ID aplikácie karty (len pre EMV karty)
		/// </summary>
		private string _AID;

		/// <summary>
		/// Hash karty
		/// </summary>
		private string _HashCard;

		/// <summary>
		/// Variabilný symbol
		/// </summary>
		private string _VariableSymbol;

		/// <summary>
		/// Protokol terminálu(1) na prečítanie čísla karty
		/// </summary>
		private string _ProtocolVersion;

		/// <summary>
		/// Návratový kód POS termnála
		/// </summary>
		private string _ResponseCode;

		/// <summary>
		/// Typ karty (0=EMV kontaktná, 1=doplnok na číslo karty, 2=EMV bezkontájt, 3=magnetická karta čitaná vkladačom, 4=elektronická peňaženka)
		/// </summary>
		private string _CardType;

		/// <summary>
		/// Metóda overenia (0=bez overenia, 1=Signátka(SIG), 2=bez oveírenia + PIN, 3=bez overenia + CDCVM(cvödmí),4=počet pokusov o PIN, 5=nesprávny PIN)
		/// </summary>
		private int _VerifMethod;

		/// <summary>
		/// Autorizačné číslo
		/// </summary>
		private string _Authorization;

		/// <summary>
		/// ID terminá, vyplnené pri socket spojení(2)
		/// </summary>
		private string _TerminalID;

		/// <summary>
		/// PAN+Expiry (zašifrované)
		/// </summary>
		private string _PAN;

		/// <summary>
		/// TransactionID
		/// </summary>
		private string _TransactionID;

		/// <summary>
		/// Status kód tranzakcie
		/// </summary>
		private int _StatusCode;

		/// <summary>
		/// Textová správa
		/// </summary>
		private string _ResponseMessage;

		/// <summary>
		/// Text bločku
		/// </summary>
		private string _ReceiptText;

		/// <summary>
		/// Text bločku pre merchanta
		/// </summary>
		private string _ReceiptTextM;

		/// <summary>
		/// Text bločku pre klienta
		/// </summary>
		private string _ReceiptTextS;

		/// <summary>
		/// Reprezentácia
		/// </summary>
		private string _HTML;
		#endregion
		#region Constructors
		/// <summary>
		/// Konštruktor
		/// </summary>
		public TaxisPosTerminalStatus() { }

		/// <summary>
		/// Konštruktor s výnimkou
		/// </summary>
		/// <param name="p_Ex">Výnimka</param>
		internal TaxisPosTerminalStatus(Exception p_Ex)
			: base(p_Ex) { }

		/// <summary>
		/// Konštruktor s výnimkou a odoslanou správou
		/// </summary>
		/// <param name="p_Ex">Výnimka</param>
		/// <param name="p_Response">Odoslaná správa</param>
		internal TaxisPosTerminalStatus(Exception p_Ex, PosResponse p_Response)
			: base(p_Ex)
		{
			// The response fields are copied even when an exception is given, so a caller still
			// sees what the terminal returned; null leaves them unset.
			SetPosResponse(p_Response);
			// An Ok response overrides the failure set by the base exception constructor: the
			// status is reported as success with error code 0 although the exception was passed
			// in.
			if (p_Response != null && p_Response.Status == PosResponseStatus.Ok)
			{
				OK = true;
				ErrorCode = 0;
			}
		}

		/// <summary>
		/// Konštruktor s výnimkou a odoslanou správou
		/// </summary>
		/// <param name="p_Ex">Výnimka</param>
		/// <param name="p_Message">Pôvodná Správa</param>
		internal TaxisPosTerminalStatus(Exception p_Ex, string p_Message)
			: base(p_Ex)
		{
			// A null or empty message leaves the base exception text unchanged; otherwise the
			// original message is placed first, followed by a new line and the exception text.
			if (!string.IsNullOrEmpty(p_Message))
			{
				Message = p_Message + Environment.NewLine + Message;
			}
		}

		/// <summary>
		/// Konštruktor s odoslanou správou
		/// </summary>
		/// <param name="p_Response">Odoslaná správa</param>
		internal TaxisPosTerminalStatus(PosResponse p_Response)
		{
			SetPosResponse(p_Response);
			// Unlike the exception overload, this one reads Status without a null check, so a null
			// response throws here after SetPosResponse has done nothing.
			if( p_Response.Status == PosResponseStatus.Ok)
			{
				OK = true;
				return;
			}
			OK = false;
			// On failure the error code and message both come from the response status, the code
			// as the enum's numeric value and the message as its name.
			ErrorCode = (int)p_Response.Status;
			Message = p_Response.Status.ToString();
		}

		/// <summary>
		/// Copies every terminal response field into this status; a null response leaves all fields
		/// at their defaults. CTotalsByCards is never filled here.
		/// </summary>
		private void SetPosResponse(PosResponse p_Response)
		{
			if (p_Response != null)
			{
				AppLabel = p_Response.AppLabel;
				DFN = p_Response.DFN;
				TimeStamp = p_Response.TimeStamp;
				Amount = p_Response.Amount;
				AID = p_Response.AID;
				HashCard = p_Response.HashCard;
				VariableSymbol = p_Response.VariableSymbol;
				ProtocolVersion = p_Response.ProtocolVersion;
				ResponseCode = p_Response.ResponseCode;
				CardType = p_Response.CardType;
				Authorization = p_Response.Authorization;
				TerminalID = p_Response.TerminalID;
				PAN = p_Response.PAN;
				TransactionID = p_Response.TransactionID;
				ResponseMessage = p_Response.ResponseMessage;
				ReceiptText = p_Response.ReceiptText;
				ReceiptTextM = p_Response.ReceiptTextM;
				ReceiptTextS = p_Response.ReceiptTextS;
				StatusCode = (int)p_Response.Status;
				VerifMethod = (int)p_Response.VerifMethod;
				// The totals are wrapped in new PosTotals objects only when present, so HostTotals
				// and CTotals stay null for responses without totals, and SetPrintVariables then
				// skips their print fields.
				if (p_Response.HostTotals != null)
				{
					HostTotals = new PosTotals(p_Response.HostTotals);
				}
				if (p_Response.CTotals != null)
				{
					CTotals = new PosTotals(p_Response.CTotals);
				}
			}

		}
		#endregion
		#region Methods
		/// <summary>
		/// Nastaví parametre pre tlač cez printserver
		/// </summary>
		/// <param name="p_Params">Parametre</param>
		/// <param name="p_Culture">Kultúra</param>
		internal void SetPrintVariables(PrintParams p_Params, CultureInfo p_Culture)
		{
			// Each field is written by overwriting an existing key or adding a new one, so the
			// method can run repeatedly on the same PrintParams without adding duplicates. A null
			// field value is passed on as is.
			if (p_Params.ContainsKey("AppLabel"))
			{
				p_Params["AppLabel"] = AppLabel;
			}
			else
			{
				p_Params.AddPrintParam("AppLabel", AppLabel);
			}

			if (p_Params.ContainsKey("DFN"))
			{
				p_Params["DFN"] = DFN;
			}
			else
			{
				p_Params.AddPrintParam("DFN", DFN);
			}

			if (p_Params.ContainsKey("TimeStamp"))
			{
				// The format uses "hh", the 12 hour clock with no AM/PM marker, so 14:05:09 prints
				// as 02:05:09. Without a culture argument the current culture is used, so the ":"
				// and "." here are literal separators.
				p_Params["TimeStamp"] = string.Format("{0:dd.MM.yyyy hh:mm:ss}", TimeStamp);
			}
			else
			{
				p_Params.AddPrintParam("TimeStamp", string.Format("{0:dd.MM.yyyy hh:mm:ss}", TimeStamp));
			}

			if (p_Params.ContainsKey("AID"))
			{
				p_Params["AID"] = AID;
			}
			else
			{
				p_Params.AddPrintParam("AID", AID);
			}

			if (p_Params.ContainsKey("HashCard"))
			{
				p_Params["HashCard"] = HashCard;
			}
			else
			{
				p_Params.AddPrintParam("HashCard", HashCard);
			}

			if (p_Params.ContainsKey("VariableSymbol"))
			{
				p_Params["VariableSymbol"] = VariableSymbol;
			}
			else
			{
				p_Params.AddPrintParam("VariableSymbol", VariableSymbol);
			}


			if (p_Params.ContainsKey("ProtocolVersion"))
			{
				p_Params["ProtocolVersion"] = ProtocolVersion;
			}
			else
			{
				p_Params.AddPrintParam("ProtocolVersion", ProtocolVersion);
			}

			if (p_Params.ContainsKey("ResponseCode"))
			{
				p_Params["ResponseCode"] = ResponseCode;
			}
			else
			{
				p_Params.AddPrintParam("ResponseCode", ResponseCode);
			}

			if (p_Params.ContainsKey("CardType"))
			{
				p_Params["CardType"] = CardType;
			}
			else
			{
				p_Params.AddPrintParam("CardType", CardType);
			}

			if (p_Params.ContainsKey("VerifMethod"))
			{
				// Integer values are turned into text with the current culture, while amounts
				// below use the culture passed in.
				p_Params["VerifMethod"] = VerifMethod.ToString();
			}
			else
			{
				p_Params.AddPrintParam("VerifMethod", VerifMethod.ToString());
			}

			if (p_Params.ContainsKey("Authorization"))
			{
				p_Params["Authorization"] = Authorization;
			}
			else
			{
				p_Params.AddPrintParam("Authorization", Authorization);
			}

			if (p_Params.ContainsKey("TerminalID"))
			{
				p_Params["TerminalID"] = TerminalID;
			}
			else
			{
				p_Params.AddPrintParam("TerminalID", TerminalID);
			}

			if (p_Params.ContainsKey("PAN"))
			{
				p_Params["PAN"] = PAN;
			}
			else
			{
				p_Params.AddPrintParam("PAN", PAN);
			}
			// PAN is split at its last '=' into PAN1 (text before) and PAN2 (text after); for
			// example "AB=CD" gives PAN1 "AB" and PAN2 "CD".
			int i;
			if (!string.IsNullOrEmpty(PAN))
			{
				i = PAN.LastIndexOf('=');
				// A '=' at position 0, or none at all, gives no split, and PAN1 and PAN2 then keep
				// whatever values PrintParams already held.
				if (i > 0)
				{
					if (p_Params.ContainsKey("PAN1"))
					{
						p_Params["PAN1"] = PAN.Substring(0, i);
					}
					else
					{
						p_Params.AddPrintParam("PAN1", PAN.Substring(0, i));
					}
					if (p_Params.ContainsKey("PAN2"))
					{
						p_Params["PAN2"] = PAN.Substring(i + 1);
					}
					else
					{
						p_Params.AddPrintParam("PAN2", PAN.Substring(i + 1));
					}
				}
			}

			if (p_Params.ContainsKey("TransactionID"))
			{
				p_Params["TransactionID"] = TransactionID;
			}
			else
			{
				p_Params.AddPrintParam("TransactionID", TransactionID);
			}

			if (p_Params.ContainsKey("Amount"))
			{
				// Amounts always have two decimals, with the separator taken from p_Culture; 12.5
				// gives "12.50" or "12,50".
				p_Params["Amount"] = Amount.ToString("0.00", p_Culture);
			}
			else
			{
				p_Params.AddPrintParam("Amount", Amount.ToString("0.00", p_Culture));
			}

			if (p_Params.ContainsKey("ResponseMessage"))
			{
				p_Params["ResponseMessage"] = ResponseMessage;
			}
			else
			{
				p_Params.AddPrintParam("ResponseMessage", ResponseMessage);
			}

			if (p_Params.ContainsKey("StatusCode"))
			{
				p_Params["StatusCode"] = StatusCode.ToString();
			}
			else
			{
				p_Params.AddPrintParam("StatusCode", StatusCode.ToString());
			}

			// Note the mapping: HostTotals fills the "CTotals.*" keys, while CTotals fills the
			// "POS_Terminal.*" keys further down. Templates depend on these key names.
			if (HostTotals != null)
			{
				if (p_Params.ContainsKey("CTotals.RefundCount"))
				{
					p_Params["CTotals.RefundCount"] = HostTotals.RefundCount.ToString();
				}
				else
				{
					p_Params.AddPrintParam("CTotals.RefundCount",HostTotals.RefundCount.ToString());
				}
				if (p_Params.ContainsKey("CTotals.RefundSum"))
				{
					p_Params["CTotals.RefundSum"] = HostTotals.RefundSum.ToString("0.00", p_Culture);
				}
				else
				{
					p_Params.AddPrintParam("CTotals.RefundSum", HostTotals.RefundSum.ToString("0.00", p_Culture));
				}
				if (p_Params.ContainsKey("CTotals.SalesCount"))
				{
					p_Params["CTotals.SalesCount"] = HostTotals.SalesCount.ToString();
				}
				else
				{
					p_Params.AddPrintParam("CTotals.SalesCount", HostTotals.SalesCount.ToString());
				}
				if (p_Params.ContainsKey("CTotals.SalesSum"))
				{
					p_Params["CTotals.SalesSum"] = HostTotals.SalesSum.ToString("0.00", p_Culture);
				}
				else
				{
					p_Params.AddPrintParam("CTotals.SalesSum", HostTotals.SalesSum.ToString("0.00", p_Culture));
				}
			}

			// With no terminal totals these keys are neither added nor cleared, so values from an
			// earlier call stay in PrintParams.
			if (CTotals != null)
			{
				if (p_Params.ContainsKey("POS_Terminal.RefundCount"))
				{
					p_Params["POS_Terminal.RefundCount"] = CTotals.RefundCount.ToString();
				}
				else
				{
					p_Params.AddPrintParam("POS_Terminal.RefundCount", CTotals.RefundCount.ToString());
				}
				if (p_Params.ContainsKey("POS_Terminal.RefundSum"))
				{
					p_Params["POS_Terminal.RefundSum"] = CTotals.RefundSum.ToString("0.00", p_Culture);
				}
				else
				{
					p_Params.AddPrintParam("POS_Terminal.RefundSum", CTotals.RefundSum.ToString("0.00", p_Culture));
				}
				if (p_Params.ContainsKey("POS_Terminal.SalesCount"))
				{
					p_Params["POS_Terminal.SalesCount"] = CTotals.SalesCount.ToString();
				}
				else
				{
					p_Params.AddPrintParam("POS_Terminal.SalesCount", CTotals.SalesCount.ToString());
				}
				if (p_Params.ContainsKey("POS_Terminal.SalesSum"))
				{
					p_Params["POS_Terminal.SalesSum"] = CTotals.SalesSum.ToString("0.00", p_Culture);
				}
				else
				{
					p_Params.AddPrintParam("POS_Terminal.SalesSum", CTotals.SalesSum.ToString("0.00", p_Culture));
				}
			}

			if (p_Params.ContainsKey("ReceiptText"))
			{
				p_Params["ReceiptText"] = ReceiptText;
			}
			else
			{
				p_Params.AddPrintParam("ReceiptText", ReceiptText);
			}

			if (p_Params.ContainsKey("ReceiptTextM"))
			{
				p_Params["ReceiptTextM"] = ReceiptTextM;
			}
			else
			{
				p_Params.AddPrintParam("ReceiptTextM", ReceiptTextM);
			}

			if (p_Params.ContainsKey("ReceiptTextS"))
			{
				p_Params["ReceiptTextS"] = ReceiptTextS;
			}
			else
			{
				p_Params.AddPrintParam("ReceiptTextS", ReceiptTextS);
			}
		}
		#endregion
		#region Properties
		/// <summary>
		/// ID aplikácie v termináli
		/// </summary>
		public string AppLabel
		{
			get { return _AppLabel; }
			set { _AppLabel = value; }
		}

		/// <summary>
		/// Profil karty
		/// </summary>
		public string DFN
		{
			get { return _DFN; }
			set { _DFN = value; }
		}

		/// <summary>
		/// Dátum a čas operácie
		/// </summary>
		public DateTime TimeStamp
		{
			get { return _TimeStamp; }
			set { _TimeStamp = value; }
		}

		/// <summary>
		/// Hodnota v tranzakcii
		/// </summary>
		public decimal Amount
		{
			get { return _Amount; }
			set { _Amount = value; }
		}

		/// <summary>
		/// Celkové súčety
		/// </summary>
		public PosTotals HostTotals
		{
			get { return _HostTotals; }
			set { _HostTotals = value; }
		}

		/// <summary>
		/// Totals of POS Terminal
		/// </summary>
		public PosTotals CTotals
		{
			get { return _CTotals; }
			set { _CTotals = value; }	
		}

		/// <summary>
		/// Totals of POS Terminal -- by POS terminal CardOrg
		/// </summary>
		public PosTotals[] CTotalsByCards
		{
			get { return _CTotalsByCards; }
			set { _CTotalsByCards = value; }
		}

		/// <summary>
		/// ID aplikácie karty (len pre EMV karty)
		/// </summary>
		public string AID
		{
			get { return _AID; }
			set { _AID = value; }
		}

		/// <summary>
		/// Hash karty
		/// </summary>
		public string HashCard
		{
			get { return _HashCard; }
			set { _HashCard = value; }
		}

		/// <summary>
		/// Variabilný symbol
		/// </summary>
		public string VariableSymbol
		{
			get { return _VariableSymbol; }
			set { _VariableSymbol = value; }
		}

		/// <summary>
		/// Protokol terminálu(1) na prečítanie čísla karty
		/// </summary>
		public string ProtocolVersion
		{
			get { return _ProtocolVersion; }
			set { _ProtocolVersion = value; }
		}

		/// <summary>
		/// Návratový kód POS termnála
		/// </summary>
		public string ResponseCode
		{
			get { return _ResponseCode; }
			set { _ResponseCode = value; }
		}

		/// <summary>
		/// Typ karty (0=EMV kontaktná, 1=doplnok na číslo karty, 2=EMV bezkontájt, 3=magnetická karta čitaná vkladačom, 4=elektronická peňaženka)
		/// </summary>
		public string CardType
		{
			get { return _CardType; }
			set { _CardType = value; }
		}

		/// <summary>
		/// Metóda overenia (0=bez overenia, 1=Signátka(SIG), 2=bez oveírenia + PIN, 3=bez overenia + CDCVM(cvödmí),4=počet pokusov o PIN, 5=nesprávny PIN)
		/// </summary>
		public int VerifMethod
		{
			get { return _VerifMethod; }
			set { _VerifMethod = value; }
		}

		/// <summary>
		/// Autorizačné číslo
		/// </summary>
		public string Authorization
		{
			get { return _Authorization; }
			set { _Authorization = value; }
		}

		/// <summary>
		/// ID terminá, vyplnené pri socket spojení(2)
		/// </summary>
		public string TerminalID
		{
			get { return _TerminalID; }
			set { _TerminalID = value; }
		}

		/// <summary>
		/// PAN+Expiry (zašifrované)
		/// </summary>
		public string PAN
		{
			get { return _PAN; }
			set { _PAN = value; }
		}

		/// <summary>
		/// TransactionID
		/// </summary>
		public string TransactionID
		{
			get { return _TransactionID; }
			set { _TransactionID = value; }
		}

		/// <summary>
		/// Status kód tranzakcie
		/// </summary>
		public int StatusCode
		{
			get { return _StatusCode; }
			set { _StatusCode = value; }
		}

		/// <summary>
		/// Textová správa
		/// </summary>
		public string ResponseMessage
		{
			get { return _ResponseMessage; }
			set { _ResponseMessage = value; }
		}

		/// <summary>
		/// Text bločku
		/// </summary>
		public string ReceiptText
		{
			get { return _ReceiptText; }
			set { _ReceiptText = value; }
		}

		/// <summary>
		/// Text bločku pre merchanta
		/// </summary>
		public string ReceiptTextM
		{
			get { return _ReceiptTextM; }
			set { _ReceiptTextM = value; }
		}

		/// <summary>
		/// Text bločku pre klienta
		/// </summary>
		public string ReceiptTextS
		{
			get { return _ReceiptTextS; }
			set { _ReceiptTextS = value; }
		}

		/// <summary>
		/// Reprezentácia
		/// </summary>
		public string HTML
		{
			get { return _HTML; }
			set { _HTML = value; }
		}

		#endregion
	}
}
