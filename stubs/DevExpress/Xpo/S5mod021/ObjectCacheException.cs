// Stands in for XPO's DevExpress.Xpo.Exceptions.ObjectCacheException: thrown when an object with a key that the
// session's identity map already holds for another object is loaded or committed (021 RocnaUzavierkaFenrevel catches it).
using System;

namespace DevExpress.Xpo.Exceptions
{
    public class ObjectCacheException : Exception
    {
        public ObjectCacheException() : base("An object with the same key is already in the session's object cache.") { }
        public ObjectCacheException(string message) : base(message) { }
        public ObjectCacheException(object id, object theObject, object oldObject)
            : base($"The object cache already holds another object with the key {id}.") { }
    }
}
