' Holds guards and helpers for a full check across saldo, journal, ledger and document tables. One
' guard throws if record-level security criteria restrict any of twelve listed types. Another
' guard throws if stored XPO type metadata for two document types names a different assembly than
' the loaded one. A mapping function converts a period of another year into a period of the target
' year, and a private class holds one source record's fields.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class KontrolaSaldoHkData

    Private Shared Sub OverUplnyPristup(ByVal uow As UnitOfWorkEcoSun)
        For Each typ In {GetType(tSaldo), GetType(tSaldoPol), GetType(tDennik), GetType(tHlavnaKniha), GetType(tDokladVE), GetType(tDokladPE), GetType(tDokladPDFV), GetType(tDokladPDFD), GetType(tDokladODPFV), GetType(tDokladOVPFD), GetType(tBankovyDokladPol), GetType(tPokladnicnyDokladPol)}
            Using col = New XPCollectionSun(uow, typ, False)
                Dim criteria = ObneDor.Fw.Data.GlobalData.GetSecurityCriteria(col, Nothing)
                ' Nothing means no record restriction for this type, so the loop moves on; any
                ' criteria at all stops the whole check with the type's name.
                If criteria Is Nothing Then Continue For
                Throw New UnauthorizedAccessException("Úplnú kontrolu nemožno vykonať s obmedzeným prístupom k záznamom: " & typ.Name & ".")
            End Using
        Next
    End Sub

    Private Shared Sub OverZnameMetadata(ByVal uow As UnitOfWorkEcoSun)
        ' Only type and assembly names are loaded, once, so the per-type test below runs in
        ' memory.
        Dim metadatovePravidla = (From x In uow.Query(Of DevExpress.Xpo.XPObjectType)() Select x.TypeName, x.AssemblyName).ToList()
        For Each typ In {GetType(tDokladPDFV), GetType(tDokladPDFD)}
            ' Only the part before the first comma is compared, ignoring case, so "Asm, Version=…"
            ' matches "asm". A null assembly name becomes empty and counts as a mismatch.
            If metadatovePravidla.Any(Function(x) x.TypeName = typ.FullName AndAlso Not String.Equals((If(x.AssemblyName, "").Split(","c)(0).Trim()), typ.Assembly.GetName().Name, StringComparison.OrdinalIgnoreCase)) Then Throw New InvalidOperationException("Zdrojový rok má neplatné metadata typu " & typ.Name & ". Kontrola ich neopravuje; vyžaduje štandardnú inicializáciu roka.")
        Next
    End Sub

    Private Shared Function ZdrojObdobie(ByVal rok As ObneDor.Fw.Base.AppRok, ByVal obdobie As Integer, ByVal datum As DateTime, ByVal param As KontrolaSaldoHk.Parametre) As Integer
        If rok.Rok = param.Rok.Rok Then Return obdobie
        ' Period 0 maps to the target period that holds the day before the source year begins.
        If obdobie = 0 Then Return KontrolaSaldoHk.CisloObdobia(param.Rok, rok.RokuZaciatok.AddDays(-1.0))
        If obdobie >= 1 AndAlso obdobie <= rok.PocetObdobi Then Return KontrolaSaldoHk.CisloObdobia(param.Rok, rok.ZaciatokObdobia(obdobie))
        ' Periods outside 1 to PocetObdobi fall back to the record's own date.
        Return KontrolaSaldoHk.CisloObdobia(param.Rok, datum)
    End Function

    Private Class Zdroj
        Public Oid As Guid
        Public Rok As String
        Public Tabulka As String
        Public Datum As DateTime
        Public Obdobie As Integer
        Public DennikOid As Guid
        Public DennikDokladOid As Guid
        Public GroupOid As Guid
        Public Zauctovany As Boolean
        Public UcetOid As Guid
        Public SaldoOid As Guid
        Public OrganizaciaOid As Guid
        Public Partner As String
        Public VS As String
        Public Cislo As String
        Public Celkom As Decimal
        Public Dph As Decimal
        Public CmCelkom As Decimal
        Public CmDph As Decimal
        Public Mena As String
        Public PDF As Boolean
        Public PF As Boolean
        Public Znamienko As Integer
        Public Neuctovat As Boolean
        Public NeuctovatUhrady As Boolean
        Public Manualna As Boolean
        Public ZdrojovaUhrada As Guid
    End Class

End Class
