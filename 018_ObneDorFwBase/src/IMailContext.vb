''' <summary>
''' Výsledok prípravy mailu na odoslanie: stav, text chyby, odosielateľ, a uloženie správy
''' (súbor .eml) do priečinka.
''' </summary>
Public Interface IMailContext
    ReadOnly Property Status As Boolean
    Function GetErrorMessage() As String
    Function GetSenderEmailAddress() As String
    Sub SaveMail(pathName As String, fileName As String)
End Interface
