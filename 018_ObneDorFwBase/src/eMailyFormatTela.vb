''' <summary>
''' PlainText is 0, so an unset body format falls back to plain text.
''' </summary>
Public Enum eMailyFormatTela
    PlainText = 0
    Plain = PlainText
    Html = 1
    Rtf = 2
End Enum
