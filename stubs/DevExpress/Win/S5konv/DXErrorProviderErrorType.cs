// Stands in for the way DevExpress code names the error kinds through the error provider class
// (DXErrorProvider.DXErrorProvider.ErrorType.Critical): a shared member ErrorType whose value is of the
// ErrorType enum, so ".Critical" etc. reach the enum's members through it.
namespace DevExpress.XtraEditors.DXErrorProvider
{
    public partial class DXErrorProvider
    {
        /// <summary>The error kinds, reached through the class: ErrorType.Critical, ErrorType.Warning, ...</summary>
        public static ErrorType ErrorType => default(ErrorType);
    }
}
