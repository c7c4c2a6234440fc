''' <summary>
''' Resolves how mail should be sent. JeNovyOutlook recognizes both new-Outlook modes.
''' VratSposobMailingu maps the stored values 0-4 to fixed modes and anything else to -1. VratSposob
''' passes concrete modes through but resolves the PodlaNastavenia variants from the user, global or
''' system integer setting. The plain variant picks global or user by pSpolocneNastavenie.
''' VratNastavenySposob maps 0-6 to Smtp, Outlook, Redemption, NovyOutlook, GoogleMail, Microsoft365
''' or Exchange in the matching scope. System scope has no Outlook, Redemption or Exchange variant,
''' so those values, like unknown ones, fall back to PodlaNastavenia. Example:
''' VratSposob(PodlaNastavenia, True, 1, 3, 0) reads global 3, giving NovyOutlookGlobal.
''' </summary>
Public Class MailySposobOdoslaniaHelper
  Public Shared Function JeNovyOutlook(pSposob As eMailySposobOdoslania) As Boolean
    Return pSposob = eMailySposobOdoslania.NovyOutlook OrElse pSposob = eMailySposobOdoslania.NovyOutlookAll
  End Function

  Public Shared Function VratSposobMailingu(pHodnota As Integer) As eMailySposobOdoslania
    Select Case pHodnota
      Case 0
        Return eMailySposobOdoslania.PodlaNastavenia
      Case 1
        Return eMailySposobOdoslania.Smtp
      Case 2
        Return eMailySposobOdoslania.Outlook
      Case 3
        Return eMailySposobOdoslania.Redemption
      Case 4
        Return eMailySposobOdoslania.NovyOutlook
      Case Else
        Return CType(-1, eMailySposobOdoslania)
    End Select
  End Function

  Public Shared Function VratSposob(pSposob As eMailySposobOdoslania, pSpolocneNastavenie As Boolean, pUzivatel As Integer, pGlobal As Integer, pSystem As Integer) As eMailySposobOdoslania
    Select Case pSposob
      Case eMailySposobOdoslania.PodlaNastavenia
        Return VratNastavenySposob(If(pSpolocneNastavenie, pGlobal, pUzivatel), pSpolocneNastavenie, False)
      Case eMailySposobOdoslania.PodlaNastaveniaGlobal
        Return VratNastavenySposob(pGlobal, True, False)
      Case eMailySposobOdoslania.PodlaNastaveniaPouzivatel
        Return VratNastavenySposob(pUzivatel, False, False)
      Case eMailySposobOdoslania.PodlaNastaveniaSystem
        Return VratNastavenySposob(pSystem, False, True)
    End Select
    Return pSposob
  End Function

  Private Shared Function VratNastavenySposob(pHodnota As Integer, pGlobal As Boolean, pSystem As Boolean) As eMailySposobOdoslania
    Select Case pHodnota
      Case 0
        Return If(pSystem, eMailySposobOdoslania.SmtpSystem, If(pGlobal, eMailySposobOdoslania.SmtpGlobal, eMailySposobOdoslania.Smtp))
      Case 1
        If Not pSystem Then Return If(pGlobal, eMailySposobOdoslania.OutlookGlobal, eMailySposobOdoslania.Outlook)
      Case 2
        If Not pSystem Then Return If(pGlobal, eMailySposobOdoslania.RedemptionGlobal, eMailySposobOdoslania.Redemption)
      Case 3
        Return If(pSystem, eMailySposobOdoslania.NovyOutlookSystem, If(pGlobal, eMailySposobOdoslania.NovyOutlookGlobal, eMailySposobOdoslania.NovyOutlook))
      Case 4
        Return If(pSystem, eMailySposobOdoslania.GoogleMailSystem, If(pGlobal, eMailySposobOdoslania.GoogleMailGlobal, eMailySposobOdoslania.GoogleMail))
      Case 5
        Return If(pSystem, eMailySposobOdoslania.Microsoft365System, If(pGlobal, eMailySposobOdoslania.Microsoft365Global, eMailySposobOdoslania.Microsoft365))
      Case 6
        If Not pSystem Then Return If(pGlobal, eMailySposobOdoslania.ExchangeGlobal, eMailySposobOdoslania.Exchange)
    End Select
    Return eMailySposobOdoslania.PodlaNastavenia
  End Function
End Class
