// Stands in for XPO's ColumnDefaultValueAttribute: the default value of a persistent member's column
// (041 gives new Boolean columns of existing tables their value for the rows already there); it keeps
// the value for whoever creates the column.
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
