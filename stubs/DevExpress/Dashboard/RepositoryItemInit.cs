// Stands in for the ISupportInitialize of DevExpress repository items: designer code (here the dashboard designer's
// spin, font and border editors; hundreds of forms alike) calls BeginInit/EndInit on them through that interface,
// which the item's own BeginInit/EndInit implement.
using System.ComponentModel;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItem : ISupportInitialize { }
}
