// s16 g003m: the class info of the records a server-mode source serves, under the name the program reads late-bound
// (036 uPanelGrid.NastavFilterPracovnychPomerov: DataSource.ClassInfo.TableName, when 003's employment grid opens).
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo
{
    public partial class XPServerCollectionSource
    {
        public XPClassInfo ClassInfo => ObjectClassInfo;
    }
}
