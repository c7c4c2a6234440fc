Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

' Written from its caller (014 ImportRALRAREX: the imported buildings and suppliers get their phone, fax, mobile and
' mail): a contact number added to an organization, as AddCislo adds one to a person.
Partial Public Class DatoveFunkcieEcosun

    ''' <summary>
    ''' Pridá organizácii pOrganizacia kontaktné číslo pCislo typu pTyp (tKomunikacneCislo.Vytvor); prázdne číslo nepridá.
    ''' </summary>
    Public Shared Function AddCislo(ByVal pOrganizacia As tOrganizacia, ByVal pUow As UnitOfWorkEcoSun, ByVal pCislo As String, ByVal pTyp As eTypCisla) As tKomunikacneCislo
        If String.IsNullOrWhiteSpace(pCislo) OrElse pOrganizacia Is Nothing Then Return Nothing
        Return tKomunikacneCislo.Vytvor(pUow, pCislo.Trim(), pTyp, pOrganizacia)
    End Function

End Class
