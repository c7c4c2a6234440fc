/*
 * Evaluates arithmetic expressions given as text in two passes: a table-driven lexer turns the
 * characters into a queue of OperatorToken objects, and a recursive-descent parser consumes that
 * queue and computes the value as it goes, with one method per precedence level from Expression_1
 * down to Expression_2. Operators are found by binary search in the sorted m_LexiconDefinition by
 * text and precedence, so the same text can mean different operators at different levels. Evaluate
 * first matches the decimal separator to the current culture, returns plain numbers directly and
 * turns every failure into one exception. Its second overload maps failures, infinity and NaN to a
 * caller default. Logical expressions are handed to a DataTable computed column instead.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.Linq;

namespace TaxisDrv.Common
{
    public class MathExpression
    {
        #region Interní datové typy

        /// <summary>
        /// Kinds the lexer assigns: names found in the function list, all other names (which the
        /// parser resolves as constants), numbers, one-character operator tokens, and single
        /// characters that fit none of these, such as the blank appended to every input.
        /// </summary>
        private enum ExpressionPartType
        {
            MATHEMATIC_EXPRESSION = 1,
            VARIABLE = 2,
            NUMBER = 3,
            INNER_FUNCTION = 4,
            DOT = 5
        }

        /// <summary>
        /// Used both as the level a parser method asks for and as the tie-breaker between lexicon
        /// entries with the same text, such as '-' as ADDITIVE and as UNARY. ANY makes
        /// OperatorToken.Compare ignore precedence.
        /// </summary>
        private enum OperatorPrecedence
        {
            ANY = -1,
            CLOSING = 1,
            ADDITIVE = 2,
            MULTIPLICATIVE = 3,
            POWER = 4,
            UNARY = 5,
            POSTFIX = 6
        }

        /// <summary>
        /// Serves as a lexer token, as a lexicon entry and as the comparer that sorts and searches
        /// the lexicon. Compare reads only its two arguments, so any instance can act as the
        /// comparer.
        /// </summary>
        private sealed class OperatorToken : IComparer<Object>
        {
            public string Text;
            public ExpressionPartType Kind;
            public OperatorPrecedence Precedence;
            public string Label;

            public OperatorToken() { }

            #region IComparer<Object> Members

            /// <summary>
            /// Orders by number when both texts parse as doubles, otherwise by text, and by
            /// precedence only when the texts are equal. The sort in init_LexiconDefinition and the
            /// search in find_Operator must both use this same order. Example: '-' ADDITIVE (2)
            /// sorts before '-' UNARY (5).
            /// </summary>
            public int Compare(object x, object y)
            {
                OperatorToken xToken = x as OperatorToken;
                OperatorToken yToken = y as OperatorToken;
                double xNumber, yNumber;

                // Texts that are equal as numbers, such as "2" and "2.0", fall through to the text
                // comparison.
                if (double.TryParse(xToken.Text, out xNumber) && double.TryParse(yToken.Text, out yNumber))
                {
                    if (xNumber > yNumber)
                        return 1;

                    if (xNumber < yNumber)
                        return -1;
                }

                if (xToken.Text.CompareTo(yToken.Text) > 0)
                    return 1;

                if (xToken.Text.CompareTo(yToken.Text) < 0)
                    return -1;

                // Once the texts are equal, ANY on either side matches any precedence on the
                // other.
                if (xToken.Precedence == OperatorPrecedence.ANY || yToken.Precedence == OperatorPrecedence.ANY)
                    return 0;

                if (xToken.Precedence > yToken.Precedence)
                    return 1;

                if (xToken.Precedence < yToken.Precedence)
                    return -1;

                return 0;
            }
            #endregion
        }
        #endregion


        static MathExpression m_Expression;
        #region Konstruktory
        List<Object> m_AvailableExpressionParts = null; // Stavební lexikální "kameny"
        /// <summary>
        /// The row is the lexer state minus 1 and the column is the character class minus 1; filled
        /// in init.
        /// </summary>
        int[,] m_StateTransitionTable = null; // Stavová tabulka
        /// <summary>
        /// Positions 0 to 2 ('&lt;', '&gt;', '+') get their own table columns; every later
        /// character shares column 7.
        /// </summary>
        string m_OperatorCharacters = null; // String obsahující defaultní operátorové znaky
        /// <summary>
        /// Must stay sorted by OperatorToken.Compare for the binary search in find_Operator.
        /// </summary>
        List<Object> m_LexiconDefinition = null; // Definice lexikálních částí výrazu
        // Názvy podporovaných matematických funkcí
        string[] m_AvailMathExpressionsParts = new string[] { "sin", "cos", "tan", "asin", "acos", "atan", "sqrt", "max", "min", "floor", "ceil", "log10", "log", "ln", "round", "trunc", "abs", "-", "+" };
        // Zásobník načtených čísel
        Stack<Object> m_ParserStack = new Stack<Object>();

        public MathExpression()
        {
            init();
        }

        public static MathExpression Expression
        {
            get
            {
                // Created on first read and returned on every later read, so all callers of this
                // property share one instance and its m_ParserStack.
                if (m_Expression == null)
                {
                    m_Expression = new MathExpression();
                }
                return m_Expression;
            }
        }
        #endregion
        /// <summary>
        /// Inicializační metoda
        /// </summary>
        private void init()
        {

            // Řádky odpovídají stavům konečného automatu
            // Sloupce reprezentují rozpoznané lexikální částí výrazu seskupené na základě jejich schopnosti
            // vtvořit gramatikálně správný výraz
            int[,] tbl = { 
                 /* State1 */			{2,         4,                  1,              1,						4,          6,          7}, //  State 1
                 /* State2 */			{2,         3,					3,              3,						3,          3,          3}, //  State 2
                 /* State3 */    		{1,		    1,					1,              1,						1,          1,          1}, //  State 3
                 /* State4 */			{2,         4,              	5,				5,						4,          5,          5}, //  State 4
                 /* State5 */			{1,		    1,					1,				1,						1,          1,          1}, //  State 5
                 /* State6 */			{1,		    1,                  1,				1,						1,          1,          1}, //  State 6
                 /* State7 */			{1,		    1,					1,				1,						1,          1,          1}  //  State 7
                             };
            // The table above drives lexicalAnalyz. Columns: 1 letter, 2 digit or point, 3 '<', 4
            // '>', 5 '+', 6 any character outside m_OperatorCharacters such as a blank, 7 every
            // other operator character. States: 1 between tokens, 2 inside a name, 4 inside a
            // number; reaching 3, 5, 6 or 7 emits a token, after which the lexer resets to 1
            // itself. Example: in state 4 a '*' (column 7) gives 5 and ends the number. The
            // lexicon is built first because the loop below reads it.
            init_LexiconDefinition();
            m_StateTransitionTable = tbl;
            m_OperatorCharacters = "<>+-*/%=|&^!~,()";
            // Appending after the sixteen base characters leaves their positions, and so the
            // column mapping, unchanged. Of the lexicon texts only '\' is not already in the base
            // string, and this is how it becomes an operator character.
            foreach (OperatorToken ep in m_LexiconDefinition)
            {
                m_OperatorCharacters += ep.Text;
            }
            // isMathematicalExpression binary-searches this array, which requires it to be sorted
            // by the same default comparer.
            Array.Sort(m_AvailMathExpressionsParts);
            m_AvailableExpressionParts = new List<Object>();
        }

        /// <summary>
        /// Inicializační metoda. Definuje lexikální struktury konečného automatu.
        /// </summary>
        private void init_LexiconDefinition()
        {
            // There is one entry per operator text and precedence. '-' and '+' appear twice, as
            // ADDITIVE and as UNARY, so the parser level that searches decides which one applies.
            // '|' and '&' share the multiplicative level with '*', '/', '\' and '%'.
            m_LexiconDefinition = new List<object>();
            OperatorToken op = new OperatorToken();
            op.Text = "-";
            op.Kind = ExpressionPartType.INNER_FUNCTION;
            op.Precedence = OperatorPrecedence.ADDITIVE;
            m_LexiconDefinition.Add(op);
            op = new OperatorToken();
            op.Text = "+";
            op.Kind = ExpressionPartType.INNER_FUNCTION;
            op.Precedence = OperatorPrecedence.ADDITIVE;
            m_LexiconDefinition.Add(op);
            op = new OperatorToken();
            op.Text = "*";
            op.Kind = ExpressionPartType.INNER_FUNCTION;
            op.Precedence = OperatorPrecedence.MULTIPLICATIVE;
            m_LexiconDefinition.Add(op);
            op = new OperatorToken();
            op.Text = "/";
            op.Kind = ExpressionPartType.INNER_FUNCTION;
            op.Precedence = OperatorPrecedence.MULTIPLICATIVE;
            m_LexiconDefinition.Add(op);
            op = new OperatorToken();
            op.Text = @"\";
            op.Kind = ExpressionPartType.INNER_FUNCTION;
            op.Precedence = OperatorPrecedence.MULTIPLICATIVE;
            m_LexiconDefinition.Add(op);
            op = new OperatorToken();
            op.Text = "%";
            op.Kind = ExpressionPartType.INNER_FUNCTION;
            op.Precedence = OperatorPrecedence.MULTIPLICATIVE;
            m_LexiconDefinition.Add(op);
            op = new OperatorToken();
            op.Text = "^";
            op.Kind = ExpressionPartType.INNER_FUNCTION;
            op.Precedence = OperatorPrecedence.POWER;
            m_LexiconDefinition.Add(op);
            op = new OperatorToken();
            op.Text = "!";
            op.Kind = ExpressionPartType.INNER_FUNCTION;
            op.Precedence = OperatorPrecedence.POSTFIX;
            m_LexiconDefinition.Add(op);
            op = new OperatorToken();
            op.Text = "|";
            op.Kind = ExpressionPartType.INNER_FUNCTION;
            op.Precedence = OperatorPrecedence.MULTIPLICATIVE;
            m_LexiconDefinition.Add(op);
            op = new OperatorToken();
            op.Text = "&";
            op.Kind = ExpressionPartType.INNER_FUNCTION;
            op.Precedence = OperatorPrecedence.MULTIPLICATIVE;
            m_LexiconDefinition.Add(op);
            op = new OperatorToken();
            op.Text = "-";
            op.Kind = ExpressionPartType.INNER_FUNCTION;
            op.Precedence = OperatorPrecedence.UNARY;
            m_LexiconDefinition.Add(op);
            op = new OperatorToken();
            op.Text = "+";
            op.Kind = ExpressionPartType.INNER_FUNCTION;
            op.Precedence = OperatorPrecedence.UNARY;
            m_LexiconDefinition.Add(op);
            op = new OperatorToken();
            op.Text = "(";
            op.Kind = ExpressionPartType.INNER_FUNCTION;
            op.Precedence = OperatorPrecedence.POSTFIX;
            m_LexiconDefinition.Add(op);
            op = new OperatorToken();
            op.Text = ")";
            op.Kind = ExpressionPartType.INNER_FUNCTION;
            op.Precedence = OperatorPrecedence.CLOSING;
            m_LexiconDefinition.Add(op);

            // The last entry built acts as the comparer; sorting here is what makes the binary
            // search in find_Operator valid.
            m_LexiconDefinition.Sort((IComparer<Object>)op);
        }
        /// <summary>
        /// Calls the binary evaluator with 0 as the second operand; the unary cases there (UNARY
        /// '-' and '+', and '!') read only op1.
        /// </summary>
        private double applyUnaryOperator(OperatorToken ep, double op)
        {
            return applyBinaryOperator(ep, op, 0);
        }

        /// <summary>
        /// Vyhodnotí binární operátor na základě daltších argumentů
        /// </summary>
        /// <param name="ep">Znak operátoru nebo název funkce</param>
        /// <param name="op1">Levý operand</param>
        /// <param name="op2">Pravý operand</param>
        /// <returns>Hodnota binárkní operace</returns>
        private double applyBinaryOperator(OperatorToken ep, double op1, double op2)
        {
            // Worked values: 6 & 3 = 2 and 6 | 3 = 7 on int-cast operands, 2 ^ 3 = 8, 7 % 3 = 1.
            switch (ep.Text.ToLower())
            {
                case "&":
                    return (int)op1 & (int)op2;
                case "|":
                    return (int)op1 | (int)op2;
                case "^":
                    return Math.Pow(op1, op2);
                case "+":
                    if (ep.Precedence == OperatorPrecedence.ADDITIVE)
                        return op2 + op1;
                    if (ep.Precedence == OperatorPrecedence.UNARY)
                        return op1;
                    // A '+' or '-' with any other precedence leaves the switch and reaches the
                    // exception below.
                    break;
                case "-":
                    if (ep.Precedence == OperatorPrecedence.ADDITIVE)
                        return op1 - op2;
                    if (ep.Precedence == OperatorPrecedence.UNARY)
                        return -1 * op1;
                    break;
                case "*":
                    return op2 * op1;
                case @"/":
                    // This is double division, so 1/0 gives infinity rather than an exception; the
                    // Evaluate overload with errorDefault maps that to the default.
                    return op1 / op2;
                case @"\":
                    // Both operands are cast to long first, so 7\2 = 3 and -7\2 = -3. A divisor
                    // below 1 in magnitude becomes 0 and throws.
                    return (long)op1 / (long)op2;
                case "%":
                    return op1 % op2;
                // The operand is truncated to int and multiplied down to 1: 5! = 120 and 3.7! = 6.
                // Values of 1 or less, negatives included, give 1.
                case "!":
                    double factorial = 1;
                    if (op1 > 1)
                    {
                        for (int i = (int)op1; i >= 1; i--)
                        {
                            factorial *= i;
                        }
                    }
                    return factorial;
            }
            throw new Exception(String.Format("Binary operator \"{0}\" not defined", ep.Text));
        }

        /// <summary>
        /// Vyhodnotí vnitřní funkci na základě protokolu
        /// </summary>
        /// <param name="symbol"></param>
        /// <param name="arguments"></param>
        /// <returns></returns>
        private double applyMathematicalExpression(string symbol, List<Object> arguments)
        {
            // Arguments arrive from FunctionArguments as boxed doubles. Each function reads only
            // the count it needs, so extra arguments are ignored and a missing one throws on the
            // list index. Trigonometric functions work in radians, as Math does.
            switch (symbol.ToLower())
            {
                case "cos":
                    return Math.Cos((double)arguments[0]);
                case "sin":
                    return Math.Sin((double)arguments[0]);
                case "tan":
                    return Math.Tan((double)arguments[0]);
                case "floor":
                    return Math.Floor((double)arguments[0]);
                case "ceil":
                    return Math.Ceiling((double)arguments[0]);
                case "max":
                    return Math.Max((double)arguments[0], (double)arguments[1]);
                case "min":
                    return Math.Min((double)arguments[0], (double)arguments[1]);
                case "asin":
                    return Math.Asin((double)arguments[0]);
                case "acos":
                    return Math.Acos((double)arguments[0]);
                case "atan":
                    return Math.Atan((double)arguments[0]);
                case "sqrt":
                    return Math.Sqrt((double)arguments[0]);
                case "log10":
                    return Math.Log10((double)arguments[0]);
                // 'log' uses base 10 like 'log10'; the natural logarithm is 'ln'.
                case "log":
                    return Math.Log10((double)arguments[0]);
                case "abs":
                    return Math.Abs((double)arguments[0]);
                case "round":
                    // Math.Round rounds halves to even: round(2.5) = 2, round(3.14159, 2) = 3.14.
                    if (arguments.Count > 1)
                    {
                        return Math.Round((double)arguments[0], Convert.ToInt32(arguments[1]));
                    }
                    else
                    {
                        return Math.Round((double)arguments[0]);
                    }
                case "trunc":
                    return Math.Truncate((double)arguments[0]);
                case "ln":
                    return Math.Log((double)arguments[0]);
                case "-":
                    return -1 * (double)arguments[0];
                case "+":
                    return 1 * (double)arguments[0];
            }
            // Every name in m_AvailMathExpressionsParts has a case here, and only such names are
            // tagged MATHEMATIC_EXPRESSION, so the list and this switch must change together.
            throw new Exception(String.Format("Internal function \"{0}\" not defined", symbol));
        }

        /// <summary>
        /// Metoda vyhodnotí matematické konstanty
        /// </summary>
        /// <param name="mathConstant"></param>
        /// <returns></returns>
        private double applyMathematicConstant(string mathConstant)
        {
            // Every name not in the function list arrives here; only e and pi, in any letter case,
            // have values.
            switch (mathConstant.ToLower())
            {
                case "e":
                    return Math.E;
                case "pi":
                    return Math.PI;
            }
            throw new Exception(String.Format("Internal math constant \"{0}\" not defined", mathConstant));
        }

        /// <summary>
        /// Realizuje lexikální analýzu výrazu
        /// </summary>
        /// <param name="expression"></param>
        /// <param name="expressionQueue"></param>
        /// <returns></returns>
        private Boolean lexicalAnalyz(string expression, ref Queue<Object> expressionQueue)
        {
            // from marks where the current token starts, to is the character being read, and state
            // is the 1-based row of m_StateTransitionTable. The method always returns true.
            OperatorToken ep;
            int from = 0, to = 0, state = 1, index;
            char ch;
            bool afterSemicolon = false;

            expressionQueue = new Queue<Object>();
            // The appended blank falls into column 6 and forces the last name or number to be
            // emitted before the loop ends.
            expression += " ";
            while (to <= expression.Length - 1)
            {
                // After a semicolon the next pass moves one character on and resumes in the number
                // state, with the token start one position back.
                if (afterSemicolon)
                {
                    to++;
                    from = to - 1;
                    state = 4;
                }
                ch = expression[to];
                // IndexOf gives -1 for characters outside the operator set, hence 2; positions 0,
                // 1 and 2 give columns 3, 4 and 5.
                index = m_OperatorCharacters.IndexOf(ch) + 3;
                if (ch == ';')
                {
                    afterSemicolon = true;
                    if (ch + 1 != expression.Length && expression[to + 1] != ' ')
                        expression = expression.Insert(to + 1, " ");
                }
                else
                {
                    afterSemicolon = false;
                }

                // Letters count only within A to Z after upper-casing, so a letter such as 'č'
                // falls into column 6 like a blank.
                if (index == 2)
                {
                    if ("ABCDEFGHIJKLMNOPQRSTUVWXYZ".IndexOf(Char.ToUpper(ch)) >= 0)
                        index = 1;
                    else if ("0123456789.".IndexOf((Char.ToUpper(ch))) >= 0)
                        index = 2;
                    else
                        index = 6;                      // Dot
                }
                else if (index > 5)
                {
                    index = 7;// Neither dot no letter. Assuming operator;
                }
                state = m_StateTransitionTable[state - 1, index - 1];
                ep = null;
                // States 3 and 5 are reached on the character after a name or number, so the token
                // is from..to-1 and to is stepped back to read that character again from state 1.
                // States 6 and 7 take the current character itself. Example "2*3": '2' enters 4;
                // '*' gives 5 and emits "2"; '*' read again gives 7 and emits "*"; '3' enters 4;
                // the appended blank emits "3" and, read again, ends as a state-6 token.
                switch (state)
                {
                    case 3:
                        ep = new OperatorToken();
                        ep.Text = Splitter.Clean<string>(expression.Substring(from, to - from), new string[] { " ", "," });
                        // Other names become VARIABLE and are resolved by applyMathematicConstant.
                        if (isMathematicalExpression(ep.Text))
                        {
                            ep.Kind = ExpressionPartType.MATHEMATIC_EXPRESSION;
                        }
                        else
                        {
                            ep.Kind = ExpressionPartType.VARIABLE;
                        }

                        expressionQueue.Enqueue(ep);
                        state = 1;
                        to--;
                        break;

                    case 5:
                        ep = new OperatorToken();
                        ep.Text = Splitter.Clean<string>(expression.Substring(from, to - from), new string[] { " ", "," });
                        ep.Kind = ExpressionPartType.NUMBER;
                        expressionQueue.Enqueue(ep);
                        state = 1;
                        to--;
                        break;

                    case 6:
                        ep = new OperatorToken();
                        ep.Text = Splitter.Clean<string>(expression.Substring(from, to - from + 1), new string[] { " ", "," });
                        ep.Kind = ExpressionPartType.DOT;
                        expressionQueue.Enqueue(ep);
                        state = 1;
                        break;

                    case 7:
                        ep = new OperatorToken();
                        ep.Text = Splitter.Clean<string>(expression.Substring(from, to - from + 1), new string[] { " ", "," });
                        ep.Kind = ExpressionPartType.INNER_FUNCTION;
                        expressionQueue.Enqueue(ep);
                        state = 1;
                        break;
                }
                to++;
                // The next token starts after an emitted one; inside a name or number, from stays
                // put.
                if (state == 1)
                    from = to;
            }
            return true;
        }

        /// <summary>
        /// Binary-searches the lexicon with a probe token carrying the wanted text and precedence.
        /// It returns the matching entry, or null when none matches or the search throws. Example:
        /// ("-", UNARY) finds the unary minus, while ("*", POWER) finds nothing.
        /// </summary>
        private OperatorToken find_Operator(string str, OperatorPrecedence precedence)
        {
            try
            {
                OperatorToken epf = new OperatorToken();
                epf.Text = str;
                epf.Precedence = precedence;
                epf.Label = "";

                int resultIndex = m_LexiconDefinition.BinarySearch((Object)epf, (IComparer<Object>)epf);
                if (resultIndex > -1)
                {
                    return m_LexiconDefinition[resultIndex] as OperatorToken;
                }

                return null;
            }
            catch (System.Exception ex)
            {
                return null;
            }
        }

        /// <summary>
        /// Vrátí True, jestliže daný řetězec koresponduje s matematickým symbolem
        /// </summary>
        /// <param name="str"></param>
        /// <returns></returns>
        private bool isMathematicalExpression(string str)
        {
            try
            {
                // Lower-casing lets "Max" or "SIN" match; a negative result means not found.
                int result = Array.BinarySearch(m_AvailMathExpressionsParts, str.ToLower());
                if (result > -1)
                    return true;
                else
                    return false;
            }
            catch (Exception ex)
            {
                return false;
            }
        }


        /// <summary>
        /// Analyzuje gramatiku výrazu a vypočte jeho hodnotu.
        /// </summary>
        /// <param name="expressionQueue"></param>
        /// <returns></returns>
        private double parse(ref Queue<Object> expressionQueue)
        {
            // Levels from loosest to tightest: Expression_1 (+, -), Expression_1_2 (*, /, \, %, |,
            // &), Expression_1_3 (^), Expression_1_5 (leading sign), Expression_1_6 (postfix !),
            // Expression_2 (parentheses, numbers, constants, functions). Parsing stops at the
            // first token no level accepts, and anything left in the queue is not examined.
            return Expression_1(ref expressionQueue);
        }

        /// <summary>
        /// Expression_1 ::= Expression_1_2 + Expression_1_2 ...
        /// Expression_1 ::= Expression_1_2 - Expression_1_2 ...
        /// Expression_1 ::= Expression_1_2
        /// </summary>
        /// <param name="expressionQueue"></param>
        /// <returns></returns>
        private double Expression_1(ref Queue<Object> expressionQueue)
        {
            return Expression_1_1(ref expressionQueue, Expression_1_2(ref expressionQueue));
        }

        /// <summary>
        /// Folds additive operators left to right. The operator is applied to the running value and
        /// the next term, then the method recurses with the result, so 8-3-2 = (8-3)-2 = 3. A token
        /// that is not an additive operator is left for the caller.
        /// </summary>
        private double Expression_1_1(ref Queue<Object> expressionQueue, double op1)
        {
            OperatorToken tx = null, ep = null;

            if (expressionQueue.Count > 0)
                tx = expressionQueue.Peek() as OperatorToken;
            else
                return op1;

            // Asking for ADDITIVE selects the binary '+' and '-' entries, not the unary ones.
            if ((ep = find_Operator(tx.Text, OperatorPrecedence.ADDITIVE)) != null)
            {
                expressionQueue.Dequeue();
                op1 = applyBinaryOperator(ep, op1, Expression_1_2(ref expressionQueue));
                op1 = Expression_1_1(ref expressionQueue, op1);
            }

            return op1;
        }
        /// <summary>
        /// Expression_1_2 ::= Expression_1_3 @ Expression_1_3 ...
        /// Expression_1_2 ::= Expression_1_3
        /// @ = *, /, \, %, |, &amp;
        /// </summary>
        /// <param name="expressionQueue"></param>
        /// <returns></returns>
        private double Expression_1_2(ref Queue<Object> expressionQueue)
        {
            return Expression_1_2(ref expressionQueue, Expression_1_3(ref expressionQueue));
        }

        /// <summary>
        /// The multiplicative level uses the same left fold: 8/4/2 = (8/4)/2 = 1.
        /// </summary>
        private double Expression_1_2(ref Queue<Object> expressionQueue, double op1)
        {
            OperatorToken tx = null, ep = null;

            if (expressionQueue.Count > 0)
                tx = expressionQueue.Peek() as OperatorToken;
            else
                return op1;

            if ((ep = find_Operator(tx.Text, OperatorPrecedence.MULTIPLICATIVE)) != null)
            {
                expressionQueue.Dequeue();
                op1 = applyBinaryOperator(ep, op1, Expression_1_3(ref expressionQueue));
                op1 = Expression_1_2(ref expressionQueue, op1);
            }

            return op1;
        }
        /// <summary>
        /// Expression_1_3 ::= Expression_1_4 ^ Expression_1_4 ...
        /// Expression_1_3 ::= Expression_1_4 
        /// </summary>
        /// <param name="expressionQueue"></param>
        /// <returns></returns>
        private double Expression_1_3(ref Queue<Object> expressionQueue)
        {
            return Expression_1_3(ref expressionQueue, Expression_1_4(ref expressionQueue));
        }

        /// <summary>
        /// The same left fold applies here, so powers group to the left: 2^3^2 = (2^3)^2 = 64.
        /// </summary>
        private double Expression_1_3(ref Queue<Object> expressionQueue, double op1)
        {
            OperatorToken tx = null, ep = null;

            if (expressionQueue.Count > 0)
                tx = expressionQueue.Peek() as OperatorToken;
            else
                return op1;

            if ((ep = find_Operator(tx.Text, OperatorPrecedence.POWER)) != null)
            {
                expressionQueue.Dequeue();
                op1 = applyBinaryOperator(ep, op1, Expression_1_4(ref expressionQueue));
                op1 = Expression_1_3(ref expressionQueue, op1);
            }

            return op1;
        }
        /// <summary>
        /// Expression_1_4 ::= Expression_1_5
        /// </summary>
        /// <param name="expressionQueue"></param>
        /// <returns></returns>
        private double Expression_1_4(ref Queue<Object> expressionQueue)
        {
            return Expression_1_5(ref expressionQueue);
        }

        /// <summary>
        /// Expression_1_5 ::= - Expression_1_6
        /// Expression_1_5 ::= + Expression_1_6
        /// Expression_1_5 ::= Expression_1_6
        /// </summary>
        /// <param name="expressionQueue"></param>
        /// <returns></returns>
        private double Expression_1_5(ref Queue<Object> expressionQueue)
        {
            // The sign is handled below the power level, so it binds before '^': -2^2 = (-2)^2 =
            // 4. Only one sign is taken, because its operand goes straight to Expression_1_6.
            OperatorToken ep, tx = null;

            if (expressionQueue.Count > 0)
                tx = expressionQueue.Peek() as OperatorToken;
            else
                throw new Exception("Invalid Expression");

            if ((ep = find_Operator(tx.Text, OperatorPrecedence.UNARY)) != null)
            {
                expressionQueue.Dequeue();

                // Expresion_1_5 := - (Expression_2)
                // Expresion_1_5 := - procedure
                return applyUnaryOperator(ep, Expression_1_6(expressionQueue));
            }
            else
            {
                return Expression_1_6(expressionQueue);
            }
        }

        /// <summary>
        /// Expression_1_6 ::= Expression_2 !
        /// Expression_1_6 ::= Expression_2
        /// </summary>
        /// <param name="expressionQueue"></param>
        /// <returns></returns>
        private double Expression_1_6(Queue<Object> expressionQueue)
        {
            return Expression_1_6(expressionQueue, Expression_2(ref expressionQueue));
        }

        /// <summary>
        /// At most one postfix operator is applied to an operand.
        /// </summary>
        private double Expression_1_6(Queue<Object> expressionQueue, double op1)
        {
            OperatorToken tx = null, ep = null;

            if (expressionQueue.Count > 0)
                tx = expressionQueue.Peek() as OperatorToken;
            else
                return op1;

            if ((ep = find_Operator(tx.Text, OperatorPrecedence.POSTFIX)) != null)
            {
                expressionQueue.Dequeue();
                return applyUnaryOperator(ep, op1);
            }

            return op1;
        }

        /// <summary>
        /// Expression_2 ::= ( Expression_1 )
        /// Expression_2 ::= Operand  { "Operand" may be number, math constant or math function }
        /// </summary>
        /// <param name="expressionQueue"></param>
        /// <returns></returns>
        private double Expression_2(ref Queue<Object> expressionQueue)
        {
            OperatorToken tx = null;
            double op = 0;
            if (expressionQueue.Count > 0)
                tx = expressionQueue.Peek() as OperatorToken;
            else
                throw new Exception("Invalid Expression");

            // A parenthesis restarts at the loosest level: (8-2)*3 = 18.
            if (tx.Text == "(")
            {
                expressionQueue.Dequeue();
                op = Expression_1(ref expressionQueue);
                // The next token must be ')'; an empty queue makes Dequeue throw, which Evaluate
                // reports as Invalid Expression.
                tx = expressionQueue.Dequeue() as OperatorToken;
                if (tx.Text != ")")
                {
                    throw new Exception("Invalid Expression");
                }
                return op;
            }
            else
            {

                switch (tx.Kind)
                {
                    case ExpressionPartType.VARIABLE:
                        expressionQueue.Dequeue();
                        return applyMathematicConstant(tx.Text);
                    case ExpressionPartType.MATHEMATIC_EXPRESSION:
                        expressionQueue.Dequeue();
                        return applyMathematicalExpression(tx.Text, FunctionArguments(expressionQueue));
                    case ExpressionPartType.NUMBER:
                        expressionQueue.Dequeue();
                        // The text is converted with the current culture, which is why Evaluate
                        // first rewrites the decimal separator to match it. Every literal read is
                        // also pushed onto m_ParserStack.
                        m_ParserStack.Push(Convert.ToDouble(tx.Text));
                        return Convert.ToDouble(tx.Text);
                    // Any other token, such as an operator where an operand belongs, is rejected.
                    default:
                        throw new Exception("Invalid Expression");
                }
            }
        }

        /// <summary>
        /// Analyzuje argumenty matematické funkce
        /// </summary>
        /// <param name="expressionQueue"></param>
        /// <returns></returns>
        private List<Object> FunctionArguments(Queue<Object> expressionQueue)
        {
            // Expects '(' argument {',' argument} ')' right after the function name. Each argument
            // is a full Expression_1, so it can itself be any expression. A name without '('
            // throws.
            OperatorToken tx;
            List<Object> mathSubexpressionParams = new List<Object>();
            if (expressionQueue.Count > 0)
                tx = expressionQueue.Peek() as OperatorToken;
            else
                throw new Exception("Invalid Expression");

            if (tx.Text == "(")
            {

                expressionQueue.Dequeue();
                mathSubexpressionParams.Add(Expression_1(ref expressionQueue));
                tx = expressionQueue.Dequeue() as OperatorToken;
                // After each argument the token must be ',' or ')'; anything else throws, as does
                // running out of tokens.
                while (tx.Text != ")")
                {
                    if (tx.Text == ",")
                    {
                        mathSubexpressionParams.Add(Expression_1(ref expressionQueue));
                    }
                    else
                    {
                        throw new Exception("Invalid Expression");
                    }
                    tx = expressionQueue.Dequeue() as OperatorToken;
                }
                return mathSubexpressionParams;
            }
            {
                throw new Exception("Invalid Expression");
            }
        }

        /// <summary>
        /// Interní funkce, která vyhodnotí zadaný matematický výraz.
        /// </summary>
        /// <param name="expression">Výraz obsahující matematickou funkci</param>
        /// <returns>Vrací vypočtenou hodnotu matematického výrazu.</returns>
        public double Evaluate(string expression)
        {
            Queue<Object> expressionQueue = null;
            // With ',' as the separator every '.' becomes ',', and with '.' every ',' becomes '.',
            // so "2.5" and "2,5" both parse. Any other separator leaves the text as it is.
            if (NumberFormatInfo.CurrentInfo.NumberDecimalSeparator == ",")
            {
                expression = expression.Replace('.', ',');
            }
            else if (NumberFormatInfo.CurrentInfo.NumberDecimalSeparator == ".")
            {
                expression = expression.Replace(',', '.');
            }
            try
            {
                double result;
                // Plain numbers skip the lexer and parser. TryParse also accepts exponents here,
                // so "1e3" returns 1000.
                if (double.TryParse(expression, out result))
                {
                    return result;
                }
                lexicalAnalyz(expression, ref expressionQueue);
                return parse(ref expressionQueue);
            }
            catch (System.Exception ex)
            {
                // Every failure from lexing, parsing or conversion becomes this one exception; the
                // original is not attached.
                throw new Exception("Invalid Expression");
            }
        }

        /// <summary>
        /// Interní funkce, která vyhodnotí zadaný matematický výraz
        /// </summary>
        /// <param name="expression">Výraz obsahující matematickou funkci</param>
        /// <returns>Vrací vypočtenou hodnotu matematického výrazu.</returns>
        public double? Evaluate(string expression, double? errorDefault)
        {
            try
            {
                // Any exception, infinity or NaN yields errorDefault, which may be null. For
                // example, "1/0" gives infinity and "sqrt(-1)" gives NaN.
                double result = this.Evaluate(expression);
                if (Double.IsInfinity(result))
                {
                    return errorDefault;
                }
                if (Double.IsNaN(result))
                {
                    return errorDefault;
                }
                return result;
            }
            catch (System.Exception ex)
            {
                return errorDefault;
            }
        }

        /// <summary>
        /// Vyhodnotí loginí výraz CASE INSESITIVE
        /// napr. (A = TRUE and ( A = B))
        /// </summary>
        /// <param name="expression">Logický výraz</param>
        /// <param name="errorDefault">Chybovy default</param>
        /// <returns>True or False</returns>
        public bool EvaluateLogicalExpression(string expression, bool errorDefault)
        {
            // Setting Expression on a bool computed column parses the text in DataColumn
            // expression syntax, and reading the cell of a newly added row evaluates it. Parse or
            // evaluation errors, or a value that cannot be cast to bool, return errorDefault.
            try
            {
                DataTable data = new DataTable();
                // This computed column is the table's only column, so names in the expression have
                // no other column to refer to.
                data.Columns.Add(string.Empty, typeof(bool));
                data.Columns[0].Expression = expression;
                DataRow d = data.NewRow();
                data.Rows.Add(d);
                return (bool)d[0];
            }
            catch (Exception ex)
            {
                return errorDefault;
            }
        }
    }
}
