Imports System.Web
Imports System.Xml
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


''' <summary>
''' Base for Peppol invoice and credit note export. It holds the parameters, the fixed UBL values
''' and the logging shared by all exports.
''' </summary>
Public MustInherit Class PeppolBase
    Inherits PeppolCodeLists

#Region " Properties "

    Private _Parametre As Peppol.PeppolParams
    Protected Property Parametre As Peppol.PeppolParams
        Get
            Return _Parametre
        End Get
        Private Set
            _Parametre = Value
        End Set
    End Property

    Private _ParametreExportVolitelnePolia As Peppol.PeppolParamsExportVolitelnePolia
    Protected Property ParametreExportVolitelnePolia As Peppol.PeppolParamsExportVolitelnePolia
        Get
            Return _ParametreExportVolitelnePolia
        End Get
        Private Set
            _ParametreExportVolitelnePolia = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Missing parameters fail at once. Missing optional fields get a default instance, so
    ''' ParametreExportVolitelnePolia is never Nothing afterwards.
    ''' </summary>
    Protected Sub New(pParametre As Peppol.PeppolParams, Optional pVolitelnePolia As Peppol.PeppolParamsExportVolitelnePolia = Nothing)
        If pParametre Is Nothing Then
            Throw New Exception("Chýbajú Peppol parametre")
        End If
        Parametre = pParametre

        If pVolitelnePolia Is Nothing Then
            ParametreExportVolitelnePolia = New Peppol.PeppolParamsExportVolitelnePolia
        Else
            ParametreExportVolitelnePolia = pVolitelnePolia
        End If
    End Sub

#Region " Konstanty "

    ''' <summary>
    ''' Url XML priestoru najvrchnejsieho XML elementu Invoice
    ''' </summary>
    Protected Const PeppolXmlNamespaceInvoice As String = "urn:oasis:names:specification:ubl:schema:xsd:Invoice-2"

    ''' <summary>
    ''' Url XML priestoru najvrchnejsieho XML elementu CreditNote
    ''' </summary>
    Protected Const PeppolXmlNamespaceCreditNote As String = "urn:oasis:names:specification:ubl:schema:xsd:CreditNote-2"

    ''' <summary>
    ''' Url XML priestoru pre celych XML elementov cac:.........
    ''' </summary>
    Protected Const PeppolXmlNamespaceCac As String = "urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2"

    ''' <summary>
    ''' Url XML priestoru pre elementov cbc:.........
    ''' </summary>
    Protected Const PeppolXmlNamespaceCbc As String = "urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2"

    ''' <summary>
    ''' Vzdy ten isty 
    ''' </summary>
    Protected Const PeppolCustomizationID As String = "urn:cen.eu:en16931:2017#compliant#urn:fdc:peppol.eu:2017:poacc:billing:3.0"

    ''' <summary>
    ''' Vzdy ten isty
    ''' </summary>
    Protected Const PeppolProfileID As String = "urn:fdc:peppol.eu:2017:poacc:billing:01:1.0"

    ''' <summary>
    ''' Format akym bude zapisany datum v export xml
    ''' </summary>
    Protected Const PeppolDatumFormat As String = "yyyy-MM-dd"

    ''' <summary>
    ''' Atribút schemeID pre tag PartyLegalEntity/CompanyID pre IČO (pre SK) 
    ''' </summary>
    Protected Const PeppolPartyLegalEntityCompanyIDSchemeID_SK_ICO As String = "0158"

    ''' <summary>
    ''' Atribút schemeID pre tag PartyLegalEntity/CompanyID pre DIČ (pre SK)
    ''' </summary>
    Protected Const PeppolPartyLegalEntityCompanyIDSchemeID_SK_DIC As String = "0245"

    ''' <summary>
    ''' Vzdy rovnaky pre SK
    ''' </summary>
    ''' <remarks>
    ''' Pouziva sa pri exportovani elementu 
    ''' /Invoice/cac:TaxTotal/cac:TaxSubtotal/cac:TaxCategory/cac:TaxScheme/cbc:ID
    ''' /Invoice/cac:AccountingSupplierParty/cac:Party/cac:PartyTaxScheme/cac:TaxScheme/cbc:ID
    ''' </remarks>
    Protected Const PeppolTaxSchemeIDVat As String = "VAT"

    ''' <summary>
    ''' Pri exportovani elementov //CurrencyCode/text()
    ''' Vzdy rovnaky pre SK je EUR
    ''' </summary>
    Protected Const PeppolMenaEur As String = "EUR"

    ''' <summary>
    ''' Pri exportovani
    ''' True = Bude exportovat prazdny element s atribútmi <cbc:Ak_url /> potôme sa bude to tvatit akoby ten prazdny element tam ani nebol
    ''' </summary>
    Protected Const PeppolExportovatPrazdneTagy As Boolean = False

    ''' <summary>
    ''' Max pocet desatinnych miest pre mnozstvo faktury a jednotkova cena
    ''' </summary>
    Protected Const PeppolMaxPocetDesatinnychMiestMnozstvaAJednotkovejCeny As Integer = 4

#End Region

#Region " Log "

    ''' <summary>
    ''' This is class-wide and covers every instance. It is never changed in this class.
    ''' </summary>
    Private Shared logovat As Boolean = True
    Private Shared ReadOnly logZamok As New Object

    ''' <summary>
    ''' The per-export Logovat switch applies only here; the shared overload checks just the
    ''' class-wide flag.
    ''' </summary>
    Protected Sub Log(text As String)
        If Not Parametre Is Nothing Then
            If Not Parametre.Logovat Then Exit Sub
        End If
        Log(text, Parametre?.ADE)
    End Sub

    Protected Shared Sub Log(text As String, ADE As AplikaciaDataEcosun)
        If Not logovat Then Exit Sub
        Try
            ' One shared lock serializes writes from every instance and thread, so concurrent
            ' exports never open the same log file at once.
            SyncLock logZamok
                Dim l As String = IO.Path.Combine(Fw.Data.DataSpolFun.dajCestuLogu(ADE, ""), "eFaktura")
                ' Does nothing if the folder already exists.
                IO.Directory.CreateDirectory(l)

                Using fileLogger As IFileLogger = Logger.GetLogger(ADE, "Peppol", False, True, True, "txt", l)
                    fileLogger.ReportInfo(text)
                End Using
            End SyncLock

        Catch ex As Exception

            GlobalDataError.WriteErrorLog(ex, ADE)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Extend sub for logging and throwing error.
    ''' </summary>
    Protected Sub logAThrowEx(text As String)
        ' Parametre is always set by the constructor, so the null check only matters if a future
        ' path runs before construction finishes.
        logAThrowEx(text, Parametre?.ADE)
    End Sub

    ''' <summary>
    ''' Extend sub for logging and throwing error.
    ''' </summary>
    Protected Shared Sub logAThrowEx(text As String, ADE As AplikaciaDataEcosun)
        ' The exception message carries the plain text, while the log line gets the "Error - "
        ' prefix. The exception is thrown even when logging is switched off.
        Log("Error - " & text, ADE)
        Throw New Exception(text)
    End Sub

End Class
