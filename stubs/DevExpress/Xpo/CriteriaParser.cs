// Stands in for the parser behind DevExpress.Data.Filtering.CriteriaOperator.Parse: the criteria language
// (properties, literals, ? parameters, And/Or/Not, comparisons, Like, In, Between, Is Null, arithmetic,
// functions and collection aggregates such as [Coll][cond].Count()) into a CriteriaOperator tree.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;

namespace DevExpress.Data.Filtering
{
    internal sealed partial class CriteriaParser
    {
        enum K { End, Ident, Prop, Str, Num, Date, Guid, Param, Op, LPar, RPar, Comma, LBr, RBr, Dot }
        struct Tok { public K Kind; public string Text; public object Value; }
        static readonly HashSet<string> Keywords = new HashSet<string>(StringComparer.OrdinalIgnoreCase) { "And", "Or", "Not", "In", "Like", "Is", "Between", "Null", "True", "False" };
        readonly List<Tok> toks = new List<Tok>();
        readonly object[] pars;
        int pos, parIndex;

        public CriteriaParser(string text, object[] parameters)
        {
            pars = parameters ?? new object[0];
            Lex(text);
        }

        void Lex(string s)
        {
            int i = 0;
            while (i < s.Length)
            {
                char c = s[i];
                if (char.IsWhiteSpace(c)) { i++; continue; }
                if (c == '\'')
                {
                    var sb = new StringBuilder(); i++;
                    while (true)
                    {
                        if (i >= s.Length) throw new CriteriaParserException("Unterminated string in criteria: " + s);
                        if (s[i] == '\'') { if (i + 1 < s.Length && s[i + 1] == '\'') { sb.Append('\''); i += 2; continue; } i++; break; }
                        sb.Append(s[i++]);
                    }
                    object val = sb.ToString();
                    if (i < s.Length && s[i] == 'c' && sb.Length == 1 && (i + 1 >= s.Length || !char.IsLetterOrDigit(s[i + 1]))) { val = sb[0]; i++; }
                    toks.Add(new Tok { Kind = K.Str, Value = val }); continue;
                }
                if (c == '#')
                {
                    int e = s.IndexOf('#', i + 1); if (e < 0) throw new CriteriaParserException("Unterminated date in criteria: " + s);
                    var txt = s.Substring(i + 1, e - i - 1);
                    DateTime d;
                    if (!DateTime.TryParse(txt, CultureInfo.InvariantCulture, DateTimeStyles.None, out d)) throw new CriteriaParserException("Bad date " + txt);
                    toks.Add(new Tok { Kind = K.Date, Value = d }); i = e + 1; continue;
                }
                if (c == '{')
                {
                    int e = s.IndexOf('}', i); var txt = s.Substring(i + 1, e - i - 1);
                    toks.Add(new Tok { Kind = K.Guid, Value = new Guid(txt) }); i = e + 1; continue;
                }
                if (c == '[')
                {
                    // a bracket after a property/closing bracket opens a collection condition, else it is a property name
                    var prev = toks.Count > 0 ? toks[toks.Count - 1].Kind : K.End;
                    if (prev == K.Prop || prev == K.RBr || (prev == K.Ident && !Keywords.Contains(toks[toks.Count - 1].Text))) { toks.Add(new Tok { Kind = K.LBr }); i++; continue; }
                    int e = s.IndexOf(']', i); if (e < 0) throw new CriteriaParserException("Unterminated [ in criteria: " + s);
                    toks.Add(new Tok { Kind = K.Prop, Text = s.Substring(i + 1, e - i - 1) }); i = e + 1; continue;
                }
                if (c == ']') { toks.Add(new Tok { Kind = K.RBr }); i++; continue; }
                if (c == '?')
                {
                    int j = i + 1; while (j < s.Length && (char.IsLetterOrDigit(s[j]) || s[j] == '_')) j++;
                    toks.Add(new Tok { Kind = K.Param, Text = s.Substring(i + 1, j - i - 1) }); i = j; continue;
                }
                if (char.IsDigit(c) || (c == '.' && i + 1 < s.Length && char.IsDigit(s[i + 1])))
                {
                    int j = i; while (j < s.Length && (char.IsDigit(s[j]) || s[j] == '.')) j++;
                    if (j < s.Length && (s[j] == 'e' || s[j] == 'E') && j + 1 < s.Length && (char.IsDigit(s[j + 1]) || s[j + 1] == '-' || s[j + 1] == '+'))
                    { j += 2; while (j < s.Length && char.IsDigit(s[j])) j++; }
                    var num = s.Substring(i, j - i); object v;
                    char suf = j < s.Length ? char.ToLowerInvariant(s[j]) : '\0';
                    bool sufUsed = true;
                    switch (suf)
                    {
                        case 'm': v = decimal.Parse(num, NumberStyles.Float, CultureInfo.InvariantCulture); break;
                        case 'f': v = float.Parse(num, CultureInfo.InvariantCulture); break;
                        case 'l': v = long.Parse(num, CultureInfo.InvariantCulture); break;
                        case 'd': v = double.Parse(num, CultureInfo.InvariantCulture); break;
                        default:
                            sufUsed = false;
                            if (num.Contains('.') || num.Contains('e') || num.Contains('E')) v = double.Parse(num, CultureInfo.InvariantCulture);
                            else { long l = long.Parse(num, CultureInfo.InvariantCulture); v = l <= int.MaxValue ? (object)(int)l : l; }
                            break;
                    }
                    if (sufUsed && j + 1 < s.Length && char.IsLetterOrDigit(s[j + 1])) sufUsed = false;
                    if (sufUsed) j++;
                    toks.Add(new Tok { Kind = K.Num, Value = v }); i = j; continue;
                }
                if (char.IsLetter(c) || c == '_' || c == '^' || c == '@')
                {
                    int j = i; while (j < s.Length && (char.IsLetterOrDigit(s[j]) || s[j] == '_' || s[j] == '.' || s[j] == '^' || s[j] == '@')) j++;
                    var id = s.Substring(i, j - i).TrimEnd('.');
                    j = i + id.Length;
                    toks.Add(new Tok { Kind = K.Ident, Text = id }); i = j; continue;
                }
                if (c == '(') { toks.Add(new Tok { Kind = K.LPar }); i++; continue; }
                if (c == ')') { toks.Add(new Tok { Kind = K.RPar }); i++; continue; }
                if (c == ',') { toks.Add(new Tok { Kind = K.Comma }); i++; continue; }
                if (c == '.') { toks.Add(new Tok { Kind = K.Dot }); i++; continue; }
                string two = i + 1 < s.Length ? s.Substring(i, 2) : null;
                if (two == "<>" || two == "!=" || two == "<=" || two == ">=" || two == "==" || two == "&&" || two == "||") { toks.Add(new Tok { Kind = K.Op, Text = two }); i += 2; continue; }
                if ("=<>+-*/%!~&|".IndexOf(c) >= 0) { toks.Add(new Tok { Kind = K.Op, Text = c.ToString() }); i++; continue; }
                throw new CriteriaParserException("Unexpected character '" + c + "' in criteria: " + s);
            }
            toks.Add(new Tok { Kind = K.End });
        }

        Tok Cur => toks[pos];
        bool IsWord(string w) => Cur.Kind == K.Ident && string.Equals(Cur.Text, w, StringComparison.OrdinalIgnoreCase);
        bool IsWordAt(int p, string w) => toks[p].Kind == K.Ident && string.Equals(toks[p].Text, w, StringComparison.OrdinalIgnoreCase);
        bool IsOp(string o) => Cur.Kind == K.Op && Cur.Text == o;
        void Expect(K k) { if (Cur.Kind != k) throw new CriteriaParserException("Expected " + k + " but found " + Cur.Kind + " " + Cur.Text); pos++; }

        public CriteriaOperator ParseAll()
        {
            var r = ParseOr();
            if (Cur.Kind != K.End) throw new CriteriaParserException("Unexpected token " + Cur.Kind + " " + Cur.Text);
            return r;
        }
        public CriteriaOperator[] ParseList()
        {
            var l = new List<CriteriaOperator> { ParseOr() };
            while (Cur.Kind == K.Comma || (Cur.Kind == K.Op && Cur.Text == ";")) { pos++; l.Add(ParseOr()); }
            return l.ToArray();
        }

        CriteriaOperator ParseOr()
        {
            var l = ParseAnd();
            while (IsWord("Or") || IsOp("||")) { pos++; l = GroupOperator.Or(l, ParseAnd()); }
            return l;
        }
        CriteriaOperator ParseAnd()
        {
            var l = ParseNot();
            while (IsWord("And") || IsOp("&&")) { pos++; l = GroupOperator.And(l, ParseNot()); }
            return l;
        }
        CriteriaOperator ParseNot()
        {
            if (IsWord("Not") || IsOp("!")) { pos++; return new UnaryOperator(UnaryOperatorType.Not, ParseNot()); }
            return ParseCompare();
        }
        CriteriaOperator ParseCompare()
        {
            var l = ParseBitwise();
            while (true)
            {
                if (Cur.Kind == K.Op)
                {
                    BinaryOperatorType? t = null;
                    switch (Cur.Text)
                    {
                        case "=": case "==": t = BinaryOperatorType.Equal; break;
                        case "<>": case "!=": t = BinaryOperatorType.NotEqual; break;
                        case "<": t = BinaryOperatorType.Less; break;
                        case ">": t = BinaryOperatorType.Greater; break;
                        case "<=": t = BinaryOperatorType.LessOrEqual; break;
                        case ">=": t = BinaryOperatorType.GreaterOrEqual; break;
                    }
                    if (t == null) return l;
                    pos++; l = new BinaryOperator(l, ParseBitwise(), t.Value); continue;
                }
                if (IsWord("Like")) { pos++; l = new BinaryOperator(l, ParseBitwise(), BinaryOperatorType.Like); continue; }
                if (IsWord("Is"))
                {
                    pos++;
                    bool not = false; if (IsWord("Not")) { not = true; pos++; }
                    if (!IsWord("Null")) throw new CriteriaParserException("Expected Null after Is");
                    pos++;
                    CriteriaOperator n = new UnaryOperator(UnaryOperatorType.IsNull, l);
                    l = not ? new UnaryOperator(UnaryOperatorType.Not, n) : n; continue;
                }
                if (IsWord("Not") && (IsWordAt(pos + 1, "In") || IsWordAt(pos + 1, "Like") || IsWordAt(pos + 1, "Between")))
                {
                    pos++; var inner = ParseCompareTail(l); l = new UnaryOperator(UnaryOperatorType.Not, inner); continue;
                }
                if (IsWord("In") || IsWord("Between")) { l = ParseCompareTail(l); continue; }
                return l;
            }
        }
        CriteriaOperator ParseCompareTail(CriteriaOperator l)
        {
            if (IsWord("Like")) { pos++; return new BinaryOperator(l, ParseBitwise(), BinaryOperatorType.Like); }
            if (IsWord("In"))
            {
                pos++; Expect(K.LPar);
                var items = new List<CriteriaOperator>();
                if (Cur.Kind != K.RPar) { items.Add(ParseOr()); while (Cur.Kind == K.Comma) { pos++; items.Add(ParseOr()); } }
                Expect(K.RPar);
                // a single ? bound to a collection expands to its items
                if (items.Count == 1 && items[0] is OperandValue ov && !(ov.Value is string) && ov.Value is System.Collections.IEnumerable en)
                    return new InOperator(l, en);
                return new InOperator(l, items);
            }
            if (IsWord("Between"))
            {
                pos++; Expect(K.LPar); var b = ParseOr(); Expect(K.Comma); var e = ParseOr(); Expect(K.RPar);
                return new BetweenOperator(l, b, e);
            }
            throw new CriteriaParserException("Unexpected " + Cur.Text);
        }
        CriteriaOperator ParseBitwise()
        {
            var l = ParseAdd();
            while (IsOp("&") || IsOp("|"))
            {
                var t = Cur.Text == "&" ? BinaryOperatorType.BitwiseAnd : BinaryOperatorType.BitwiseOr; pos++;
                l = new BinaryOperator(l, ParseAdd(), t);
            }
            return l;
        }
        CriteriaOperator ParseAdd()
        {
            var l = ParseMul();
            while (IsOp("+") || IsOp("-"))
            {
                var t = Cur.Text == "+" ? BinaryOperatorType.Plus : BinaryOperatorType.Minus; pos++;
                l = new BinaryOperator(l, ParseMul(), t);
            }
            return l;
        }
        CriteriaOperator ParseMul()
        {
            var l = ParseUnary();
            while (IsOp("*") || IsOp("/") || IsOp("%"))
            {
                var t = Cur.Text == "*" ? BinaryOperatorType.Multiply : Cur.Text == "/" ? BinaryOperatorType.Divide : BinaryOperatorType.Modulo; pos++;
                l = new BinaryOperator(l, ParseUnary(), t);
            }
            return l;
        }
        CriteriaOperator ParseUnary()
        {
            if (IsOp("-"))
            {
                pos++; var o = ParseUnary();
                if (o is OperandValue v && !(o is OperandParameter) && v.Value != null && IsNumber(v.Value)) return new OperandValue(Negate(v.Value));
                return new UnaryOperator(UnaryOperatorType.Minus, o);
            }
            if (IsOp("+")) { pos++; return new UnaryOperator(UnaryOperatorType.Plus, ParseUnary()); }
            if (IsOp("~")) { pos++; return new UnaryOperator(UnaryOperatorType.BitwiseNot, ParseUnary()); }
            if (IsOp("!")) { pos++; return new UnaryOperator(UnaryOperatorType.Not, ParseUnary()); }
            return ParsePostfix(ParsePrimary());
        }
        static bool IsNumber(object v) => v is int || v is long || v is decimal || v is double || v is float;
        static object Negate(object v)
        {
            switch (v) { case int i: return -i; case long l: return -l; case decimal m: return -m; case double d: return -d; case float f: return -f; }
            return v;
        }

        CriteriaOperator ParsePostfix(CriteriaOperator op)
        {
            // [Collection][condition].Aggregate(expr)  or  [Collection].Count
            if (op is OperandProperty prop && (Cur.Kind == K.LBr || (Cur.Kind == K.Dot && toks[pos + 1].Kind == K.Ident)))
            {
                CriteriaOperator cond = null; bool hasCond = false;
                if (Cur.Kind == K.LBr)
                {
                    pos++; hasCond = true;
                    if (Cur.Kind != K.RBr) cond = ParseOr();
                    Expect(K.RBr);
                }
                if (Cur.Kind == K.Dot && toks[pos + 1].Kind == K.Ident)
                {
                    pos++; var name = Cur.Text; pos++;
                    CriteriaOperator expr = null;
                    if (Cur.Kind == K.LPar) { pos++; if (Cur.Kind != K.RPar) expr = ParseOr(); Expect(K.RPar); }
                    Aggregate a;
                    if (!Enum.TryParse(name, true, out a)) throw new CriteriaParserException("Unknown aggregate " + name);
                    return MakeAggregate(prop, expr, a, cond);
                }
                if (hasCond) return MakeAggregate(prop, null, Aggregate.Exists, cond);
            }
            return op;
        }
        static CriteriaOperator MakeAggregate(OperandProperty prop, CriteriaOperator expr, Aggregate a, CriteriaOperator cond)
        {
            var name = prop.PropertyName;
            if (name.StartsWith("<") && name.EndsWith(">"))
                return new JoinOperand(name.Substring(1, name.Length - 2), cond, a, expr);
            return new AggregateOperand(prop, expr, a, cond);
        }

        CriteriaOperator ParsePrimary()
        {
            var t = Cur;
            switch (t.Kind)
            {
                case K.Str: case K.Num: case K.Date: case K.Guid: pos++; return new ConstantValue(t.Value);
                case K.Param:
                    pos++;
                    if (!string.IsNullOrEmpty(t.Text)) return new OperandParameter(t.Text);
                    // A "?" past the parameters given is a value placeholder (null), as DevExpress parses it.
                    if (parIndex >= pars.Length) return new OperandValue(null);
                    var pv = pars[parIndex++];
                    return pv as CriteriaOperator ?? new OperandValue(pv);
                case K.Prop: pos++; return new OperandProperty(t.Text);
                case K.LPar: { pos++; var r = ParseOr(); Expect(K.RPar); return r; }
                case K.Ident:
                    {
                        pos++;
                        if (Cur.Kind == K.LPar)
                        {
                            // Collection.Count() / Collection.Sum(expr) written without brackets
                            var dot = t.Text.LastIndexOf('.'); Aggregate ag;
                            if (dot > 0 && Enum.TryParse(t.Text.Substring(dot + 1), true, out ag) && ag != Aggregate.Custom)
                            { pos++; CriteriaOperator e = null; if (Cur.Kind != K.RPar) e = ParseOr(); Expect(K.RPar); return MakeAggregate(new OperandProperty(t.Text.Substring(0, dot)), e, ag, null); }
                            return ParseFunction(t.Text);
                        }
                        switch (t.Text.ToLowerInvariant())
                        {
                            case "true": return new ConstantValue(true);
                            case "false": return new ConstantValue(false);
                            case "null": return new ConstantValue(null);
                        }
                        return new OperandProperty(t.Text);
                    }
            }
            throw new CriteriaParserException("Unexpected token " + t.Kind + " " + t.Text);
        }

        CriteriaOperator ParseFunction(string name)
        {
            Expect(K.LPar);
            var args = new List<CriteriaOperator>();
            if (Cur.Kind != K.RPar) { args.Add(ParseOr()); while (Cur.Kind == K.Comma) { pos++; args.Add(ParseOr()); } }
            Expect(K.RPar);
            Aggregate agg;
            if (Enum.TryParse(name, true, out agg) && agg != Aggregate.Custom && args.Count <= 1 && !(agg == Aggregate.Max || agg == Aggregate.Min) )
                return AggregateOperand.TopLevel(agg, args.Count > 0 ? args[0] : null);
            if ((string.Equals(name, "Max", StringComparison.OrdinalIgnoreCase) || string.Equals(name, "Min", StringComparison.OrdinalIgnoreCase)) && args.Count == 1)
                return AggregateOperand.TopLevel(string.Equals(name, "Max", StringComparison.OrdinalIgnoreCase) ? Aggregate.Max : Aggregate.Min, args[0]);
            if (string.Equals(name, "Not", StringComparison.OrdinalIgnoreCase) && args.Count == 1) return new UnaryOperator(UnaryOperatorType.Not, args[0]);
            if (string.Equals(name, "And", StringComparison.OrdinalIgnoreCase)) return GroupOperator.And(args.ToArray());
            if (string.Equals(name, "Or", StringComparison.OrdinalIgnoreCase)) return GroupOperator.Or(args.ToArray());
            if (string.Equals(name, "ToUpper", StringComparison.OrdinalIgnoreCase)) name = "Upper";
            if (string.Equals(name, "ToLower", StringComparison.OrdinalIgnoreCase)) name = "Lower";
            if (string.Equals(name, "Length", StringComparison.OrdinalIgnoreCase)) name = "Len";
            // Custom('Name', ...) names the registered function in its first operand, as FunctionOperator(Custom, ...) holds it.
            if (string.Equals(name, "Custom", StringComparison.OrdinalIgnoreCase)) return new FunctionOperator(FunctionOperatorType.Custom, args);
            FunctionOperatorType ft;
            if (Enum.TryParse(name, true, out ft) && ft != FunctionOperatorType.Custom && ft != FunctionOperatorType.None && ft != FunctionOperatorType.CustomNonDeterministic)
                return new FunctionOperator(ft, args);
            return new FunctionOperator(name, args.ToArray());
        }
    }
}
