// DevExpress.Data.Filtering.ContainsOperator: a collection property holds a row that meets the condition
// (an Exists aggregate over that collection).
using System;

namespace DevExpress.Data.Filtering
{
    [Serializable]
    public class ContainsOperator : AggregateOperand
    {
        public ContainsOperator() { AggregateType = Aggregate.Exists; }
        public ContainsOperator(OperandProperty collectionProperty, CriteriaOperator condition) : base(collectionProperty, null, Aggregate.Exists, condition) { }
        public ContainsOperator(string collectionProperty, CriteriaOperator condition) : this(new OperandProperty(collectionProperty), condition) { }
    }
}
