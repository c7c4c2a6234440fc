''' <summary>
''' Zoznam vsetkych dostupnych Code Pages pre WINDOWS 10
''' Datum: 2020-12-14
''' https://docs.microsoft.com/en-us/windows/win32/intl/code-page-identifiers
''' </summary>
Public Class KodoveStranky

    ''' <summary>ANSI</summary>
    Public Const cpANSI As Integer = 0
    ''' <summary>OEM</summary>
    Public Const cpOEM As Integer = 1
    ''' <summary>MAC</summary>
    Public Const cpMAC As Integer = 2
    ''' <summary>IBM EBCDIC (US-Canada)</summary>
    Public Const cpebcdiccpus As Integer = 37
    ''' <summary>OEM United States</summary>
    Public Const cpIBM437 As Integer = 437
    ''' <summary>IBM EBCDIC (Multilingual Latin I)</summary>
    Public Const cpIBMEBCDICInternational As Integer = 500
    ''' <summary>Arabic (ASMO 708)</summary>
    Public Const cpASMO708 As Integer = 708
    ''' <summary>Arabic (DOS)</summary>
    Public Const cpArabicASMO449BCONV4 As Integer = 709
    ''' <summary>Greek (DOS)</summary>
    Public Const cpArabicTransparentArabic As Integer = 710
    ''' <summary>Greek, MS-DOS</summary>
    Public Const cpDOS720 As Integer = 720
    ''' <summary>Greek (PC-DOS 2000)</summary>
    Public Const cpibm737 As Integer = 737
    ''' <summary>Baltic (DOS)</summary>
    Public Const cpibm775 As Integer = 775
    ''' <summary>Western European (DOS)</summary>
    Public Const cpibm850 As Integer = 850
    ''' <summary>Slavic (Central European) DOS</summary>
    Public Const cpibm852 As Integer = 852
    ''' <summary>OEM Cyrillic (primarily Russian)</summary>
    Public Const cpOEMCyrillicprimarilyRussian As Integer = 855
    ''' <summary>Turkish (MS-DOS)</summary>
    Public Const cpibm857 As Integer = 857
    ''' <summary>OEM Multilingual Latin 1; Western European (DOS)</summary>
    Public Const cpOEMMultlingualLatinIEurosymbol As Integer = 858
    ''' <summary>Portuguese (DOS)</summary>
    Public Const cpOEMPortuguese As Integer = 860
    ''' <summary>Icelandic DOS)</summary>
    Public Const cpibm861 As Integer = 861
    ''' <summary>Hebrew DOS)</summary>
    Public Const cpDOS862 As Integer = 862
    ''' <summary>French Canadian (DOS)</summary>
    Public Const cpOEMCanadianFrench As Integer = 863
    ''' <summary>Arabic (864)</summary>
    Public Const cpOEMArabic As Integer = 864
    ''' <summary>Nordic (DOS)</summary>
    Public Const cpOEMNordic As Integer = 865
    ''' <summary>Cyrillic (DOS)</summary>
    Public Const cpcp866 As Integer = 866
    ''' <summary>Greek, Modern (DOS)</summary>
    Public Const cpibm869 As Integer = 869
    ''' <summary>IBM EBCDIC (Multilingual Latin 2)</summary>
    Public Const cpCP870 As Integer = 870
    ''' <summary>Thai (Windows)</summary>
    Public Const cpwindows874 As Integer = 874
    ''' <summary>IBM EBCDIC (Greek Modern)</summary>
    Public Const cpxEBCDICGreekModern As Integer = 875
    ''' <summary>Japanese (Shift-JIS)</summary>
    Public Const cpshiftjis As Integer = 932 ' default
    ''' <summary>Simplified Chinese (PRC, Singapore)</summary>
    Public Const cpgb2312 As Integer = 936 ' default
    ''' <summary>Korean</summary>
    Public Const cpksc56011987 As Integer = 949
    ''' <summary>Traditional Chinese (Taiwan; Hong Kong SAR, PRC)</summary>
    Public Const cpbig5 As Integer = 950 ' default
    ''' <summary>IBM EBCDIC (Turkish Latin 5)</summary>
    Public Const cpCP1026 As Integer = 1026 ' default
    ''' <summary>IBM EBCDIC (Latin 1/Open System)</summary>
    Public Const cpIBMEBCDICLatin1OpenSystem As Integer = 1047 ' default
    ''' <summary>IBM EBCDIC (US-Canada-Euro)</summary>
    Public Const cpxebcdiccpuseuro As Integer = 1140
    ''' <summary>IBM EBCDIC (Germany-Euro)</summary>
    Public Const cpxebcdicgermanyeuro As Integer = 1141
    ''' <summary>IBM EBCDIC (Denmark-Norway-Euro)</summary>
    Public Const cpxebcdicdenmarknorwayeuro As Integer = 1142
    ''' <summary>IBM EBCDIC (Finland-Sweden-Euro)</summary>
    Public Const cpxebcdicfinlandswedeneuro As Integer = 1143
    ''' <summary>IBM EBCDIC (Italy-Euro)</summary>
    Public Const cpxebcdicitalyeuro As Integer = 1144
    ''' <summary>IBM EBCDIC (Spain-Euro)</summary>
    Public Const cpxebcdicspaineuro As Integer = 1145
    ''' <summary>IBM EBCDIC (UK-Euro)</summary>
    Public Const cpxebcdicukeuro As Integer = 1146
    ''' <summary>IBM EBCDIC (France-Euro)</summary>
    Public Const cpxebcdicfranceeuro As Integer = 1147
    ''' <summary>IBM EBCDIC (International-Euro)</summary>
    Public Const cpxebcdicinternationaleuro As Integer = 1148
    ''' <summary>IBM EBCDIC (Icelandic-Euro)</summary>
    Public Const cpxebcdicicelandiceuro As Integer = 1149
    ''' <summary>Unicode UTF-16, little endian byte order (BMP of ISO 10646); available only to managed applications</summary>
    Public Const cpunicodeLittle As Integer = 1200 ' default
    ''' <summary>Unicode UTF-16, big endian byte order; available only to managed applications</summary>
    Public Const cpunicodeBig As Integer = 1201 ' default
    ''' <summary>Central European (Windows)</summary>
    Public Const cpwindows1250 As Integer = 1250 ' default
    ''' <summary>Cyrillic (Windows)</summary>
    Public Const cpwindows1251 As Integer = 1251 ' default
    ''' <summary>Western European (Windows)</summary>
    Public Const cpWindows1252 As Integer = 1252 ' default
    ''' <summary>Greek (Windows)</summary>
    Public Const cpwindows1253 As Integer = 1253 ' default
    ''' <summary>Turkish (Windows)</summary>
    Public Const cpwindows1254 As Integer = 1254 ' default
    ''' <summary>Hebrew (Windows)</summary>
    Public Const cpwindows1255 As Integer = 1255 ' default
    ''' <summary>Arabic (Windows)</summary>
    Public Const cpwindows1256 As Integer = 1256 ' default
    ''' <summary>Baltic (Windows)</summary>
    Public Const cpwindows1257 As Integer = 1257 ' default
    ''' <summary>Vietnamese (Windows)</summary>
    Public Const cpwindows1258 As Integer = 1258 ' default
    ''' <summary>Korean (Johab)</summary>
    Public Const cpJohab As Integer = 1361 ' default
    ''' <summary>Western European (Mac)</summary>
    Public Const cpmacintosh As Integer = 10000
    ''' <summary>Japanese (Mac)</summary>
    Public Const cpxmacjapanese As Integer = 10001 ' default
    ''' <summary>Traditional Chinese (Big5; Mac)</summary>
    Public Const cpxmacchinesetrad As Integer = 10002 ' default
    ''' <summary>Korean (Mac)</summary>
    Public Const cpxmackorean As Integer = 10003 ' default
    ''' <summary>Arabic (Mac)</summary>
    Public Const cpxmacarabic As Integer = 10004 ' default
    ''' <summary>Hebrew (Mac)</summary>
    Public Const cpxmachebrew As Integer = 10005 ' default
    ''' <summary>Greek (Mac)</summary>
    Public Const cpxmacgreek As Integer = 10006 ' default
    ''' <summary>Cyrillic (Mac)</summary>
    Public Const cpxmaccyrillic As Integer = 10007 ' default
    ''' <summary>Simplified Chinese (GB 2312; Mac)</summary>
    Public Const cpxmacchinesesimp As Integer = 10008 ' default
    ''' <summary>Romanian (Mac)</summary>
    Public Const cpMACRomania As Integer = 10010
    ''' <summary>Ukrainian (Mac)</summary>
    Public Const cpMACUkraine As Integer = 10017
    ''' <summary>Thai (Mac)</summary>
    Public Const cpMACThai As Integer = 10021
    ''' <summary>Central European (Mac)</summary>
    Public Const cpxmacce As Integer = 10029 ' default
    ''' <summary>Icelandic (Mac)</summary>
    Public Const cpxmacicelandic As Integer = 10079 ' default
    ''' <summary>Turkish (Mac)</summary>
    Public Const cpxmacturkish As Integer = 10081 ' default
    ''' <summary>Croatian (Mac)</summary>
    Public Const cpMACCroatia As Integer = 10082
    ''' <summary>Unicode (UTF-32)</summary>
    Public Const cpUnicodeUCS4LittleEndian As Integer = 12000
    ''' <summary>Unicode (UTF-32 Big-Endian)</summary>
    Public Const cpUnicodeUCS4BigEndian As Integer = 12001
    ''' <summary>CNS Taiwan; Chinese Traditional (CNS)</summary>
    Public Const cpxChineseCNS As Integer = 20000 ' default
    ''' <summary>TCA Taiwan</summary>
    Public Const cpTCATaiwan As Integer = 20001 ' default
    ''' <summary>Eten Taiwan; Chinese Traditional (Eten)</summary>
    Public Const cpxChineseEten As Integer = 20002 ' default
    ''' <summary>IBM5550 Taiwan</summary>
    Public Const cpIBM5550Taiwan As Integer = 20003 ' default
    ''' <summary>TeleText Taiwan</summary>
    Public Const cpTeleTextTaiwan As Integer = 20004 ' default
    ''' <summary>Wang TaiwanChinese Traditional (Wang)</summary>
    Public Const cpWangTaiwan As Integer = 20005 ' default
    ''' <summary>IA5 (IRV International Alphabet No. 5, 7-bit)</summary>
    Public Const cpxIA5 As Integer = 20105
    ''' <summary>IA5 German (7-bit)</summary>
    Public Const cpxIA5German As Integer = 20106
    ''' <summary>IA5 Swedish (7-bit)</summary>
    Public Const cpxIA5Swedish As Integer = 20107
    ''' <summary>IA5 Norwegian (7-bit)</summary>
    Public Const cpxIA5Norwegian As Integer = 20108
    ''' <summary>US-ASCII (7-bit)</summary>
    Public Const cpusascii As Integer = 20127 ' default
    ''' <summary>T.61</summary>
    Public Const cpT61 As Integer = 20261
    ''' <summary>ISO 6937 Non-Spacing Accent</summary>
    Public Const cpISO6937NonSpacingAccent As Integer = 20269
    ''' <summary>IBM EBCDIC (Germany)</summary>
    Public Const cpxEBCDICGermany As Integer = 20273 ' default
    ''' <summary>IBM EBCDIC (Denmark-Norway)</summary>
    Public Const cpxEBCDICDenmarkNorway As Integer = 20277 ' default
    ''' <summary>IBM EBCDIC (Finland-Sweden)</summary>
    Public Const cpxEBCDICFinlandSweden As Integer = 20278 ' default
    ''' <summary>IBM EBCDIC (Italy)</summary>
    Public Const cpxEBCDICItaly As Integer = 20280 ' default
    ''' <summary>IBM EBCDIC (Spain)</summary>
    Public Const cpXEBCDICSpain As Integer = 20284 ' default
    ''' <summary>IBM EBCDIC (UK)</summary>
    Public Const cpxEBCDICUK As Integer = 20285 ' default
    ''' <summary>IBM EBCDIC (Japanese katakana)</summary>
    Public Const cpxEBCDICJapaneseKatakana As Integer = 20290 ' default
    ''' <summary>IBM EBCDIC (France)</summary>
    Public Const cpIBMEBCDICFrance As Integer = 20297 ' default
    ''' <summary>IBM EBCDIC (Arabic)</summary>
    Public Const cpxEBCDICArabic As Integer = 20420 ' default
    ''' <summary>IBM EBCDIC (Greek)</summary>
    Public Const cpxEBCDICGreek As Integer = 20423 ' default
    ''' <summary>IBM EBCDIC (Hebrew)</summary>
    Public Const cpxEBCDICHebrew As Integer = 20424 ' default
    ''' <summary>IBM EBCDIC (Korean Extended)</summary>
    Public Const cpxEBCDICKoreanExtended As Integer = 20833 ' default
    ''' <summary>IBM EBCDIC (Thai)</summary>
    Public Const cpxEBCDICThai As Integer = 20838 ' default
    ''' <summary>Russian (KOI8-R); Cyrillic (KOI8-R)</summary>
    Public Const cpkoi8r As Integer = 20866 ' default
    ''' <summary>IBM EBCDIC (Icelandic)</summary>
    Public Const cpxEBCDICIcelandic As Integer = 20871 ' default
    ''' <summary>IBM EBCDIC (Cyrillic Russian)</summary>
    Public Const cpxEBCDICCyrillicRussian As Integer = 20880 ' default
    ''' <summary>IBM EBCDIC (Turkish)</summary>
    Public Const cpxEBCDICTurkish As Integer = 20905 ' default
    ''' <summary>IBM EBCDIC (Latin 1/Open System; 1047 + Euro symbol)</summary>
    Public Const cpIBMEBCDICLatin1OpenSystem1047Eurosymbol As Integer = 20924
    ''' <summary>Japanese (JIS 0208-1990 and 0121-1990)</summary>
    Public Const cpJISX0208199001211990 As Integer = 20932 ' default
    ''' <summary>Simplified Chinese (GB2312); Chinese Simplified (GB2312-80)</summary>
    Public Const cpSimplifiedChineseGB2312 As Integer = 20936
    ''' <summary>IBM EBCDIC (Cyrillic Serbian-Bulgarian)</summary>
    Public Const cpxEBCDICCyrillicSerbianBulgarian As Integer = 21025 ' default
    ''' <summary>7-bit full-width alphabetic and non-alphabetic characters</summary>
    Public Const cpExtendedAlphaLowercase As Integer = 21027
    ''' <summary>Ukrainian (KOI8-U); Cyrillic (KOI8-U)</summary>
    Public Const cpkoi8u As Integer = 21866 ' default
    ''' <summary>ISO 8859-1 Latin 1; Western European (ISO)</summary>
    Public Const cpiso88591 As Integer = 28591 ' default
    ''' <summary>ISO 8859-2 Central European; Central European (ISO)</summary>
    Public Const cpiso88592 As Integer = 28592 ' default
    ''' <summary>ISO 8859-3 Latin 3</summary>
    Public Const cpiso88593 As Integer = 28593 ' default
    ''' <summary>ISO 8859-4 Baltic</summary>
    Public Const cpiso88594 As Integer = 28594 ' default
    ''' <summary>ISO 8859-5 Cyrillic</summary>
    Public Const cpiso88595 As Integer = 28595 ' default
    ''' <summary>ISO 8859-6 Arabic</summary>
    Public Const cpiso88596 As Integer = 28596 ' default
    ''' <summary>ISO 8859-7 Greek</summary>
    Public Const cpiso88597 As Integer = 28597 ' default
    ''' <summary>ISO 8859-8 Hebrew; Hebrew (ISO-Visual)</summary>
    Public Const cpiso88598 As Integer = 28598 ' default
    ''' <summary>ISO 8859-9 Turkish</summary>
    Public Const cpiso88599 As Integer = 28599 ' default
    ''' <summary>ISO 8859-15 Latin 9</summary>
    Public Const cpiso885915 As Integer = 28605 ' default
    ''' <summary>Europa 3</summary>
    Public Const cpxEuropa As Integer = 29001 ' default
    ''' <summary>ISO 8859-8 Hebrew; Hebrew (ISO-Logical)</summary>
    Public Const cpiso88598i As Integer = 38598 ' default
    ''' <summary>ISO 2022 Japan with no halfwidth Katakana; Japanese (JIS)</summary>
    Public Const cpiso2022jp As Integer = 50220 ' default
    ''' <summary>ISO 2022 Japan with halfwidth Katakana; Japanese (JIS-Allow 1 byte Kana)</summary>
    Public Const cpcsISO2022JP As Integer = 50221 ' default
    ''' <summary>ISO 2022 Japan JIS X 0201-1989; Japanese (JIS-Allow 1 byte Kana - SO/SI)</summary>
    Public Const cpiso2022jp1 As Integer = 50222 ' default
    ''' <summary>ISO 2022 Korean</summary>
    Public Const cpiso2022kr As Integer = 50225 ' default
    ''' <summary>ISO 2022 Simplified Chinese; Chinese Simplified (ISO 2022)</summary>
    Public Const cpISO2022SimplifiedChinese As Integer = 50227
    ''' <summary>ISO 2022 Traditional Chinese</summary>
    Public Const cpISO2022TraditionalChinese As Integer = 50229
    ''' <summary>EBCDIC (Japanese and Kana)</summary>
    Public Const cpxEBCDICJapaneseAndKana As Integer = 50930
    ''' <summary>EBCDIC (Japanese and Japanese-Latin)</summary>
    Public Const cpxEBCDICJapaneseAndUSCanada As Integer = 50931
    ''' <summary>EBCDIC (Korean and Korean Extended)</summary>
    Public Const cpxEBCDICKoreanAndKoreanExtended As Integer = 50933
    ''' <summary>EBCDIC (Chinese Simplified and Chinese Simplified-Latin)</summary>
    Public Const cpxEBCDICSimplifiedChinese As Integer = 50935
    ''' <summary>EBCDIC (Chinese Traditional and Chinese Traditional-Latin)</summary>
    Public Const cpSimplifiedChinese As Integer = 50936
    ''' <summary>EBCDIC (Chinese Traditional and Chinese Traditional-Latin)</summary>
    Public Const cpxEBCDICTraditionalChinese As Integer = 50937
    ''' <summary>EBCDIC (Japanese and Japanese-Latin)</summary>
    Public Const cpxEBCDICJapaneseAndJapaneseLatin As Integer = 50939
    ''' <summary>Japanese (EUC)</summary>
    Public Const cpeucjp As Integer = 51932 ' default
    ''' <summary>EUC Simplified Chinese; Chinese Simplified (EUC)</summary>
    Public Const cpEUCCN As Integer = 51936 ' default
    ''' <summary>Korean (EUC)</summary>
    Public Const cpeuckr As Integer = 51949 ' default
    ''' <summary>EUC Traditional Chinese</summary>
    Public Const cpEUCTraditionalChinese As Integer = 51950
    ''' <summary>HZ-GB2312 Simplified Chinese; Chinese Simplified (HZ)</summary>
    Public Const cphzgb2312 As Integer = 52936 ' default
    ''' <summary>Windows XP and later: GB18030 Simplified Chinese (4 byte); Chinese Simplified (GB18030)</summary>
    Public Const cpWindowsXPGB18030SimplifiedChinese4Byte As Integer = 54936
    ''' <summary>ISCII Devanagari</summary>
    Public Const cpxisciide As Integer = 57002
    ''' <summary>ISCII Bengali</summary>
    Public Const cpxisciibe As Integer = 57003
    ''' <summary>ISCII Tamil</summary>
    Public Const cpxisciita As Integer = 57004
    ''' <summary>ISCII Telugu</summary>
    Public Const cpxisciite As Integer = 57005
    ''' <summary>ISCII Assamese</summary>
    Public Const cpxisciias As Integer = 57006
    ''' <summary>ISCII Oriya</summary>
    Public Const cpxisciior As Integer = 57007
    ''' <summary>ISCII Kannada</summary>
    Public Const cpxisciika As Integer = 57008
    ''' <summary>ISCII Malayalam</summary>
    Public Const cpxisciima As Integer = 57009
    ''' <summary>ISCII Gujarati</summary>
    Public Const cpxisciigu As Integer = 57010
    ''' <summary>ISCII Punjabi</summary>
    Public Const cpxisciipa As Integer = 57011
    ''' <summary>Unicode (UTF-7)</summary>
    Public Const cputf7 As Integer = 65000 ' default
    ''' <summary>Unicode (UTF-8)</summary>
    Public Const cputf8 As Integer = 65001 ' default


    ''' <summary>Funkcia zmeni kodovu stranku daneho textu</summary>
    ''' <param name="cText">Retazec, ktory chceme zmenit na kodovu stranku</param>
    ''' <param name="CielovaStranka">Cielova stranka</param>
    Public Shared Function ZmenaKodovejStranky(cText As String, CielovaStranka As Integer) As String
        ' Encoding.Convert below reads these bytes as UTF-8, so the result only makes sense if
        ' StringToByteArray gives back the text's UTF-8 bytes. A null cText is not checked here.
        Dim textBajty As Byte() = Retazce.StringToByteArray(cText)
        ' On .NET Framework a code page number that is unknown or not installed throws instead of
        ' returning an encoding. Any constant from this class can be passed, but not every one is
        ' guaranteed to resolve.
        Dim targetEncoding As Text.Encoding = Text.Encoding.GetEncoding(CielovaStranka)

        ' Source byte sequences that are not valid UTF-8 are decoded by Encoding.UTF8 into the
        ' replacement character and do not throw. Characters the target code page cannot hold are
        ' mapped by that encoding's fallback. The conversion can therefore lose characters without
        ' any error.
        Dim targetBytes As Byte() = Text.Encoding.Convert(Text.Encoding.UTF8, targetEncoding, textBajty)
        ' The result is the target code page's bytes turned back into a String, so its content
        ' depends entirely on how ByteArrayToString maps each byte.
        Return Retazce.ByteArrayToString(targetBytes)
    End Function

    ''' <summary>Funkcia zisti kodovanie daneho suboru. Cize v akom kodovani je subor ulozeny.</summary>
    ''' <param name="Cesta">Nazov suboru, ktory chcem otestovat. Kludne aj s cestou</param>
    ''' <returns>Ako vratne kodovanie vrati Encoding akej kodovej stranky subor je</returns>
    ''' <remarks>Pri UTF-8, ak sa nenajde BOM, bude auto predpokladane ze sa jedna o databazov RAW, a nie XML. BOM nepridavame.</remarks>
    Public Shared Function ZistiKodovanieSuboru(cesta As String) As Text.Encoding
        ' The whole file is read into memory, and a missing or locked file throws from here. An
        ' empty file matches no BOM and reaches the UTF-8 round-trip test with zero bytes. That
        ' test passes, so an empty file is reported as UTF-8 without BOM.
        Dim bajty As Byte() = IO.File.ReadAllBytes(cesta)
        ' Skontrolovať BOM
        If bajty.Length >= 3 AndAlso bajty(0) = &HEF AndAlso bajty(1) = &HBB AndAlso bajty(2) = &HBF Then
            ' Encoding.UTF8 writes a BOM when its preamble is used. A file found with EF BB BF
            ' therefore keeps its BOM if it is written back with the returned encoding.
            Return Text.Encoding.UTF8
        ElseIf bajty.Length >= 4 AndAlso bajty(0) = &HFF AndAlso bajty(1) = &HFE AndAlso bajty(2) = &H0 AndAlso bajty(3) = &H0 Then
            ' The FF FE 00 00 check must run before the plain FF FE check, because a UTF-32 LE
            ' mark begins with the UTF-16 LE mark. In the other order every UTF-32 LE file would
            ' be reported as UTF-16 LE. A UTF-16 LE file whose first character is U+0000 also
            ' starts with FF FE 00 00 and is taken as UTF-32 LE.
            Return Text.Encoding.UTF32 'UTF-32 LE
        ElseIf bajty.Length >= 2 AndAlso bajty(0) = &HFF AndAlso bajty(1) = &HFE Then
            ' This is reached only when the two bytes after FF FE are not both zero, or when the
            ' file is shorter than 4 bytes.
            Return Text.Encoding.Unicode 'UTF-16 LE
        ElseIf bajty.Length >= 2 AndAlso bajty(0) = &HFE AndAlso bajty(1) = &HFF Then
            ' The FE FF mark cannot collide with the UTF-32 BE mark 00 00 FE FF, because their
            ' first bytes differ. Their order relative to each other does not matter.
            Return Text.Encoding.BigEndianUnicode 'UTF-16 BE
        ElseIf bajty.Length >= 4 AndAlso bajty(0) = &H0 AndAlso bajty(1) = &H0 AndAlso bajty(2) = &HFE AndAlso bajty(3) = &HFF Then
            ' The arguments are bigEndian = True and byteOrderMark = True, so the returned
            ' encoding also writes 00 00 FE FF as its preamble.
            Return New Text.UTF32Encoding(True, True) 'UTF-32 BE
        Else
            ' Skus odhadnut kodovanie
            If JeUTF8BezBOMu(bajty) Then
                ' UTF8Encoding(False) gives no preamble, so a file detected without a BOM is not
                ' given one when written back. A file of only 7-bit ASCII bytes also passes the
                ' round trip and lands here, not on Windows-1250. For example, a file holding just
                ' "ABC" (41 42 43) is reported as UTF-8.
                Return New Text.UTF8Encoding(False)
            Else
                ' Ak a) Bajty nie su UTF-8 a px nemaju BOM, vratim to ako windows 1250 pre lepsiu spolocimelnu strukturu pre databazu
                Return Text.Encoding.GetEncoding(KodoveStranky.cpwindows1250)
            End If
        End If
    End Function

    ''' <summary>
    ''' Checks whether the bytes are valid UTF-8 by decoding and re-encoding them and comparing the
    ''' result with the input. Invalid sequences decode to U+FFFD, which re-encodes as EF BF BD and
    ''' so never equals the original bytes. Example: the single byte E1 decodes to U+FFFD, which
    ''' becomes three bytes EF BF BD. Length 1 against 3 gives False. Input that already holds a
    ''' genuine EF BF BD sequence still round-trips and counts as UTF-8.
    ''' </summary>
    Private Shared Function JeUTF8BezBOMu(bajty As Byte()) As Boolean
        ' Any exception during decoding or encoding is treated as "not UTF-8" rather than passed
        ' to the caller.
        Try
            ' The whole file is decoded at once, so memory use is about the file size for the
            ' bytes plus the decoded string plus the re-encoded copy.
            Dim str As String = Text.Encoding.UTF8.GetString(bajty)
            Dim opBajty As Byte() = Text.Encoding.UTF8.GetBytes(str)
            ' SequenceEqual compares length first in effect and then every byte in order. A single
            ' differing byte anywhere in the file makes the result False.
            Return bajty.SequenceEqual(opBajty)
        Catch
            Return False
        End Try
    End Function

End Class
