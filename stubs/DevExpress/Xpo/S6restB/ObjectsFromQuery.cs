// Stands in for XPO's Session.GetObjectsFromQuery and LoadDataMemberOrderItem: objects built from the rows of a
// plain SQL query, each result column (by its index) written into the class member the item names.
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo
{
    /// <summary>Which column of a query's result fills which member of the loaded class.</summary>
    public partial class LoadDataMemberOrderItem
    {
        public LoadDataMemberOrderItem(int indexInResultSet, string classMemberName) { IndexInResultSet = indexInResultSet; ClassMemberName = classMemberName; }
        public int IndexInResultSet { get; }
        public string ClassMemberName { get; }
    }

    public partial class Session
    {
        /// <summary>The query's rows as objects of T; the members are filled from the columns the items name.</summary>
        public ICollection<T> GetObjectsFromQuery<T>(LoadDataMemberOrderItem[] members, string sql)
            => GetObjectsFromQuery(GetClassInfo(typeof(T)), members, sql).Cast<T>().ToList();

        /// <summary>The query's rows as objects of T; the columns fill the class's members in their order.</summary>
        public ICollection<T> GetObjectsFromQuery<T>(string sql)
            => GetObjectsFromQuery(GetClassInfo(typeof(T)), null, sql).Cast<T>().ToList();

        public ICollection<object> GetObjectsFromQuery(XPClassInfo classInfo, LoadDataMemberOrderItem[] members, string sql)
        {
            var data = ExecuteQuery(sql);
            var res = new List<object>();
            if (data?.ResultSet == null || data.ResultSet.Length == 0) return res;
            var order = members ?? classInfo.PersistentProperties.Cast<XPMemberInfo>().Select((m, i) => new LoadDataMemberOrderItem(i, m.Name)).ToArray();
            var infos = order.Select(o => classInfo.GetMember(o.ClassMemberName)).ToList();
            foreach (var row in data.ResultSet[0].Rows)
            {
                var obj = CreateObjectInternal(classInfo, true);
                var pb = obj as PersistentBase;
                pb?.SetLoading(true);
                try
                {
                    for (int i = 0; i < order.Length; i++)
                    {
                        var m = infos[i];
                        var v = order[i].IndexInResultSet < row.Values.Length ? row.Values[order[i].IndexInResultSet] : null;
                        if (v is DBNull) v = null;
                        if (m.ReferenceType != null) v = v == null ? null : GetObjectByKey(m.ReferenceType, v);
                        else if (m.Converter != null) v = m.Converter.ConvertFromStorageType(ValueConvert.To(v, m.Converter.StorageType));
                        else if (v != null) v = ValueConvert.To(v, m.MemberType);
                        m.SetValue(obj, v);
                    }
                }
                finally { pb?.SetLoading(false); }
                if (pb != null) { pb.isNew = false; pb.modifiedOld.Clear(); }
                res.Add(obj);
            }
            return res;
        }
    }
}

namespace DevExpress.Xpo
{
    public partial class XPCollection
    {
        /// <summary>The class the collection holds; settable as the forms' designers set it.</summary>
        public new Type ObjectType
        {
            get => base.ObjectType;
            set { ObjectClassInfo = value == null ? null : (Session != null ? Session.GetClassInfo(value) : XpoDefault.Dictionary.GetClassInfo(value)); }
        }
    }
}
