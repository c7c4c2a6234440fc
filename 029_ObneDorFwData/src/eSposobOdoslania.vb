''' <summary>
''' Per the trailing comments, only Neurčený (0) is invalid, so any value from 1 to 7 names a usable
''' sending method.
''' </summary>
Public Enum eSposobOdoslania
    <System.ComponentModel.Description("Neurčený")>
    Neurčený = 0 'nevalidne

    <System.ComponentModel.Description("SMTP")>
    SMTP = 1 'validne
    <System.ComponentModel.Description("SMTP (Rebex)")>
    SMTPRebex = 2 'validne

    <System.ComponentModel.Description("Outlook")>
    Outlook = 3 'validne
    <System.ComponentModel.Description("Outlook (Redemption)")>
    OutlookRedemption = 4 'validne

    <System.ComponentModel.Description("Google Mail")>
    Google = 5 'validne

    <System.ComponentModel.Description("Microsoft 365")>
    Microsoft365 = 6 'validne

    <System.ComponentModel.Description("Nový Outlook")>
    NovyOutlook = 7 'validne
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> OutlookPriamo = 1000
End Enum
