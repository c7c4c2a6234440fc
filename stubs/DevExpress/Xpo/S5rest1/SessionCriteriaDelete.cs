// Stand-in for XPO's Session.Delete<T>(criteria) (delete every object of a class that the criteria select) and
// Session.FindObjectAsync<T>(criteria), as 041 (DphZaradenieKV, tKontrolnyVykaz, PrehladZakaziekHelper,
// ArchivaciaSkenovanychUkolovychListkov, PokladnicnyDokladExtensions) calls them. Added for 041 (group rest1).
using System.Collections.Generic;
using System.Linq;
using System.Threading;
using System.Threading.Tasks;
using DevExpress.Data.Filtering;

namespace DevExpress.Xpo
{
    public partial class Session
    {
        /// <summary>Deletes the objects of T the criteria select (all of them when it is null); deleted records are
        /// selected too, so a criteria on GCRecord reaches them.</summary>
        public void Delete<T>(CriteriaOperator criteria)
        {
            var objects = GetObjects(GetClassInfo(typeof(T)), criteria, null, 0, true, true).Cast<object>().ToList();
            foreach (var o in objects) Delete(o);
        }

        public Task<T> FindObjectAsync<T>(CriteriaOperator criteria) => Task.FromResult(FindObject<T>(criteria));
        public Task<T> FindObjectAsync<T>(CriteriaOperator criteria, CancellationToken cancellationToken)
        {
            cancellationToken.ThrowIfCancellationRequested();
            return Task.FromResult(FindObject<T>(criteria));
        }
    }
}
