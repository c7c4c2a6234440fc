' Written from its caller (tNastaveniaEcoSunGlobalValidator, which checks the Microsoft 365 settings
' only when tNastaveniaEcoSunGlobal.WebMailySposob is that way): the way of sending web mails as
' WebMailySposob stores it (014 parGlobalneMailyWeb: 5 is Microsoft 365).
Public Enum MailerTyp
    Microsoft365 = 5
End Enum
