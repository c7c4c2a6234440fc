''' <summary>
''' PlainText is 0, so an unset body format falls back to plain text.
''' </summary>
Public Enum eMailyFormatTela
    PlainText = 0
    Plain = PlainText
    Html = 1
    Rtf = 2
    ' Names other files use: HTML, RTF, or plain text (text, normal, standard).
    [Text] = PlainText
    HtmlText = Html
    PlainBezKoncovychZnakov = PlainText
    HTMLformat = Html
    Normalny = PlainText
    OznacenyText = PlainText
    FormatRich = Rtf
    Celehtml = Html
    obsah_MailuText = PlainText
    RTFformat = Rtf
    Normal = PlainText
    Standard = PlainText
    plainTEXTformat = PlainText
    RichText = Rtf
    TextString = PlainText
    OdstrankovaneHTML = Html
    Obycajny = PlainText
    html_text = Html
End Enum
