using System.ComponentModel;

namespace DevExpress.Utils.Behaviors
{
    /// <summary>The designers' BeginInit/EndInit around their settings (CType(BehaviorManager1, ISupportInitialize)), as the real manager offers.</summary>
    public partial class BehaviorManager : ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
}
