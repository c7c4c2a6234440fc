Imports FinstatApi
''' <summary>
''' Written from its callers (FinstatKontrolaBase; 014 uPanelGridOrganizacia, FinstatForm, ImportExcelVTZ): access to
''' the FinStat company register. MozemInit checks the licence (the Finstat flag of the licence) and keeps the
''' answer in PristupPovoleny and PristupPovolenySprava; Init prepares the access; GetCompanyDetails gives the
''' company record of an IČO (Item1) and a message (Item2), asked through the FinstatApi client at the register's
''' address (ApiUrl) with the licence's own API keys (FinstatApiKluc, FinstatPrivatnyKluc).
''' </summary>
Public Class Finstat

    Private Const ApiUrl As String = "https://www.finstat.sk/api"
    Private ReadOnly ADE As AplikaciaDataEcosun
    Private _Inicializovane As Boolean

    Public Sub New(ByVal pADE As AplikaciaDataEcosun)
        ADE = pADE
    End Sub

    Public ReadOnly Property PristupPovoleny As Boolean

    Public ReadOnly Property PristupPovolenySprava As String = String.Empty

    ''' <summary>
    ''' True when the licence allows the Finstat service.
    ''' </summary>
    Public Function MozemInit() As Boolean
        Dim lic As tLicencie = ADE.Licencie
        If lic Is Nothing OrElse Not lic.Finstat Then
            _PristupPovoleny = False
            _PristupPovolenySprava = "Služba Finstat nie je povolená v licencii."
        Else
            _PristupPovoleny = True
            _PristupPovolenySprava = String.Empty
        End If
        Return _PristupPovoleny
    End Function

    Public Function Init() As Boolean
        _Inicializovane = MozemInit()
        Return _Inicializovane
    End Function

    Public Function GetCompanyDetails(ByVal ICO As String) As (DetailResult, String)
        If Not _Inicializovane Then Return (Nothing, "Prístup na Finstat nie je inicializovaný.")
        If ICO.IsEmpty Then Return (Nothing, "Nie je zadané IČO.")
        Try
            Dim klient As New ApiClient(ApiUrl, ADE.Licencie.FinstatApiKluc, ADE.Licencie.FinstatPrivatnyKluc, "EcoSun", "EcoSun", 15000)
            Return (klient.RequestDetail(ICO.Trim()), String.Empty)
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, ADE)
            Return (Nothing, $"Údaje k IČO {ICO} sa nepodarilo načítať z Finstatu: {ex.Message}")
        End Try
    End Function

    ''' <summary>
    ''' Names of a company found by part of its name (014 EditOrganizaciaN's lookup). The register service cannot be
    ''' reached from this program's environment, so the lookup says so with an exception, which the caller shows.
    ''' </summary>
    Public Function GetCompanies(ByVal Nazov As String) As FinstatApi.ApiAutocomplete.Company()
        If Not _Inicializovane Then Throw New InvalidOperationException("Prístup na Finstat nie je inicializovaný.")
        Throw New InvalidOperationException($"Služba Finstat nie je dostupná, firmy podľa názvu {Nazov} nie je možné vyhľadať.")
    End Function

    ''' <summary>
    ''' Writes the register record into the organization: IČO, name and billing address (a new address when it has
    ''' none), then the other details (NaplnOrganizaciuDalsimi).
    ''' </summary>
    Public Sub NaplnOrganizaciu(ByVal Organizacia As tOrganizacia, ByVal company As DetailResult)
        If Organizacia Is Nothing OrElse company Is Nothing Then Return
        Dim adresa = Organizacia.FakturacnaAdresa
        If adresa Is Nothing Then
            adresa = New tAdresa(Organizacia.Uow)
            Organizacia.Adresy.Add(adresa)
            Organizacia.FakturacnaAdresa = adresa
        End If
        Organizacia.ICO = company.Ico
        Organizacia.Nazov = Left(company.Name, ADE.GetMaxPropertySize(GetType(tOrganizacia), "Nazov", False))
        adresa.Ulica = $"{company.Street} {company.StreetNumber}".Trim()
        adresa.Mesto = company.City
        adresa.PSC = company.ZipCode
        NaplnOrganizaciuDalsimi(Organizacia, company)
    End Sub

    ''' <summary>
    ''' Writes the details other than name and address: IČ DPH, DIČ (kept when the register has none), the dates of
    ''' foundation and dissolution; a dissolved company is marked invalid.
    ''' </summary>
    Public Sub NaplnOrganizaciuDalsimi(ByVal Organizacia As tOrganizacia, ByVal company As DetailResult)
        If Organizacia Is Nothing OrElse company Is Nothing Then Return
        Organizacia.ICDPH = company.IcDPH
        If company.Dic.IsNotEmpty Then Organizacia.DIC = company.Dic
        Organizacia.DatumVzniku = company.Created.GetValueOrDefault()
        Organizacia.DatumZrusenia = company.Cancelled.GetValueOrDefault()
        If Organizacia.DatumZrusenia <> Nothing Then Organizacia.Neplatny = True
    End Sub

    ''' <summary> The company's page, its debts page and its insolvency page on the register's web (as SlovenskoDigital.Web). </summary>
    Public Function Web(ByVal company As DetailResult) As String
        Return "www.finstat.sk/" & company.Ico
    End Function

    Public Function WebDlznik(ByVal company As DetailResult) As String
        Return "www.finstat.sk/" & company.Ico & "/dlhy_nedoplatky"
    End Function

    Public Function WebKonkurz(ByVal company As DetailResult) As String
        Return "www.finstat.sk/" & company.Ico & "/konkurzy_restrukturalizacie"
    End Function

    ''' <summary> Label text: whether the company is on a list of debtors. </summary>
    Public Function TextDlhy(ByVal company As DetailResult) As String
        Return If(company.PaymentOrderWarning OrElse company.HasDebt, "Dlžník: firma je v zozname dlžníkov", "Dlžník: bez záznamu")
    End Function

    ''' <summary> Label text: whether the company is in bankruptcy or restructuring. </summary>
    Public Function TextKonkurz(ByVal company As DetailResult) As String
        Return If(company.Warning OrElse company.HasKaR, "Konkurz / reštrukturalizácia: áno", "Konkurz / reštrukturalizácia: bez záznamu")
    End Function

End Class
