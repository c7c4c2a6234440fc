// Stands in for XPO's batch delete (Session.Delete<T>(criteria)) and XPQueryExtensions.Query<T>(session), written from
// their callers in 041 (tOrganizaciaOdbytMesiac, tOrganizaciaValidator): the delete removes the stored rows of T that the
// criteria selects in one DELETE, at once, as SessionExtensions.Update changes them.
using System;
using DevExpress.Data.Filtering;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Helpers;

namespace DevExpress.Xpo
{
    public static partial class SessionExtensions
    {
        /// <summary>Deletes every stored row of T the criteria selects (all rows for Nothing), in one DELETE; returns 0 as Update does.</summary>
        public static int Delete<T>(this Session session, CriteriaOperator criteria)
        {
            var ci = session.GetClassInfo(typeof(T));
            session.EnsureSchema(ci);
            var del = new DeleteStatement(ci.Table, "N0");
            var conv = new CriteriaToStatement(session, ci, null, null);
            del.Condition = conv.Convert(criteria);
            if (conv.HasJoins) throw new NotSupportedException("Delete criteria may only name the class's own columns");
            session.DataLayer.ModifyData(del);
            return 0;
        }
    }

    public static partial class XPQueryExtensions
    {
        /// <summary>The session's query over T (as session.Query(Of T)()).</summary>
        public static XPQuery<T> Query<T>(this Session session) => new XPQuery<T>(session);
    }
}
