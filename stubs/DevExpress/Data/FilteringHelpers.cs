// Stands in for DevExpress.Data.Filtering.Helpers: evaluating a criteria expression on an object
// through an evaluator context (which says how the object's properties are read), and the base of
// criteria patchers that walk a criteria tree and rebuild the nodes whose operands changed.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.Xpo.Helpers;

namespace DevExpress.Data.Filtering.Helpers
{
    public partial class EvaluatorProperty
    {
        public EvaluatorProperty(string propertyPath) { PropertyPath = propertyPath; PropertyPathTokenized = propertyPath.Split('.'); }
        public string PropertyPath { get; }
        public string[] PropertyPathTokenized { get; }
    }

    public partial class EvaluatorContext
    {
        public EvaluatorContext(EvaluatorContextDescriptor descriptor, object source) { Descriptor = descriptor; Source = source; }
        public EvaluatorContextDescriptor Descriptor { get; }
        public object Source { get; }
        public object GetPropertyValue(EvaluatorProperty property) => Descriptor.GetPropertyValue(Source, property);
    }

    /// <summary>Says how the properties, nested objects and collections of an evaluated object are read.</summary>
    public abstract partial class EvaluatorContextDescriptor
    {
        public abstract object GetPropertyValue(object source, EvaluatorProperty propertyPath);
        public abstract EvaluatorContext GetNestedContext(object source, string propertyPath);
        public abstract IEnumerable GetCollectionContexts(object source, string collectionName);
        public virtual IEnumerable GetQueryContexts(object source, string queryTypeName, CriteriaOperator condition, int top) => throw new NotSupportedException("Join queries are not evaluated by this context");
        public virtual bool IsTopLevelCollectionSource => false;

        /// <summary>Reads a dotted path through nested contexts.</summary>
        internal object Read(object source, string path)
        {
            var tokens = path.Split('.');
            var desc = this; var obj = source;
            for (int i = 0; i < tokens.Length - 1; i++)
            {
                var ctx = desc.GetNestedContext(obj, tokens[i]);
                if (ctx == null) return null;
                desc = ctx.Descriptor; obj = ctx.Source;
            }
            return desc.GetPropertyValue(obj, new EvaluatorProperty(tokens[tokens.Length - 1]));
        }
    }

    /// <summary>Reads properties through property descriptors (of the given collection, else of the object's type).</summary>
    public partial class EvaluatorContextDescriptorDefault : EvaluatorContextDescriptor
    {
        readonly PropertyDescriptorCollection properties;
        public EvaluatorContextDescriptorDefault(PropertyDescriptorCollection properties) { this.properties = properties; }
        public EvaluatorContextDescriptorDefault(Type type) : this(TypeDescriptor.GetProperties(type)) { }
        PropertyDescriptor Find(object source, string name) => properties?.Find(name, true) ?? (source == null ? null : TypeDescriptor.GetProperties(source).Find(name, true));
        public override object GetPropertyValue(object source, EvaluatorProperty propertyPath)
        {
            if (propertyPath.PropertyPathTokenized.Length > 1) return Read(source, propertyPath.PropertyPath);
            if (source == null) return null;
            if (propertyPath.PropertyPath == "This") return source;
            var pd = Find(source, propertyPath.PropertyPath) ?? throw new InvalidOperationException("Property " + propertyPath.PropertyPath + " not found");
            return pd.GetValue(source);
        }
        public override EvaluatorContext GetNestedContext(object source, string propertyPath)
        {
            var v = GetPropertyValue(source, new EvaluatorProperty(propertyPath));
            return v == null ? null : new EvaluatorContext(new EvaluatorContextDescriptorDefault(TypeDescriptor.GetProperties(v)), v);
        }
        public override IEnumerable GetCollectionContexts(object source, string collectionName)
        {
            if (!(GetPropertyValue(source, new EvaluatorProperty(collectionName)) is IEnumerable items)) return null;
            return items.Cast<object>().Select(o => new EvaluatorContext(new EvaluatorContextDescriptorDefault(TypeDescriptor.GetProperties(o)), o)).ToList();
        }
    }

    /// <summary>Evaluates one criteria expression on objects, reading their properties through the context.</summary>
    public partial class ExpressionEvaluator
    {
        readonly CriteriaOperator criteria;
        readonly ObjectEvaluator evaluator = new ObjectEvaluator(null);
        public ExpressionEvaluator(EvaluatorContextDescriptor descriptor, CriteriaOperator criteria) : this(descriptor, criteria, false, null) { }
        public ExpressionEvaluator(EvaluatorContextDescriptor descriptor, CriteriaOperator criteria, bool caseSensitive) : this(descriptor, criteria, caseSensitive, null) { }
        /// <summary>
        /// The caseSensitive and customFunctions arguments are ignored in this stub. In DevExpress,
        /// the first makes string comparisons case-sensitive and the second adds custom functions
        /// the criteria can call.
        /// </summary>
        public ExpressionEvaluator(EvaluatorContextDescriptor descriptor, CriteriaOperator criteria, bool caseSensitive, ICollection customFunctions)
        {
            this.criteria = criteria;
            evaluator.PropertyResolver = (o, path) => descriptor.Read(o, path);
        }
        public object Evaluate(object theObject) => evaluator.Evaluate(theObject, criteria);
        public bool Fit(object theObject) => evaluator.Fit(theObject, criteria);
    }

    /// <summary>
    /// Walks a criteria tree; each Visit returns the node itself when no operand changed, else a new node
    /// with the changed operands. Subclasses override Visit to drop or replace nodes.
    /// </summary>
    public abstract partial class ClientCriteriaLazyPatcherBase
    {
        public abstract partial class AggregatesCommonProcessingBase
        {
            public CriteriaOperator Process(CriteriaOperator op) => ReferenceEquals(op, null) ? null : Dispatch(op);
            CriteriaOperator Dispatch(CriteriaOperator op)
            {
                switch (op)
                {
                    case null: return null;
                    case OperandValue v: return Visit(v);
                    case OperandProperty p: return Visit(p);
                    case AggregateOperand a: return Visit(a);
                    case JoinOperand j: return Visit(j);
                    case BetweenOperator b: return Visit(b);
                    case BinaryOperator b: return Visit(b);
                    case UnaryOperator u: return Visit(u);
                    case InOperator i: return Visit(i);
                    case GroupOperator g: return Visit(g);
                    case FunctionOperator f: return Visit(f);
                    default: return op;
                }
            }
            static bool Same(IList<CriteriaOperator> a, IList<CriteriaOperator> b) => a.Count == b.Count && a.Zip(b, ReferenceEquals).All(x => x);
            public virtual CriteriaOperator Visit(OperandValue theOperand) => theOperand;
            public virtual CriteriaOperator Visit(OperandProperty theOperand) => theOperand;
            public virtual CriteriaOperator Visit(AggregateOperand theOperand)
            {
                var cond = Process(theOperand.Condition); var expr = Process(theOperand.AggregatedExpression);
                if (ReferenceEquals(cond, theOperand.Condition) && ReferenceEquals(expr, theOperand.AggregatedExpression)) return theOperand;
                return new AggregateOperand(theOperand.CollectionProperty, expr, theOperand.AggregateType, cond);
            }
            public virtual CriteriaOperator Visit(JoinOperand theOperand)
            {
                var cond = Process(theOperand.Condition); var expr = Process(theOperand.AggregatedExpression);
                if (ReferenceEquals(cond, theOperand.Condition) && ReferenceEquals(expr, theOperand.AggregatedExpression)) return theOperand;
                return new JoinOperand(theOperand.JoinTypeName, cond, theOperand.AggregateType, expr);
            }
            public virtual CriteriaOperator Visit(BetweenOperator theOperator)
            {
                var t = Process(theOperator.TestExpression); var b = Process(theOperator.BeginExpression); var e = Process(theOperator.EndExpression);
                if (ReferenceEquals(t, theOperator.TestExpression) && ReferenceEquals(b, theOperator.BeginExpression) && ReferenceEquals(e, theOperator.EndExpression)) return theOperator;
                return new BetweenOperator(t, b, e);
            }
            public virtual CriteriaOperator Visit(BinaryOperator theOperator)
            {
                var l = Process(theOperator.LeftOperand); var r = Process(theOperator.RightOperand);
                if (ReferenceEquals(l, theOperator.LeftOperand) && ReferenceEquals(r, theOperator.RightOperand)) return theOperator;
                return new BinaryOperator(l, r, theOperator.OperatorType);
            }
            public virtual CriteriaOperator Visit(UnaryOperator theOperator)
            {
                var o = Process(theOperator.Operand);
                if (ReferenceEquals(o, theOperator.Operand)) return theOperator;
                return new UnaryOperator(theOperator.OperatorType, o);
            }
            public virtual CriteriaOperator Visit(InOperator theOperator)
            {
                var l = Process(theOperator.LeftOperand); var ops = theOperator.Operands.Select(Process).ToList();
                if (ReferenceEquals(l, theOperator.LeftOperand) && Same(ops, theOperator.Operands)) return theOperator;
                var res = new InOperator(); res.LeftOperand = l; res.Operands.AddRange(ops); return res;
            }
            public virtual CriteriaOperator Visit(GroupOperator theOperator)
            {
                var ops = theOperator.Operands.Select(Process).ToList();
                if (Same(ops, theOperator.Operands)) return theOperator;
                return new GroupOperator(theOperator.OperatorType, ops);
            }
            public virtual CriteriaOperator Visit(FunctionOperator theOperator)
            {
                var ops = theOperator.Operands.Select(Process).ToList();
                if (Same(ops, theOperator.Operands)) return theOperator;
                var res = new FunctionOperator(); res.OperatorType = theOperator.OperatorType; res.Operands.AddRange(ops); return res;
            }
        }
    }
}
