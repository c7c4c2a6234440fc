// Stands in for XPO's ColumnDefaultValueAttribute: the default a member's column gets in the database, so that rows
// existing when the column is added read that value (041 gives run-time members a default this way).
using System;

namespace DevExpress.Xpo
{
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field, Inherited = true)]
    public sealed class ColumnDefaultValueAttribute : Attribute
    {
        public ColumnDefaultValueAttribute(object defaultValue) { DefaultValue = defaultValue; }
        public object DefaultValue { get; }
    }
}
