// Stands in for XPO's Session.ExecuteQuery(sql, parameterValues) form, which 041 calls with the values of
// the query's parameters in order: they are handed on as the query's parameter collection.
using System.Linq;
using DevExpress.Data.Filtering;
using DevExpress.Xpo.DB;

namespace DevExpress.Xpo
{
    public partial class Session
    {
        public SelectedData ExecuteQuery(string sql, object[] parameterValues)
            => ExecuteQuery(sql, new QueryParameterCollection((parameterValues ?? new object[0]).Select(v => new OperandValue(v)).ToArray()));
    }
}
