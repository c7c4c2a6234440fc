// Stands in for RepositoryItemGridLookUpEdit(Base).RepositoryItems (DevExpress.XtraEditors.Repository): the editors kept
// for the columns of the lookup's popup grid (EditUlohaBase adds the picture combo its column shows).
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemGridLookUpEditBase
    {
        public RepositoryItemCollection RepositoryItems { get; } = new RepositoryItemCollection();
    }
}
