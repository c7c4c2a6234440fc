' Written from its callers (AplikaciaDataEcosun.NajdiMail, 014's OtvorPrilohuEcoSun): the main e-mail address of a
' data object, for the mail and CRM windows.
Public Class HlavnyMail

    ''' <summary>
    ''' The main e-mail of an organization or branch (its field Mail), or of the organization an object names in
    ''' its property Organizacia (documents, items). For a list of objects, the first object that has one. With
    ''' LenVlastny only that own Mail field counts; otherwise, when it is empty, the first e-mail among the
    ''' organization's numbers (its own, its branches', its persons') is taken. Empty when none is found.
    ''' </summary>
    Public Shared Function NajdiHlavnyMail(DatovyObjekt As Object, LenVlastny As Boolean) As String
        If DatovyObjekt Is Nothing Then Return String.Empty

        If TypeOf DatovyObjekt Is IEnumerable AndAlso Not TypeOf DatovyObjekt Is String Then
            For Each lObjekt As Object In CType(DatovyObjekt, IEnumerable)
                Dim lMail As String = NajdiHlavnyMail(lObjekt, LenVlastny)
                If Not String.IsNullOrEmpty(lMail) Then Return lMail
            Next
            Return String.Empty
        End If

        Dim lOrg As tOrganizaciaBase = TryCast(DatovyObjekt, tOrganizaciaBase)
        If lOrg Is Nothing Then
            Dim lProp = DatovyObjekt.GetType().GetProperty("Organizacia")
            If lProp IsNot Nothing Then lOrg = TryCast(lProp.GetValue(DatovyObjekt), tOrganizaciaBase)
        End If
        If lOrg Is Nothing Then Return String.Empty

        If lOrg.Mail IsNot Nothing AndAlso Not String.IsNullOrEmpty(lOrg.Mail.Cislo) Then Return lOrg.Mail.Cislo
        If LenVlastny Then Return String.Empty

        Dim lOrganizacia As tOrganizacia = TryCast(lOrg, tOrganizacia)
        If lOrganizacia Is Nothing Then Return String.Empty
        Dim lCislo As tKomunikacneCislo = lOrganizacia.Maily?.Cast(Of tKomunikacneCislo)().FirstOrDefault(Function(x) Not String.IsNullOrEmpty(x.Cislo))
        Return If(lCislo?.Cislo, String.Empty)
    End Function

    ''' <summary>
    ''' The main e-mail of the organization of the document a yearly attachment belongs to (paragon, document,
    ''' CPCD, OPF or cash document, in the order of tPrilohaRocna.OrganizaciaNazov); empty when none is set.
    ''' </summary>
    Public Shared Function NajdiHlavnyMailPrilohaRocna(Priloha As tPrilohaRocna, LenVlastny As Boolean) As String
        If Priloha Is Nothing Then Return String.Empty
        Dim lVlastnik As Object = If(CObj(Priloha.Paragon), If(CObj(Priloha.Doklad), If(CObj(Priloha.DokladCPCD), If(CObj(Priloha.DokladOPF), CObj(Priloha.PokladnicnyDoklad)))))
        Return NajdiHlavnyMail(lVlastnik, LenVlastny)
    End Function

End Class
