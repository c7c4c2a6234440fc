/*
 * Turns markup text into one printer byte buffer. XmlTextReader walks the markup, and every node
 * is ignored until the first pre start tag. After that, text and whitespace are encoded with
 * printSettings.Encoding, br becomes CR LF, and qrCode, j and printerMarkup elements become
 * command bytes. Other elements write start and end sequences from printSettings.NodeDefs, or
 * suppress their text when marked NoPrint. printQRcode builds QR command bytes for the chosen
 * printer type, HexStringToBytes turns hex attributes into raw bytes, and the finished buffer goes
 * to TaxisDrvPrint.WrapBytes together with the printer argument.
 */
using System;
using System.IO;
using System.Text;
using System.Xml;
using System.Drawing;

namespace TaxisDrv.Print
{
    #region Class
    /// <summary>
    /// Holds only static helpers. The constants are the control bytes written for br elements and
    /// as the prefix of the j element.
    /// </summary>
    public class Html2Printer
    {
        /// <summary>
        /// CR - carriage return - návrat karety na začátek = 13 (decimal).<br/>
        /// Přesunutí pohybu dílku k začátku řádku.
        /// </summary>
        public const byte CR = 0x0D;
        /// <summary>
        /// LF - line feed - nový řádek = 10 (decimal).<br/>
        /// Odřádkování - přesunutí pohyb o jeden znak dolů.
        /// </summary>
        public const byte LF = 0x0A;
        /// <summary>
        /// ESC = 27 (decimal).
        /// </summary>
        public const byte ESC = 0x1B;

        /// <summary>
        /// Prevod XML stromu na GTL.
        /// </summary>
        public static byte[] GeneratePrintOutput(string html, PrintSettings printSettings, string printer)
        {
            byte[] res = null;

            // Stays true until a start tag named pre is read. Until then, elements, text and
            // whitespace produce no output, and the pre start tag itself is not passed to
            // NodeDefs.
            bool processRoot = true;
            // Holds the name of the NoPrint element whose text is being dropped; an empty string
            // means text is printed. Only one name is held, and the next end tag with that name
            // clears it. Whitespace nodes are written whether or not it is set.
            string ignoringContentOf = "";
            using (MemoryStream ms = new MemoryStream())
            {
                using (StringReader sr = new StringReader(html))
                {
                    using (XmlTextReader xr = new XmlTextReader(sr))
                    {
                        // With no resolver, the reader does not fetch external DTDs or entities
                        // referenced by the markup.
                        xr.XmlResolver = null;
                        while (xr.Read())
                        {

                            if (xr.NodeType == XmlNodeType.Element)
                            {
                                if (processRoot)
                                {
                                    if (xr.Name == "pre")
                                    {
                                        processRoot = false;
                                        String nodeStyle = xr.GetAttribute("style");
                                        while (xr.Name != "pre")
                                        {
                                            xr.Read();
                                        }
                                    }
                                }
                                else
                                {
                                    switch (xr.Name)
                                    {
                                        // Each br start tag adds exactly two bytes, and continue
                                        // moves straight to the next node.
                                        case "br":
                                            ms.WriteByte(CR);
                                            ms.WriteByte(LF);
                                            continue;

                                        case "qrCode":
                                            String style = xr.GetAttribute("style");
                                            String qrCodeAttr0 = xr.GetAttribute("data-width");
                                            String qrCodeType = xr.GetAttribute("data-type");
                                            String qrcodePayload = xr.GetAttribute("data-payload");

                                            // Only data-type QR-CODE with a non-empty data-payload
                                            // prints a code. QRCodePrintMode then chooses between
                                            // a raster image and the printer's own QR commands.
                                            if (qrCodeType == "QR-CODE" && !String.IsNullOrEmpty(qrcodePayload))
                                            {
                                                if (printSettings.QRCodePrintMode == PrintSettings.QRCodePrintModeVariants.Image)
                                                {
                                                    // In image mode the payload is encoded at error
                                                    // correction level Q and drawn black on white with
                                                    // QRCodePrintDotSize pixels per module.
                                                    // ImagePrint.GetLogoBytes converts the bitmap to
                                                    // printer bytes at QRCodePrintDensity, and the using
                                                    // block disposes the bitmap afterwards.
                                                    QRCodeGenerator qrGenerator = new QRCodeGenerator();
                                                    QRCodeGenerator.QRCode result = qrGenerator.CreateQrCode(qrcodePayload, QRCodeGenerator.ECCLevel.Q);
                                                    using (Bitmap image = result.GetGraphic((int)printSettings.QRCodePrintDotSize, Color.Black, Color.White))
                                                    {
                                                        ImagePrint.Settings imagePrintSettings = new ImagePrint.Settings()
                                                        {
                                                            Density = printSettings.QRCodePrintDensity,
                                                        };
                                                        byte[] logoBytes = ImagePrint.GetLogoBytes(image, imagePrintSettings);
                                                        ms.Write(logoBytes, 0, logoBytes.Length);
                                                    }
                                                }
                                                else
                                                {
                                                    // Native mode takes the module size from
                                                    // data-height. A missing or empty attribute leaves
                                                    // 0, which printQRcode raises to its minimum. A
                                                    // non-numeric value makes Convert.ToInt32 throw
                                                    // FormatException.
                                                    String qrCodeAttr1 = xr.GetAttribute("data-height");

                                                    int dotSize = 0;
                                                    if (!String.IsNullOrEmpty(qrCodeAttr1))
                                                    {
                                                        dotSize = Convert.ToInt32(qrCodeAttr1);
                                                    }

                                                    printQRcode(ms, qrcodePayload, printSettings.Encoding, printSettings.Printer, dotSize);
                                                }
                                            }
                                            else
                                            {
                                                // Without a QR-CODE type and payload, an element
                                                // with no style attribute is skipped.
                                                if (String.IsNullOrEmpty(style))
                                                    continue;

                                                String barCodeText = style.Substring(style.IndexOf(',') + 1);
                                                byte[] barCodeBytes = Convert.FromBase64String(barCodeText);
                                            }
                                            break;

                                        case "j":

                                            String qrCodeAttr2 = xr.GetAttribute("data-markuptext");

                                            if (String.IsNullOrEmpty(qrCodeAttr2))
                                                continue;

                                            // A j element writes ESC followed by the decoded
                                            // data-markuptext. For example "40" adds 0x40 after
                                            // 0x1B. A missing attribute writes nothing, not even
                                            // ESC.
                                            ms.WriteByte(ESC);
                                            byte[] bytes0 = HexStringToBytes(qrCodeAttr2);
                                            ms.Write(bytes0, 0, bytes0.Length);

                                            continue;

                                        case "printerMarkup":
                                            String hexMarkupText = xr.GetAttribute("data-markuptext");
                                            if (String.IsNullOrEmpty(hexMarkupText))
                                                continue;

                                            // A printerMarkup element writes the decoded bytes as
                                            // they are, with no prefix.
                                            byte[] bytes = HexStringToBytes(hexMarkupText);
                                            ms.Write(bytes, 0, bytes.Length);

                                            continue;

                                        default:
                                            // While an element is being suppressed, nested start
                                            // tags write nothing. Otherwise a name listed in
                                            // NodeDefs either starts suppression (NoPrint) or
                                            // writes its start sequence. Unlisted names write
                                            // nothing, but their text still prints.
                                            if (ignoringContentOf == "")
                                            {
                                                if (printSettings.NodeDefs.ContainsKey(xr.Name))
                                                {
                                                    if (printSettings.NodeDefs[xr.Name].NoPrint)
                                                    {
                                                        ignoringContentOf = xr.Name;
                                                    }
                                                    else
                                                    {
                                                        printSettings.NodeDefs[xr.Name].PrintStart(ms);
                                                    }
                                                }
                                            }
                                            break;
                                    }
                                }
                            }
                            else if (xr.NodeType == XmlNodeType.EndElement)
                            {
                                if (!processRoot)
                                {
                                    // The end tag matching the suppressed name ends suppression
                                    // without writing an end sequence. Other end tags listed in
                                    // NodeDefs write theirs.
                                    if (xr.Name == ignoringContentOf)
                                    {
                                        ignoringContentOf = "";
                                    }
                                    else if (printSettings.NodeDefs.ContainsKey(xr.Name))
                                    {
                                        printSettings.NodeDefs[xr.Name].PrintEnd(ms);
                                    }
                                }
                            }
                            else if (xr.NodeType == XmlNodeType.Whitespace)
                            {
                                if (!processRoot)
                                {
                                    byte[] bytes = printSettings.Encoding.GetBytes(xr.Value);
                                    ms.Write(bytes, 0, bytes.Length);
                                }
                            }
                            else if (xr.NodeType == XmlNodeType.Text)
                            {
                                // Text is the only node kind checked against ignoringContentOf.
                                if (!processRoot && ignoringContentOf == "")
                                {
                                    byte[] bytes = printSettings.Encoding.GetBytes(xr.Value);
                                    ms.Write(bytes, 0, bytes.Length);
                                }
                            }
                        }
                    }
                }

                // The buffer is read out before the using block disposes the stream.
                res = ms.ToArray();
            }

            byte[] bytes1 = TaxisDrvPrint.WrapBytes(res, printer, null);
            return bytes1;
        }

        /// <summary>
        /// Appends the QR command sequence for one printer type to ms. Star and Bixolon fall
        /// through to the common block at the end, while E802, Zebra and Nippon write their own
        /// bytes and return early.
        /// </summary>
        public static void printQRcode(MemoryStream ms, string qrdata, Encoding encoding, PrintSettings.PrinterType printer, int dotsize)
        {
            byte[] store_qrcode = null;
            byte[] select_qrcode = null;
            byte[] size_qrcode = null;
            byte[] qr_header = null;
            byte[] print_qrcode = null;

            //calculate qr data length
            int qrdatalength = qrdata.Length + 3;
            // The length is split into a low and a high byte. For example, 300 characters give
            // 303, so the low byte is 47 and the high byte is 1. The count is taken in characters,
            // while the payload bytes come from encoding.GetBytes.
            byte qrdatalength_1 = (byte)(qrdatalength % 256);
            byte qrdatalength_2 = (byte)(qrdatalength / 256);

            // Sets a floor on the module size: 4 for Nippon and 7 for every other type. Larger
            // values pass through, so the 0 from a missing data-height becomes 7 on Star.
            if (printer == PrintSettings.PrinterType.Nippon)
            {
                if (dotsize < 4)
                    dotsize = 4;
            }
            else
            {
                if (dotsize < 7)
                    dotsize = 7;
            }

            switch (printer)
            {
                // Star and Bixolon only fill the arrays here, and the common block writes them.
                // Bixolon differs in one store byte and has no select command.
                case PrintSettings.PrinterType.Star:
                    store_qrcode = new byte[] { 0x1d, 0x28, 0x6b, 0x04, 0x00, 0x31, 0x41, 0x32, 0x00 };
                    size_qrcode = new byte[] { 0x1d, 0x28, 0x6b, 0x03, 0x00, 0x31, 0x43, (byte)dotsize };
                    select_qrcode = new byte[] { 0x1d, 0x28, 0x6b, 0x03, 0x00, 0x31, 0x45, 0x31 };
                    qr_header = new byte[] { 0x1d, 0x28, 0x6b, qrdatalength_1, qrdatalength_2, 0x31, 0x50, 0x30 };
                    print_qrcode = new byte[] { 0x1d, 0x28, 0x6b, 0x03, 0x00, 0x31, 0x51, 0x30 };
                    break;
                case PrintSettings.PrinterType.Bixolon:
                    store_qrcode = new byte[] { 0x1d, 0x28, 0x6b, 0x04, 0x00, 0x31, 0x41, 0x31, 0x00 };
                    size_qrcode = new byte[] { 0x1d, 0x28, 0x6b, 0x03, 0x00, 0x31, 0x43, (byte)dotsize };
                    select_qrcode = null;
                    qr_header = new byte[] { 0x1d, 0x28, 0x6b, qrdatalength_1, qrdatalength_2, 0x31, 0x50, 0x30 };
                    print_qrcode = new byte[] { 0x1d, 0x28, 0x6b, 0x03, 0x00, 0x31, 0x51, 0x30 };
                    break;
                // E802 writes a seven-byte header holding the dot size and the payload byte count
                // in a single byte, then the payload. It returns without the common block.
                case PrintSettings.PrinterType.E802:
                    byte[] qrdata_bytes = encoding.GetBytes(qrdata);
                    byte[] command2 = new byte[7];
                    command2[0] = (byte)27;
                    command2[1] = (byte)0x5A;
                    command2[2] = (byte)0x00;
                    command2[3] = (byte)0x00;
                    command2[4] = (byte)(dotsize);
                    command2[5] = (byte)qrdata_bytes.Length;
                    command2[6] = (byte)0x00;
                    select_qrcode = command2;

                    ms.Flush();
                    ms.Write(select_qrcode, 0, select_qrcode.Length);
                    ms.Write(qrdata_bytes, 0, qrdata_bytes.Length);
                    ms.Flush();
                    return;
                case PrintSettings.PrinterType.Zebra:
                    // Zebra embeds the payload in a fixed text command and does not use dotsize.
                    string zpls = "^XA^FO0,0^BQN,2,6^FDQA," + qrdata + "^FS^XZ";
                    byte[] command3 = encoding.GetBytes(zpls);
                    ms.Write(command3, 0, command3.Length);
                    return;
                // Nippon writes an eight-byte header with the dot size and the payload byte count
                // split into low and high bytes (300 bytes give 44 and 1). It then writes the
                // payload and a closing zero byte.
                case PrintSettings.PrinterType.Nippon:
                    byte[] qrdata_bytesN = encoding.GetBytes(qrdata);
                    byte[] commandN = new byte[8];
                    commandN[0] = (byte)27;
                    commandN[1] = (byte)0x71;
                    commandN[2] = (byte)dotsize;
                    commandN[3] = (byte)0x02;
                    commandN[4] = (byte)0x00;
                    commandN[5] = (byte)0x00;
                    commandN[6] = (byte)(qrdata_bytesN.Length % 256);
                    commandN[7] = (byte)(qrdata_bytesN.Length / 256);

                    ms.Write(commandN, 0, commandN.Length);
                    ms.Write(qrdata_bytesN, 0, qrdata_bytesN.Length);
                    ms.WriteByte((byte)0);

                    ms.Flush();
                    return;
            }

            // This common tail writes, in order: store, size, the optional select, the header with
            // the length, the payload, then print. Any printer value not handled above reaches
            // here with null arrays, and the first Write throws ArgumentNullException.
            ms.Flush();
            ms.Write(store_qrcode, 0, store_qrcode.Length);
            ms.Write(size_qrcode, 0, size_qrcode.Length);
            if (select_qrcode != null) { ms.Write(select_qrcode, 0, select_qrcode.Length); }
            ms.Write(qr_header, 0, qr_header.Length);
            byte[] placeData = encoding.GetBytes(qrdata);
            ms.Write(placeData, 0, placeData.Length);
            ms.Write(print_qrcode, 0, print_qrcode.Length);
            ms.Flush();
        }

        /// <summary>
        /// Reads two hex digits per byte, with the first digit as the high nibble, so "1B4A" gives
        /// 0x1B, 0x4A. An odd length throws, and no other character check is made.
        /// </summary>
        internal static byte[] HexStringToBytes(string hexText)
        {
            if (hexText.Length % 2 == 1)
                throw new Exception("bad text");
            byte[] bytes = new byte[hexText.Length >> 1];
            for (int i = 0; i < (hexText.Length >> 1); ++i)
            {
                bytes[i] = (byte)((GetHexVal(hexText[i << 1]) << 4) + (GetHexVal(hexText[(i << 1) + 1])));
            }
            return bytes;
        }
        /// <summary>
        /// Codes below 58 subtract 48 and all others subtract 55. So '0'–'9' give 0–9 and 'A'–'F'
        /// give 10–15, and only those characters give values from 0 to 15.
        /// </summary>
        private static int GetHexVal(char hex)
        {
            int val = (int)hex;
            return val - (val < 58 ? 48 : 55);
        }
    }
    #endregion Class
}
