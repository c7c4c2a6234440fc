// Stands in for DevExpress.Data.Filtering.CriteriaToWhereClauseHelper.GetDynamicLinqWhere: a criteria operator written
// as a Dynamic LINQ where clause (012 uPanelGridDennik narrows a query with it through 029's System.Linq.Dynamic Where).
using System;
using System.Globalization;
using System.Linq;

namespace DevExpress.Data.Filtering
{
    public static partial class CriteriaToWhereClauseHelper
    {
        /// <summary>
        /// Only groups, binary, In, Between and unary operators, properties and values are written
        /// in this stub, and any other criteria kind throws NotSupportedException at the end; the
        /// library's helper also writes function operators into the where clause.
        /// </summary>
        public static string GetDynamicLinqWhere(CriteriaOperator criteria)
        {
            if (ReferenceEquals(criteria, null)) return "true";
            switch (criteria)
            {
                case GroupOperator g:
                    if (g.Operands.Count == 0) return "true";
                    return "(" + string.Join(g.OperatorType == GroupOperatorType.And ? " and " : " or ", g.Operands.Select(GetDynamicLinqWhere)) + ")";
                case BinaryOperator b:
                    return "(" + GetDynamicLinqWhere(b.LeftOperand) + " " + Op(b.OperatorType) + " " + GetDynamicLinqWhere(b.RightOperand) + ")";
                case InOperator i:
                    return "(" + string.Join(" or ", i.Operands.Select(o => GetDynamicLinqWhere(i.LeftOperand) + " == " + GetDynamicLinqWhere(o))) + ")";
                case BetweenOperator bw:
                    return "(" + GetDynamicLinqWhere(bw.TestExpression) + " >= " + GetDynamicLinqWhere(bw.BeginExpression) + " and " + GetDynamicLinqWhere(bw.TestExpression) + " <= " + GetDynamicLinqWhere(bw.EndExpression) + ")";
                case UnaryOperator u:
                    switch (u.OperatorType)
                    {
                        case UnaryOperatorType.Not: return "!(" + GetDynamicLinqWhere(u.Operand) + ")";
                        case UnaryOperatorType.IsNull: return "(" + GetDynamicLinqWhere(u.Operand) + " == null)";
                        case UnaryOperatorType.Minus: return "-" + GetDynamicLinqWhere(u.Operand);
                        default: return GetDynamicLinqWhere(u.Operand);
                    }
                case OperandProperty p:
                    return p.PropertyName.Trim('[', ']');
                case OperandValue v:
                    return Literal(v.Value);
            }
            throw new NotSupportedException("criteria not written as Dynamic LINQ: " + criteria);
        }

        static string Op(BinaryOperatorType t)
        {
            switch (t)
            {
                case BinaryOperatorType.Equal: return "==";
                case BinaryOperatorType.NotEqual: return "!=";
                case BinaryOperatorType.Greater: return ">";
                case BinaryOperatorType.Less: return "<";
                case BinaryOperatorType.LessOrEqual: return "<=";
                case BinaryOperatorType.GreaterOrEqual: return ">=";
                case BinaryOperatorType.Plus: return "+";
                case BinaryOperatorType.Minus: return "-";
                case BinaryOperatorType.Multiply: return "*";
                case BinaryOperatorType.Divide: return "/";
                case BinaryOperatorType.Modulo: return "%";
            }
            throw new NotSupportedException("operator not written as Dynamic LINQ: " + t);
        }

        static string Literal(object v)
        {
            if (v == null) return "null";
            if (v is string s) return "\"" + s.Replace("\\", "\\\\").Replace("\"", "\\\"") + "\"";
            if (v is bool bo) return bo ? "true" : "false";
            if (v is Enum) return Convert.ToInt64(v).ToString(CultureInfo.InvariantCulture);
            if (v is DateTime d) return "DateTime(" + d.Year + "," + d.Month + "," + d.Day + "," + d.Hour + "," + d.Minute + "," + d.Second + ")";
            if (v is Guid g) return "Guid(\"" + g + "\")";
            return Convert.ToString(v, CultureInfo.InvariantCulture);
        }
    }
}
