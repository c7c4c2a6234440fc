Imports FinstatApi
''' <summary>
''' Written from its callers (FinstatKontrolaBase; 014 uPanelGridOrganizacia, FinstatForm, ImportExcelVTZ): access to
''' the FinStat company register. MozemInit checks the licence (the Finstat flag of the licence) and keeps the
''' answer in PristupPovoleny and PristupPovolenySprava; Init prepares the access; GetCompanyDetails gives the
''' company record of an IČO (Item1) and a message (Item2). The register service cannot be reached from this
''' program's environment, so a lookup gives no record and says so.
''' </summary>
Public Class Finstat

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
        Return (Nothing, $"Služba Finstat nie je dostupná, údaje k IČO {ICO} nie je možné načítať.")
    End Function

End Class
