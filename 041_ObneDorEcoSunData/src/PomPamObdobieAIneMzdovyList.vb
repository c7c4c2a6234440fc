Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

' Written from its caller (tPamPracovnyPomer.MzdovyList: "the list is rebuilt on each read while the
' session's PomocnyObjekt is a PomPamObdobieAIne"): the payslip rows of one employment for the
' years and months this object holds, one row per payslip line (tPamPolozkaMzdovyList) and year.
Partial Public Class PomPamObdobieAIne

    ''' <summary>
    ''' Each payslip line names a value (MzdPolozka) of the table it comes from (Tabulka): a
    ''' property of the month's calculation (tPamMzdyVypocet), the sum of a wage item code
    ''' (tPamMzdyVypocetPolozky) or a property of the employment or its parameters. The value of
    ''' each month goes to MesNNs, formatted with the line's decimals; SpoluS holds the total when
    ''' the line sums its row. The rows are new objects of uow and are not committed here.
    ''' </summary>
    Public Function NaplnKolekciuPreMzdovyList(ByVal uow As UnitOfWorkEcoSun, ByVal in_PracPomer As tPamPracovnyPomer) As XPCollectionSun(Of tPamPracMzdovyList)
        Dim lVysledok As New XPCollectionSun(Of tPamPracMzdovyList)(uow, False)
        If in_PracPomer Is Nothing OrElse vsetkyRoky Is Nothing OrElse vsetkyMesiace Is Nothing Then Return lVysledok

        Dim lRiadky As List(Of tPamPolozkaMzdovyList) = New XPCollection(Of tPamPolozkaMzdovyList)(uow).OrderBy(Function(p) p.Poradie).ToList()

        For Each lRok As Integer In vsetkyRoky
            For Each lRiadok As tPamPolozkaMzdovyList In lRiadky
                Dim lMiesta As Integer = CInt(lRiadok.PocetDesatinnychMiest)
                If lMiesta < 0 Then lMiesta = 0
                If lMiesta > 6 Then lMiesta = 2
                Dim lFormat As String = NastavFormatCisla(CByte(lMiesta))

                Dim lNovy As New tPamPracMzdovyList(uow) With {.PracovnyPomer = in_PracPomer, .Rok = lRok, .MzdovaPolozka = lRiadok.MzdPolozka,
                                                               .Popis = lRiadok.PopisPolozky, .TypPisma = lRiadok.TypPisma, .Poradie = lRiadok.Poradie}
                Dim lSpolu As Decimal = 0
                For Each lMesiac As Integer In vsetkyMesiace
                    If lMesiac < 1 OrElse lMesiac > 12 Then Continue For
                    Dim lHodnota As Object = DajHodnotuMzdovehoListu(uow, in_PracPomer, lRiadok, lRok, lMesiac)
                    Dim lText As String = String.Empty
                    If lHodnota IsNot Nothing AndAlso IsNumeric(lHodnota) Then
                        lSpolu += CDec(lHodnota)
                        lText = CDec(lHodnota).ToString(lFormat).Trim()
                    ElseIf lHodnota IsNot Nothing Then
                        lText = lHodnota.ToString()
                    End If
                    lNovy.SetMemberValue("Mes" & lMesiac.ToString("00") & "s", lText)
                Next
                If lRiadok.SumovatRiadky Then lNovy.SpoluS = lSpolu.ToString(lFormat).Trim()
                lVysledok.Add(lNovy)
            Next
        Next

        Return lVysledok
    End Function

    Private Function DajHodnotuMzdovehoListu(uow As UnitOfWorkEcoSun, in_PracPomer As tPamPracovnyPomer, in_Riadok As tPamPolozkaMzdovyList, in_Rok As Integer, in_Mesiac As Integer) As Object
        If String.IsNullOrEmpty(in_Riadok.MzdPolozka) Then Return Nothing
        Select Case in_Riadok.Tabulka
            Case enumTabulka.tPamMzdyVypocet
                Dim lVypocet As tPamMzdyVypocet = uow.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}=? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=?", in_PracPomer.Oid, in_Rok, in_Mesiac))
                If lVypocet Is Nothing OrElse lVypocet.ClassInfo.FindMember(in_Riadok.MzdPolozka) Is Nothing Then Return Nothing
                Return lVypocet.GetMemberValue(in_Riadok.MzdPolozka)
            Case enumTabulka.tPamMzdyVypocetPolozky
                Return uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"),
                                    CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)}=?",
                                                           in_PracPomer.Oid, in_Rok, in_Mesiac, in_Riadok.MzdPolozka))
            Case enumTabulka.tPamPracovnyPomer
                If in_PracPomer.ClassInfo.FindMember(in_Riadok.MzdPolozka) Is Nothing Then Return Nothing
                Return in_PracPomer.GetMemberValue(in_Riadok.MzdPolozka)
            Case enumTabulka.tPamPracovnyPomerParametre
                If in_PracPomer.Parametre Is Nothing OrElse in_PracPomer.Parametre.ClassInfo.FindMember(in_Riadok.MzdPolozka) Is Nothing Then Return Nothing
                Return in_PracPomer.Parametre.GetMemberValue(in_Riadok.MzdPolozka)
        End Select
        Return Nothing
    End Function

End Class
