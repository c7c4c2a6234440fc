// Stand-in for DevExpress.Utils.Extensions' collection helpers, as 041's MailExtensions (HashSet(Of String).AddRange)
// calls them. Added for 041 (group rest1).
using System.Collections.Generic;

namespace DevExpress.Utils.Extensions
{
    public static partial class CollectionExtensions
    {
        /// <summary>Adds each item to the collection (a set keeps an item once).</summary>
        public static void AddRange<T>(this ICollection<T> collection, IEnumerable<T> items)
        {
            if (items == null) return;
            foreach (var item in items) collection.Add(item);
        }
    }
}
