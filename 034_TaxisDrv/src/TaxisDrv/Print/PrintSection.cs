/*
 * Turns XML print templates into text, with the print data filled in. The protected constructor
 * reads an element's attributes and content: a section holds either literal text in innerContent
 * or an ordered list of child sections built through ReadFromXml, and ReadFromXml can also return
 * a named section that was defined earlier. GetContent and GetContentSimple first test the Hide
 * rules, then either substitute placeholders in innerContent through ReplaceVariables or join
 * their children's output in order. ReplaceVariables looks each placeholder up in several data
 * sources, then formats, wraps and encodes the value, and can blank the whole section when values
 * are missing. Validate and IsVariableUsed search the same tree for placeholder names.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Security;
using System.Text;
using System.Text.RegularExpressions;
using System.Web;
using System.Xml;
using TaxisDrv.Common;
using TaxisDrv.WebClient;

namespace TaxisDrv.Print
{
  public class PrintSection
  {
    /// <summary>
    /// Literal template text with placeholders; when it is set, the output methods ignore
    /// innerSections.
    /// </summary>
    protected string innerContent;
    /// <summary>
    /// Child sections, emitted in order; literal text between nested elements is stored here as
    /// plain PrintSection instances.
    /// </summary>
    protected List<PrintSection> innerSections = new List<PrintSection>();
    public string Type = string.Empty;
    /// <summary>
    /// Placeholder name whose empty value blanks the whole section in ReplaceVariables.
    /// </summary>
    protected string HideIfNull = string.Empty;
    /// <summary>
    /// Placeholder name that blanks the section when its value is empty or parses as zero.
    /// </summary>
    protected string HideIfNullNum = string.Empty;
    protected bool HideIfAllNull;
    protected bool HideIfAnyNull;
    private string _hide;
    /// <summary>
    /// Shared static table, used only so that Compute can call DataTable.Compute on arithmetic
    /// expressions.
    /// </summary>
    private static DataTable dataTable = new DataTable();
    /// <summary>
    /// Separators that make a Validate parameter a compound expression: '|' acts as OR and '+' as
    /// AND.
    /// </summary>
    public static char[] CVAL = new char[2] { '|', '+' };
    private string _name;

    public string Hide
    {
      get => _hide;
      set => _hide = value;
    }

    public string Name => _name;

    private void SetName(string def) => _name = def;

    public PrintSection()
    {
    }

    /// <summary>
    /// Builds a literal section whose text goes through ReplaceVariables without any nested
    /// children.
    /// </summary>
    public PrintSection(string def) => innerContent = def;

    /// <summary>
    /// Called with the reader on the opening element; it consumes everything up to that element's
    /// matching end tag.
    /// </summary>
    protected PrintSection(string name, XmlTextReader xr, PrintDefinitions definitions)
    {
      var attribute1 = xr.GetAttribute("hideIfAllNull");
      if (attribute1 != null)
        HideIfAllNull = Convert.ToBoolean(attribute1);
      SetName(name);
      var attribute2 = xr.GetAttribute("Type");
      Type = attribute2 != null ? attribute2 : string.Empty;
      var attribute3 = xr.GetAttribute("HideIfNull");
      HideIfNull = attribute3 != null ? attribute3 : string.Empty;
      var attribute4 = xr.GetAttribute("HideIfNullNum");
      HideIfNullNum = attribute4 != null ? attribute4 : string.Empty;
      var attribute5 = xr.GetAttribute("hideIfAnyNull");
      if (attribute5 != null)
        HideIfAnyNull = Convert.ToBoolean(attribute5);
      var attribute6 = xr.GetAttribute("Hide");
      if (attribute6 != null)
        Hide = attribute6.ToString();
      // Text is buffered until a nested if/section element arrives or the element ends, so literal
      // runs keep their order relative to child sections.
      var stringBuilder = new StringBuilder();
      // Records the depth of the starting element, so the loop stops only at its own end tag and
      // not at a nested one.
      var depth = xr.Depth;
      var readNext = true;
      while (true)
      {
        // If the reader runs out before the end tag, the constructor returns without storing any
        // buffered text.
        if (readNext && !xr.Read())
          return;
        readNext = true;
        if (xr.NodeType == XmlNodeType.Text || xr.NodeType == XmlNodeType.Whitespace)
        {
          // A text node that is exactly the newline constant is dropped, so indentation line
          // breaks in the XML do not reach the output.
          if (xr.Value != PrintDefinitions.NewLine)
            stringBuilder.Append(xr.Value);
        }
        else if (xr.NodeType == XmlNodeType.Element)
        {
          if (xr.Prefix == ResourceDecoder.Lookup(1840685408))
          {
            // The buffered text is saved as a literal section first, so it stays before the nested
            // section's output. Other elements with this prefix only clear the buffer.
            if (xr.LocalName == "if" || xr.LocalName == "section")
            {
              innerSections.Add(new PrintSection(stringBuilder.ToString()));
              innerSections.Add(ReadFromXml("section", xr, definitions));
            }
            // Runs for every element with this prefix, so text buffered before an unrecognised
            // element of this prefix is discarded.
            stringBuilder.Length = 0;
          }
          else if (xr.Name == "tcp:break")
          {
            // A break element becomes a CRLF line break in the text.
            stringBuilder.Append("\r\n");
          }
          else
          {
            // Any other element is copied as raw markup. ReadOuterXml already moves the reader
            // past it, so the next loop pass must not call Read again, or a node would be skipped.
            stringBuilder.Append(xr.ReadOuterXml());
            readNext = false;
          }
        }
        else if (xr.NodeType == XmlNodeType.EndElement && xr.Depth == depth)
          break;
      }
      if (stringBuilder.Length <= 0)
        return;
      var str = stringBuilder.ToString();
      // Drops one leading newline by cutting two characters, which assumes the constant is two
      // characters long.
      if (str.StartsWith(PrintDefinitions.NewLine))
        str = str.Substring(2);
      // Trailing text after nested sections becomes one more literal child; without nested
      // sections the text is stored directly.
      if (innerSections.Count > 0)
        innerSections.Add(new PrintSection(str));
      else
        innerContent = str;
    }

    /// <summary>
    /// Returns either a section defined earlier, looked up by name, or a new section parsed from
    /// the reader's current element.
    /// </summary>
    public static PrintSection ReadFromXml(
      string defname,
      XmlTextReader xr,
      PrintDefinitions definitons)
    {
      // A section element is only a reference. The named definition must already be in
      // EmbeddedSections, so definitions have to come before their use in the XML. The stored
      // instance itself is returned.
      if (xr.LocalName == "section")
      {
        var attribute = xr.GetAttribute("name");
        if (string.IsNullOrEmpty(attribute))
          throw new TaxisDrvException(2005, "Atribut section->name je prázdny");
        if (!definitons.EmbeddedSections.ContainsKey(attribute))
          throw new TaxisDrvException(2005,
            "Nemožno najsť section definíciu " + attribute + ". Je treba skontrolovať poradie definičných sekcii v xml");
        return definitons.EmbeddedSections[attribute];
      }
      // Any other element can also point to a predefined section through a section attribute
      // instead of having its own content.
      var attribute1 = xr.GetAttribute("section");
      if (!string.IsNullOrEmpty(attribute1))
      {
        if (string.IsNullOrEmpty(attribute1))
          throw new TaxisDrvException(2005, "Atribut section->name je prázdny");
        if (!definitons.EmbeddedSections.ContainsKey(attribute1))
          throw new TaxisDrvException(2005,
            "Nemožno najsť section definíciu " + attribute1 + ". Je treba skontrolovať poradie definičných sekcii v xml");
        return definitons.EmbeddedSections[attribute1];
      }
      return new PrintSection(defname, xr, definitons);
    }

    /// <summary>
    /// Renders without a receipt or data message. Hide rules are checked only when identityData is
    /// present.
    /// </summary>
    public virtual string GetContentSimple(
      PrintDefinition pd,
      PrintParams pp,
      IdentityData identityData,
      PrintSettings printSettings,
      object extraData,
      bool kopia,
      bool neplatnyDoklad)
    {
      if (!string.IsNullOrEmpty(Hide) && identityData != null)
      {
        // Hide values starting with TCP:F: depend on VAT data, which is not available here, so
        // such sections are always left out.
        if (Hide.StartsWith("TCP:F:"))
          return string.Empty;
        switch (Hide)
        {
          case "JeMobilna":
            if (identityData.JeMobilna)
              return string.Empty;
            break;
          case "JeStacionarna":
            if (identityData.JeStacionarna)
              return string.Empty;
            break;
          case "JePlatca":
            if (identityData.JePlatca)
              return string.Empty;
            break;
          case "JeNeplatca":
            if (identityData.JeNeplatca)
              return string.Empty;
            break;
        }
      }
      // Child sections get a null extraData, so only a section's own innerContent can read
      // properties of that object.
      if (!string.IsNullOrEmpty(innerContent))
        return ReplaceVariables(innerContent, pd, null, null, identityData, printSettings, kopia, pp, extraData);
      var stringBuilder = new StringBuilder();
      foreach (var innerSection in innerSections)
        stringBuilder.Append(innerSection.GetContentSimple(pd, pp, identityData, printSettings, null, kopia,
          neplatnyDoklad));
      return stringBuilder.ToString();
    }

    /// <summary>
    /// Renders a section for a receipt. The output is empty when a Hide rule matches; otherwise it
    /// is the substituted innerContent or the children's output joined in order.
    /// </summary>
    public virtual string GetContent(
      PrintDefinition pd,
      DataMessage dataMessage,
      ReceiptItem receiptItem,
      IdentityData identityData,
      PrintSettings printSettings,
      bool kopia,
      bool neplatnyDoklad)
    {
      if (!string.IsNullOrEmpty(Hide))
      {
        if (Hide.StartsWith("TCP:F:"))
        {
          // For TCP:F: rules the section is left out when the document has zero VAT. It is also
          // left out when the VAT summary has no matching entry, or when that entry has no use and
          // zero base and zero tax.
          if (dataMessage.IsZeroAmountVat())
            return string.Empty;
          TaxisDrvPolozkaRozpisuDPH vatItem = dataMessage.VatSummary.DajPolozkuCezIndex(Hide, 14);
          if (vatItem != null)
          {
            if (vatItem.GetUsageCount() == 0 && vatItem.Zaklad == 0.0 && vatItem.DPH == 0.0)
              return string.Empty;
          }
          else
            return string.Empty;
        }
        // Also runs after a TCP:F: check that did not hide the section, but none of these names
        // start with TCP:F:, so nothing more matches.
        switch (Hide)
        {
          case "JeMobilna":
            if (identityData.JeMobilna)
              return string.Empty;
            break;
          case "JeStacionarna":
            if (identityData.JeStacionarna)
              return string.Empty;
            break;
          case "JePlatca":
            if (identityData.JePlatca)
              return string.Empty;
            break;
          case "JeNeplatca":
            if (identityData.JeNeplatca)
              return string.Empty;
            break;
          case "JeParagon":
            if (dataMessage.JeParagon)
              return string.Empty;
            break;
          case "NieJeParagon":
            if (dataMessage.NieJeParagon)
              return string.Empty;
            break;
          case "AKTERISUM":
            // Hidden when there are no items outside VAT, or when the VAT amount is zero.
            if (dataMessage.OutOfVatItemCount == 0 || dataMessage.IsZeroAmountVat())
              return string.Empty;
            break;
          case "PomyselnyProvoz":
            if (dataMessage.IsZeroAmountVat())
              return string.Empty;
            break;
        }
      }
      if (!string.IsNullOrEmpty(innerContent))
        return ReplaceVariables(innerContent, pd, dataMessage, receiptItem, identityData, printSettings, kopia, null,
          null);
      var stringBuilder = new StringBuilder();
      foreach (var innerSection in innerSections)
        stringBuilder.Append(innerSection.GetContent(pd, dataMessage, receiptItem, identityData, printSettings, kopia,
          neplatnyDoklad));
      return stringBuilder.ToString();
    }

    /// <summary>
    /// Gives a width from an option expression: "*" means the full line, and VALUELEN is replaced
    /// by maxLineLength before the expression is evaluated. For example, "VALUELEN-10" with a line
    /// length of 42 becomes "42-10", which gives 32.
    /// </summary>
    public int Compute(string expression, int valueLen, int maxLineLength)
    {
      if (expression.Length == 1 && expression[0] == '*')
        return maxLineLength;
      var expression1 = dataTable.Compute(expression.Replace("VALUELEN", maxLineLength.ToString()), string.Empty);
      return Convert.ToInt32(expression1);
    }

    /// <summary>
    /// Replaces each placeholder in source with a value and formats it. The section may be blanked
    /// on the spot by the HideIfNull or HideIfNullNum rules, or at the end by HideIfAllNull or
    /// HideIfAnyNull.
    /// </summary>
    public string ReplaceVariables(
      string source,
      PrintDefinition def,
      DataMessage dm,
      ReceiptItem ri,
      IdentityData id,
      PrintSettings ps,
      bool kopia,
      PrintParams customParams,
      object customObject)
    {
      // At most 100 placeholders are handled per call; this bounds the loop even when substituted
      // text contains more markers.
      var remainingPasses = 100;
      var startIndex = 0;
      var variableCount = 0;
      var filledCount = 0;
      string dotSize = null;
      PropertyInfo[] properties = null;
      if (customObject != null)
        properties = customObject.GetType().GetProperties();
      while (remainingPasses > 0)
      {
        var encode = true;
        --remainingPasses;
        if (source.Length < startIndex)
          break;
        startIndex = source.IndexOf(ResourceDecoder.Lookup(1840686796), startIndex);
        if (startIndex == -1)
          break;
        var endIndex = source.IndexOf(ResourceDecoder.Lookup(1840686787), startIndex);
        if (endIndex <= startIndex)
          break;
        string format = null;
        var wrapLength = 0;
        var wrapExpression = string.Empty;
        var align = 'L';
        var width = 0;
        var widthExpression = string.Empty;
        // The name begins two characters after the start marker. Text after '#' holds
        // ';'-separated options shaped letter, separator, value, for example "A:R;W:8".
        var name = source.Substring(startIndex + 2, endIndex - startIndex - 2);
        var optionsIndex = name.IndexOf('#');
        var padChar = ' ';
        if (optionsIndex > -1)
        {
          var options = name.Substring(optionsIndex + 1);
          name = name.Substring(0, optionsIndex);
          foreach (var option in options.Split(';'))
          {
            switch (option[0])
            {
              case 'F':
                format = option.Substring(2);
                break;
              case 'A':
                align = option[2];
                break;
              case 'W':
                // A width can be a number, '*' for the full line length, or an expression that is
                // evaluated later with Compute.
                if (char.IsDigit(option[2]))
                  width = Convert.ToInt32(option.Substring(2));
                else if (option[2] == '*')
                  width = ps.LineLength;
                else
                  widthExpression = option.Substring(2);
                break;
              case 'D':
                dotSize = option.Substring(2);
                break;
              case 'P':
                padChar = option[2];
                break;
              case 'S':
                if (char.IsDigit(option[2]))
                  wrapLength = Convert.ToInt32(option.Substring(2));
                else if (option[2] == '*')
                  wrapLength = ps.LineLength;
                else
                  wrapExpression = option.Substring(2);
                break;
            }
          }
        }

        ++variableCount;
        string value = null;
        if (ri != null)
        {
          // These Hide values on an item section depend on the quantity: Jemnozstvo leaves the
          // section out when the quantity is exactly 1, and NieJe5i1Jemnozstvo leaves it out for
          // any other quantity.
          if (Hide == "Jemnozstvo" || Hide == "NieJe5i1Jemnozstvo")
          {
            var quantity = Convert.ToDouble(ri.getQuantity(), PrintSettings.englishCulture);
            if (Hide == "Jemnozstvo" && quantity == 1.0)
              return string.Empty;
            if (Hide == "NieJe5i1Jemnozstvo" && quantity != 1.0)
              return string.Empty;
          }

          // Sources are tried in a fixed order: receipt item, identity data, data message, print
          // settings, custom parameters, then customObject properties. The first non-null value
          // wins.
          value = ri.GetParam(name, format, ps);
        }

        if (value == null)
          value = id.GetParam(name);
        if (value == null && dm != null)
          value = dm.GetParam(name, format);
        if (value == null && ps != null)
          value = ps.ResolveFieldValue(name);
        if (value == null && customParams != null && customParams.ContainsKey(name))
          value = customParams[name];
        if (value == null && customObject != null)
        {
          foreach (var property in properties)
          {
            if (property.Name == name)
            {
              var obj = property.GetValue(customObject, null);
              // A format string applies only to DateTime properties; other values use ToString,
              // and null becomes an empty string.
              if (!string.IsNullOrEmpty(format))
                value = !(obj is DateTime) ? (obj ?? string.Empty).ToString() : ((DateTime)obj).ToString(format);
              else
                value = (obj ?? string.Empty).ToString();
            }
          }
        }

        // Names that no source resolved fall back to the built-in names below; anything else
        // becomes an empty string.
        if (value == null)
        {
          if (name == "COMPANY_LOGO")
          {
            encode = false;
            // The logo is inlined as a base64 data URI, and encode is false so the URI is not
            // HTML-encoded.
            if (id.Logo != null && id.Logo.Data != null)
              value = "data:image/bmp;base64," + Convert.ToBase64String(id.Logo.Data);
            else
              value = string.Empty;
          }
          else if (name == "QRCODE_OFFLINE")
          {
            encode = false;
            value = string.Empty;
            // A width below 64 is raised to 200 and used as the image width. Afterwards width is
            // set to 0, so the image markup is never padded or cut.
            width = width < 64 ? 200 : width;
            if (dm.TlacitQRKod(kopia))
            {
              value = dm.createQrCode();
              if (string.IsNullOrEmpty(dotSize))
                dotSize = ps.QRCodeDotSize;
              var qrCodeGenerator = new QRCodeGenerator();
              var qrCode = qrCodeGenerator.CreateQrCode(value, QRCodeGenerator.ECCLevel.Q, false);
              using (var memoryStream = new MemoryStream())
              {
                qrCode.GetGraphic(3, Color.Black, Color.White).Save(memoryStream,
                  System.Drawing.Imaging.ImageFormat.Png);
                value = PrintDefinitions.NewLine + "<tcp:image format='sm' qs='" + dotSize + "' code='" + value +
                        "' image_width='" + width + "' data='" +
                        Convert.ToBase64String(memoryStream.ToArray()) + "' />" +
                        PrintDefinitions.NewLine;
                // A footer line is added to the QR image only for definitions that are not system
                // definitions.
                if (!def.SystemDefinition)
                  value = value + ResourceDecoder.Lookup(1840687039) + PrintDefinitions.NewLine;
                value += "      ";
              }
            }

            width = 0;
          }
          else if (!string.IsNullOrEmpty(ps.QRPrefix) && name.StartsWith(ps.QRPrefix))
          {
            encode = false;
            // A name shaped prefix:Field:size renders Field's value as a QR code; the optional
            // third part overrides the dot size taken from settings.
            var parts = name.Split(':');
            name = parts[1];
            if (customParams != null && customParams.ContainsKey(name))
              value = customParams[name];
            else if (dm != null)
              value = dm.GetParam(name, format);
            if (value == null)
              value = string.Empty;
            if (parts.Length > 2)
              dotSize = parts[2];
            if (string.IsNullOrEmpty(dotSize))
              dotSize = ps.QRCodeDotSize;
            width = width < 64 ? 200 : width;
            var qrCodeGenerator = new QRCodeGenerator();
            var qrCode = qrCodeGenerator.CreateQrCode(value, QRCodeGenerator.ECCLevel.Q, false);
            using (var memoryStream = new MemoryStream())
            {
              qrCode.GetGraphic(3, Color.Black, Color.White).Save(memoryStream,
                System.Drawing.Imaging.ImageFormat.Png);
              // Here the encoded value is XML-escaped because it is placed inside an attribute;
              // the offline QR branch above inserts it without escaping.
              value = PrintDefinitions.NewLine + "<tcp:image format='sm' qs='" + dotSize + "' code='" +
                      SecurityElement.Escape(value) + "' image_width='" + width + "' data='" +
                      Convert.ToBase64String(memoryStream.ToArray()) + "' />" + PrintDefinitions.NewLine +
                      "      ";
            }

            width = 0;
          }
          else if (name == "Nazov_suboru")
          {
            value = def.FileName;
          }
          else if (name == "Nazov_pokladnice")
          {
            value = def.Type;
          }
          else if (name == "NeplatnyDokladTxt")
          {
            value = ps.NeplatnyDokladTxt;
          }
          else
          {
            value = string.Empty;
          }
        }

        var text = value;
        // Wrapping cuts the value into chunks of wrapLength, each HTML-encoded and followed by the
        // line break. For example, 25 characters with wrapLength 10 give two full chunks, and 5
        // characters remain.
        if (wrapLength > 0 || !string.IsNullOrEmpty(wrapExpression))
        {
          if (!string.IsNullOrEmpty(wrapExpression))
            wrapLength = Compute(wrapExpression, value.Length, ps.LineLength);
          if (value.Length > wrapLength)
          {
            text = string.Empty;
            var index = 0;
            int rest;
            do
            {
              text = text + HttpUtility.HtmlEncode(value.Substring(index, wrapLength)) + ps.LineBreak;
              rest = value.Length - index - wrapLength;
              index += wrapLength;
            } while (rest >= wrapLength);

            // The remainder is padded to width when it fits, so 5 characters with width 8 give one
            // padded piece. Otherwise it is followed by a line break and a padded filler line;
            // with width 0 this branch always runs.
            if (rest < width)
              text += HttpUtility.HtmlEncode(value.Substring(index).PadRight(width, padChar));
            else
              text = text + HttpUtility.HtmlEncode(value.Substring(index)) + ps.LineBreak +
                     ResourceDecoder.Lookup(1840681836).PadRight(width, padChar);
          }
          else if (width > 0)
          {
            // Without wrapping, a value longer than width keeps its full length and moves the
            // following content to a padded new line.
            if (value.Length > width)
              text = HttpUtility.HtmlEncode(value) + ps.LineBreak +
                     ResourceDecoder.Lookup(1840681836).PadRight(width, padChar);
            else
              text = HttpUtility.HtmlEncode(value.PadRight(width, padChar));
          }
        }
        else if (width > 0 || !string.IsNullOrEmpty(widthExpression))
        {
          if (!string.IsNullOrEmpty(widthExpression))
            width = Compute(widthExpression, value.Length, ps.LineLength);
          // A fixed width cuts longer text. Centering pads only the left side: "abc" in a width of
          // 10 gets PadLeft(10 - 7/2 = 7), which is 4 spaces and no right padding.
          if (text.Length > width)
            text = text.Substring(0, width);
          else if (align == 'L')
            text = text.PadRight(width, padChar);
          else if (align == 'R')
            text = text.PadLeft(width, padChar);
          else if (align == 'C')
            text = text.PadLeft(width - (width - text.Length) / 2, padChar);
          if (encode)
            text = HttpUtility.HtmlEncode(text);
        }
        else if (encode)
        {
          text = HttpUtility.HtmlEncode(text);
        }

        // Counts filled placeholders for the HideIfAllNull and HideIfAnyNull checks. A
        // HideIfNullNum value must parse as a number with the English culture.
        if (!string.IsNullOrEmpty(value))
        {
          ++filledCount;
          if (HideIfNullNum == name && Convert.ToDouble(value, PrintSettings.englishCulture) == 0.0)
            return string.Empty;
        }
        else if (HideIfNull == name || HideIfNullNum == name)
        {
          return string.Empty;
        }

        // Search resumes one character after the start of the placeholder, so markers inside the
        // substituted text are processed as well.
        source = source.Substring(0, startIndex) + text + source.Substring(endIndex + 2);
        ++startIndex;
      }

      // Applied only when the text had placeholders: all empty, or any empty, blanks the whole
      // section depending on the flags.
      if (variableCount > 0)
      {
        if (filledCount == 0 && HideIfAllNull)
          return string.Empty;
        if (filledCount < variableCount && HideIfAnyNull)
          return string.Empty;
      }

      return source;
    }

    /// <summary>
    /// Returns a comma-separated list of required parameters that no placeholder in this section
    /// tree uses.
    /// </summary>
    public string Validate(string[] pars)
    {
      var stringBuilder = new StringBuilder();
      foreach (var parameter in pars)
      {
        if (!IsVariableUsed(parameter))
        {
          // A separator at position 0 does not count, so such a parameter is checked only as a
          // plain name.
          if (parameter.IndexOfAny(CVAL) > 0)
          {
            var parts = parameter.Split('|', '+');
            var input = parameter;
            foreach (var part in parts)
            {
              // Each part is used as a regex and replaces its first match with 1 (used) or 0
              // (unused). For example, "A|B" with only B used becomes "0|1".
              if (IsVariableUsed(part))
                input = new Regex(part).Replace(input, "1", 1);
              else
                input = new Regex(part).Replace(input, "0", 1);
            }

            // '+' becomes multiplication and '|' becomes addition, so "0|1" evaluates to 0+1 = 1.
            // A non-zero result means the compound is satisfied and is not reported.
            var expression = input.Replace('+', '*').Replace('|', '+');
            if (MathExpression.Expression.Evaluate(expression) != 0.0)
              continue;
          }

          stringBuilder.Append(parameter);
          stringBuilder.Append(',');
        }
      }

      if (stringBuilder.Length > 0)
        --stringBuilder.Length;
      return stringBuilder.ToString();
    }

    /// <summary>
    /// True when this section or any child has the name as a complete placeholder, either with no
    /// options or followed by '#'.
    /// </summary>
    internal bool IsVariableUsed(string match)
    {
      if (!string.IsNullOrEmpty(innerContent) &&
          (innerContent.Contains(ResourceDecoder.Lookup(1840686796) + match + ResourceDecoder.Lookup(1840686787)) ||
           innerContent.Contains(ResourceDecoder.Lookup(1840686796) + match + "#")))
        return true;
      if (innerSections != null)
      {
        foreach (var innerSection in innerSections)
        {
          if (innerSection.IsVariableUsed(match))
            return true;
        }
      }

      return false;
    }
  }
}
