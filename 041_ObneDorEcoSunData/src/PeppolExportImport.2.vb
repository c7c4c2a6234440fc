' Translates a free-text unit of measure into a UN/ECE Recommendation 20 unit code for Peppol
' documents. The input is first reduced to a compact lowercase key. That key is matched against
' lists of Slovak and English spellings and against the codes themselves. A key with no match
' yields either Nothing or the generic ZZ code with a log entry, depending on the caller's flag.
Imports System.Data.Linq.Mapping
Imports System.IO.Compression
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.Base
Imports ObneDor.Fw.WinForms
Imports System.Security.Cryptography

Partial Friend NotInheritable Class PeppolExportImport
    Inherits PeppolBase

    ''' <summary>
    ''' Returns Nothing for null, empty or whitespace-only input whatever the flag says, so callers
    ''' must handle a missing code even when ZZ fallback is requested.
    ''' </summary>
    Private Function DajPeppolMernuJednotkuPrijateADosle(ByVal kodMj As String, ByVal pouzitZZPreNeznamuMernuJednotku As Boolean) As String
        If String.IsNullOrWhiteSpace(kodMj) Then Return Nothing

        ' Non-breaking spaces become ordinary spaces before all spaces and dots are stripped, so "
        ' Kg." becomes "kg" and "b. m." becomes "bm". Lowercasing keeps diacritics, which is why
        ' accented and unaccented spellings are both listed.
        Dim n As String = kodMj.Trim().ToLowerInvariant().Replace(ChrW(&HA0), " "c).Replace(" ", "").Replace(".", "")

        'ref: https://docs.peppol.eu/poacc/billing/3.0/codelist/UNECERec20/
        Select Case n
            ' The codes themselves are accepted in lowercase, so an already valid code such as C62
            ' maps back to itself. H87 is folded into C62.
            Case "c62", "h87", "ks", "kus", "kusy", "kús", "kúsy", "pc", "pcs", "piece", "pieces", "unit", "jednotka"
                Return "C62"
            Case "ltr", "l", "liter", "litre", "lit"
                Return "LTR"
            Case "mlt", "ml", "mililiter", "milliliter", "millilitre"
                Return "MLT"
            Case "hlt", "hl", "hektoliter", "hectolitre"
                Return "HLT"
            Case "mtr", "m", "bm", "meter", "metre", "beznymeter", "bežnýmeter"
                Return "MTR"
            Case "cmt", "cm", "centimeter", "centimetre"
                Return "CMT"
            Case "mmt", "mm", "milimeter", "millimeter", "millimetre"
                Return "MMT"
            Case "kmt", "km", "kilometer", "kilometre"
                Return "KMT"
            Case "mtk", "m2", "m²", "m^2", "meterstvorcovy", "meterštvorcový", "squaremeter", "squaremetre"
                Return "MTK"
            Case "mtq", "m3", "m³", "m^3", "meterkubicky", "meterkubický", "cubicmeter", "cubicmetre"
                Return "MTQ"
            Case "kgm", "kg", "kilogram"
                Return "KGM"
            Case "grm", "g", "gr", "gram"
                Return "GRM"
            Case "mgm", "mg", "miligram", "milligram"
                Return "MGM"
            ' Single letters are claimed by specific units: "t" is tonne here, and "h" and "s"
            ' below are hour and second. Giving one of them another meaning would change these
            ' existing matches.
            Case "tne", "t", "tona", "ton", "tonne"
                Return "TNE"
            Case "hur", "h", "hod", "hodina", "hodiny", "hr", "hour", "hours"
                Return "HUR"
            Case "min", "minuta", "minúta", "minuty", "minúty", "minute", "minutes"
                Return "MIN"
            Case "sec", "s", "sek", "sekunda", "sekundy", "second", "seconds"
                Return "SEC"
            Case "day", "den", "deň", "dni"
                Return "DAY"
            Case "wee", "tyzden", "týždeň", "tyzd", "týžd", "week", "weeks"
                Return "WEE"
            Case "mon", "mesiac", "mesiace", "mes", "month", "months"
                Return "MON"
            Case "whr", "wh", "watthodina", "watthour"
                Return "WHR"
            Case "kwh", "kilowatthodina", "kilowatthour"
                Return "KWH"
            Case "mwh", "megawatthodina", "megawatthour"
                Return "MWH"
            Case "set", "sada", "súprava", "suprava", "komplet", "kpl"
                Return "SET"
            Case "pr", "pár", "par", "pair"
                Return "PR"
            Case "dzn", "tucet", "dozen"
                Return "DZN"
            Case "ie", "os", "osoba", "person"
                Return "IE"
            Case "kt", "kit"
                Return "KT"
            Case "xpk", "bal", "balenie", "package", "pkg"
                Return "XPK"
            Case "xbx", "krabica", "box"
                Return "XBX"
            Case "xct", "karton", "kartón", "carton"
                Return "XCT"
            Case "xbg", "vrece", "vreco", "bag"
                Return "XBG"
            Case "xbo", "flasa", "fľaša", "bottle"
                Return "XBO"
            Case "xro", "rola", "rolka", "roll"
                Return "XRO"
            Case "xpx", "paleta", "pallet"
                Return "XPX"
            Case "xdr", "sud", "drum"
                Return "XDR"
            Case "xcr", "prepravka", "crate"
                Return "XCR"
            ' An explicit ZZ is passed through without a log entry, even when the fallback flag is
            ' False.
            Case "zz"
                Return "ZZ"
            Case Else
                If Not pouzitZZPreNeznamuMernuJednotku Then Return Nothing
                ' The log shows the normalised key rather than the original text, so an input of
                ' "Pal. " is logged as "pal".
                Log($"DajPeppolMernuJednotkuPrijateADosle(): upozornenie - merná jednotka {n} nemá mapovanie, použitý kód ZZ")
                Return "ZZ"
        End Select
    End Function

End Class
