' Updates the technical data of an existing lifting device from one imported row of key/value
' strings. The update function validates and trims the evidence number, checks value lengths, then
' finds exactly one tVtzZariadenieZdvihacie by that number and hands it to the setter, which
' writes only non-blank values that differ. Nothing means there was nothing to update, and True or
' False reports whether any value changed. Both the length check and the setter read the same
' field list, so that list decides which dictionary keys are used.
Option Compare Text

Imports System.Collections.Generic
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class ImportExcelVTZ
    Inherits ImportExcel

    ''' <summary>
    ''' Aktualizuje už existujúce zariadenie filtrované podľa Evidenčného čísla.
    ''' </summary>
    Private Function AktualizujTechnickeUdajeZdvihaciehoZariadenia(ByVal uow As UnitOfWorkEcoSun, ByVal evidencneCislo As String, ByVal hodnoty As Dictionary(Of String, String)) As Boolean?
        ' A null, empty or whitespace-only number throws before any lookup.
        If String.IsNullOrWhiteSpace(evidencneCislo) Then
            Throw New ArgumentException("Nie je vyplnené evidenčné číslo zariadenia.")
        End If

        ' The trimmed number is used for the length check and the query, so " AB12 " looks up
        ' "AB12".
        evidencneCislo = evidencneCislo.Trim()

        ' The limit is read from tZariadenie metadata, not from the lifting-device class used in
        ' the query.
        If evidencneCislo.Length > CType(oAplikaciaData, AplikaciaData).GetMaxPropertySize(GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo), False) Then
            Throw New ArgumentException("Evidenčné číslo zariadenia prekračuje povolenú dĺžku.")
        End If

        ' Lengths are checked before the "EAN" shortcut, so an overlong value fails even on such
        ' rows.
        OverTechnickeUdajeZdvihaciehoZariadenia(uow, hodnoty)

        ' Option Compare Text makes this comparison ignore case, so "ean" also returns Nothing.
        If evidencneCislo = "EAN" Then
            Return Nothing
        End If

        Using Sablony = New XPCollectionSun(uow, GetType(tVtzZariadenieZdvihacie), CriteriaOperator.Parse($"{NameOf(tVtzZariadenieZdvihacie.EvidencneCislo)} = ?", evidencneCislo))
            If Sablony.Count = 0 Then
                Return Nothing
            End If

            ' Several matches throw rather than update an arbitrary one.
            If Sablony.Count > 1 Then
                Throw New ArgumentException($"Evidenčné číslo '{evidencneCislo}' má viac zdvíhacích zariadení; aktualizácia nie je jednoznačná.")
            End If

            Dim vtz As tVtzZariadenieZdvihacie = DirectCast(Sablony.Object(0), tVtzZariadenieZdvihacie)

            ' Permission is checked before any member is written.
            If CType(vtz, XPObjectObneDor).ZakazanySave Then
                Throw New InvalidOperationException("Nemáte oprávnenie meniť toto zariadenie.")
            End If

            Return NastavTechnickeUdajeZdvihaciehoZariadenia(vtz, hodnoty)
        End Using
    End Function

    ''' <summary>
    ''' Overí dĺžku technických údajov zdvíhacieho zariadenia.
    ''' </summary>
    Private Sub OverTechnickeUdajeZdvihaciehoZariadenia(ByVal uow As UnitOfWorkEcoSun, ByVal hodnoty As Dictionary(Of String, String))
        For Each Key As String In PoliaTechnickychUdajovZdvihacie
            Dim sValue As String = Nothing

            ' Missing or blank values are skipped, so they never clear a stored field.
            If hodnoty.TryGetValue(Key, sValue) AndAlso Not String.IsNullOrWhiteSpace(sValue) Then
                Dim maxLength As Integer = CType(oAplikaciaData, AplikaciaData).GetMaxPropertySize(GetType(tVtzZariadenieZdvihacie), Key, False)
                ' Only the trimmed length counts: with a limit of 10, "  ABCDEFGHIJ  " passes.
                If sValue.Trim.Length > maxLength Then
                    Dim dispName As String = SpolFun.GetDispName(Key, uow.GetClassInfo(GetType(tVtzZariadenieZdvihacie)), CType(oAplikaciaData, AplikaciaData))
                    Throw New ArgumentException($"Údaj '{dispName}' prekračuje povolenú dĺžku {maxLength} znakov.")
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Nastaví do objektu technické údaje zdvíhacieho zariadenia.
    ''' </summary>
    Private Function NastavTechnickeUdajeZdvihaciehoZariadenia(ByVal zariadenie As tVtzZariadenieZdvihacie, ByVal hodnoty As Dictionary(Of String, String)) As Boolean
        OverTechnickeUdajeZdvihaciehoZariadenia(CType(zariadenie.Session, UnitOfWorkEcoSun), hodnoty)

        Dim zmenene As Boolean = False

        For Each Key As String In PoliaTechnickychUdajovZdvihacie
            Dim sValue As String = Nothing

            If hodnoty.TryGetValue(Key, sValue) AndAlso Not String.IsNullOrWhiteSpace(sValue) Then
                sValue = sValue.Trim()
                ' Ordinal comparison overrides Option Compare Text, so a change only in letter
                ' case still counts as a change and is written.
                If Not String.Equals(CStr(zariadenie.GetMemberValue(Key)), sValue, StringComparison.Ordinal) Then
                    zariadenie.SetMemberValue(Key, sValue)
                    zmenene = True
                End If
            End If
        Next

        Return zmenene
    End Function

End Class
