// Stands in for DXErrorProvider's shared GetErrorIcon event (DevExpress.XtraEditors.DXErrorProvider): a handler may
// give its own icon for an error type (the Esw panels show a grant/deny or update/error icon for User1/User2).
using System.Drawing;

namespace DevExpress.XtraEditors.DXErrorProvider
{
    public class GetErrorIconEventArgs : System.EventArgs
    {
        public GetErrorIconEventArgs(ErrorType errorType, Image errorIcon) { ErrorType = errorType; ErrorIcon = errorIcon; }
        public ErrorType ErrorType { get; }
        /// <summary>The icon shown; a handler replaces it.</summary>
        public Image ErrorIcon { get; set; }
    }

    public delegate void GetErrorIconEventHandler(GetErrorIconEventArgs e);

    public partial class DXErrorProvider
    {
        /// <summary>Raised for every icon lookup of an error type, for all providers.</summary>
        public static event GetErrorIconEventHandler GetErrorIcon;

        /// <summary>The icon of an error type after the GetErrorIcon handlers had their say.</summary>
        protected internal static Image DajErrorIcon(ErrorType errorType)
        {
            var e = new GetErrorIconEventArgs(errorType, GetErrorIconInternal(errorType));
            GetErrorIcon?.Invoke(e);
            return e.ErrorIcon;
        }
    }
}
