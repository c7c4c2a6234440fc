' Sends payment orders to a bank API in stages: initiate the payment, resolve authorization from
' the returned links, obtain a token, then submit it and read back the status. UhradSepaCezAPI
' handles one payment from JSON it is given. UhradSepaCezApiHromadne first checks the source
' account and the batch rules and builds the request content itself, then runs the same stages in
' batch mode. Both take the access token from the global settings and write to one log named
' ApiTatrabanky_Prikaz. Any failed stage returns False, and the Using block disposes the logger on
' every exit.
Option Compare Text

Imports ObneDor.Fw.Win

Partial Public Class EditPrikaz
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region "ApiTatrabanky"

    ''' <summary>
    ''' Returns True only if the submitted payment reports status ACSC, or if authorization returns
    ''' no link pair but a non-null third item. Every other path returns False.
    ''' </summary>
    Private Async Function UhradSepaCezAPI(jsonContent As String, EditPrikazHlaHB As EcoSun.Data.tPrikazHlavicka, okamzitaPlatba As Boolean) As Task(Of Boolean)

        Dim Nastavenia As EcoSun.Data.tNastaveniaPuGlobal = DirectCast(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalPu

        Using Logger As Fw.Data.IFileLogger = EcoSun.Data.Logger.GetLogger(AplikaciaData, "ApiTatrabanky_Prikaz", Nothing, True, True, "txt", "")

            Dim AccessToken As String = Nastavenia.APITB_AccessToken
            ' With no token, the method returns False before any request is sent.
            If AccessToken Is Nothing Then Return False
            Dim PaymentResponse As EcoSun.Data.ApiTatrabanka.PaymentResponse = Await EcoSun.Data.ApiTatrabanka.InicializujPlatbu(Nastavenia, AccessToken, jsonContent, Logger, False, okamzitaPlatba)
            If PaymentResponse Is Nothing Then Return False

            ' False selects single-payment mode. The first two tuple items are passed to GetToken
            ' below.
            Dim zadanieLinkPreAuthorizeAutentifikacia = AutorizujPlatbu(Nastavenia, PaymentResponse.AuthorizationId, Logger, PaymentResponse._links, False)
            ' When both link items are absent, no token is requested, and the result depends only
            ' on whether Item3 is set.
            If zadanieLinkPreAuthorizeAutentifikacia.Item1 Is Nothing AndAlso zadanieLinkPreAuthorizeAutentifikacia.Item2 Is Nothing Then
                If zadanieLinkPreAuthorizeAutentifikacia.Item3 Is Nothing Then Return False
                Return True
            End If
            Dim TokenPreDodanieAutentifikovanejPlatby As EcoSun.Data.ApiTatrabanka.TokenResponse = Await EcoSun.Data.ApiTatrabanka.GetToken(Nastavenia, PaymentResponse.AuthorizationId, zadanieLinkPreAuthorizeAutentifikacia.Item1, zadanieLinkPreAuthorizeAutentifikacia.Item2)
            If TokenPreDodanieAutentifikovanejPlatby Is Nothing Then Return False

            Dim PaymentStatus As String = Await EcoSun.Data.ApiTatrabanka.ZadajPlatbu(Nastavenia, TokenPreDodanieAutentifikovanejPlatby.AccessToken, PaymentResponse, Logger, False, okamzitaPlatba)
            ' Under Option Compare Text this comparison ignores case, so "acsc" also counts as
            ' success. Any other status falls through to False.
            If PaymentStatus = "ACSC" Then Return True

        End Using
        Return False

    End Function

    Private Async Function UhradSepaCezApiHromadne(prikazInfo As PrikazHB, prikazHlavicka As EcoSun.Data.tPrikazHlavicka, prikazPolozky As Fw.Data.XPCollectionSun, okamzitaPlatba As Boolean) As Task(Of Boolean)

        ' Takes characters 5 to 8 of the source IBAN on EditPrikazHlaHB. An IBAN shorter than
        ' eight characters makes Substring throw before any check runs.
        Dim PocatocnePsmena As String = EditPrikazHlaHB.BankovyUcetOdkial.IBAN.Substring(4, 4)
        Dim Moznosti() As String = {"1100"}
        ' Enumerable.Contains uses exact, case-sensitive matching and is not affected by Option
        ' Compare Text. Any other value shows a refusal message and stops.
        If Not Moznosti.Contains(PocatocnePsmena) Then
            Info.Zakaz(My.Resources.Pro_EditPrikaz_HromadnePrikazyNaUhraduCezAPISuPodporovaneLenPre)
            Return False
        End If

        Dim Nastavenia As EcoSun.Data.tNastaveniaPuGlobal = DirectCast(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalPu

        Using Logger As Fw.Data.IFileLogger = EcoSun.Data.Logger.GetLogger(AplikaciaData, "ApiTatrabanky_Prikaz", Nothing, True, True, "txt", "")

            Dim AccessToken As String = Nastavenia.APITB_AccessToken
            If AccessToken Is Nothing Then Return False

            ' Item1 True means the batch passes the rules. Otherwise Item2 holds the text shown to
            ' the user.
            Dim Chyba = EcoSun.Data.ApiTatrabanka.SkontrolujPorusenePravidlaPreHromadnuPlatbu(prikazHlavicka, prikazPolozky)
            If Not Chyba.Item1 Then
                Info.Zakaz(String.Format(My.Resources.Pro_ExportToXML_Chyba0, Chyba.Item2))
                Return False
            End If
            ' Item1 flags success, Item2 holds the error text, and Item3 is the request body
            ' passed to InicializujPlatbuDavkovu.
            Dim jsonContent = VytvorXmlPreHromadnuPlatbu(prikazInfo, prikazHlavicka, prikazPolozky, okamzitaPlatba)
            If Not jsonContent.Item1 Then
                Info.Zakaz(String.Format(My.Resources.Pro_ExportToXML_Chyba0, jsonContent.Item2))
                Return False
            End If

            Dim PaymentResponse As EcoSun.Data.ApiTatrabanka.PaymentResponse = Await EcoSun.Data.ApiTatrabanka.InicializujPlatbuDavkovu(Nastavenia, AccessToken, jsonContent.Item3, Logger, okamzitaPlatba)
            If PaymentResponse Is Nothing Then Return False

            ' True selects batch mode here, and the same flag is passed to ZadajPlatbu below.
            Dim zadanieLinkPreAuthorizeAutentifikacia = AutorizujPlatbu(Nastavenia, PaymentResponse.AuthorizationId, Logger, PaymentResponse._links, True)
            If zadanieLinkPreAuthorizeAutentifikacia.Item1 Is Nothing AndAlso zadanieLinkPreAuthorizeAutentifikacia.Item2 Is Nothing Then
                If zadanieLinkPreAuthorizeAutentifikacia.Item3 Is Nothing Then Return False
                Return True
            End If
            Dim TokenPreDodanieAutentifikovanejPlatby As EcoSun.Data.ApiTatrabanka.TokenResponse = Await EcoSun.Data.ApiTatrabanka.GetToken(Nastavenia, PaymentResponse.AuthorizationId, zadanieLinkPreAuthorizeAutentifikacia.Item1, zadanieLinkPreAuthorizeAutentifikacia.Item2)
            If TokenPreDodanieAutentifikovanejPlatby Is Nothing Then Return False

            Dim PaymentStatus As String = Await EcoSun.Data.ApiTatrabanka.ZadajPlatbu(Nastavenia, TokenPreDodanieAutentifikovanejPlatby.AccessToken, PaymentResponse, Logger, True, okamzitaPlatba)
            If PaymentStatus = "ACSC" Then Return True

        End Using
        ' Reached after a non-ACSC status, by which point the logger has already been disposed.
        Return False

    End Function

#End Region

End Class
