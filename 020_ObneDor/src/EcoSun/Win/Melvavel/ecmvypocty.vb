' Rebuilds the current year's statistics for each congregation and each person from the stored
' records. It first zeroes the money totals of the current year's summary rows and commits that.
' It then writes member counts and the yearly counts of baptisms, confirmations, weddings and
' funerals into tMelvavelSumare rows, finding or creating a row for each Rok and CirkZbor pair.
' Finally it adds up the current year's payments into both summary tables and sets each person's
' unpaid flags, reporting progress through the Informuj event. Each stage commits separately, and
' the constructor hooks that event to AplikaciaWin.AktualizujProgress, which Dispose unhooks.
Imports System.Linq.Expressions
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Melvavel
''' <summary>
''' Rebuilds the yearly summaries per congregation (tMelvavelSumare) and per person (tMelvavelSumareOsob), and
''' sets each person's unpaid flags for the church fee and the collection.
''' </summary>
Public Class ecmvypocty
    Implements IDisposable

    ''' <summary>
    ''' Unit of work that every query, lookup and new summary object in this class goes through, so
    ''' all changes are saved by its CommitChanges calls.
    ''' </summary>
    Private _unitOfWorkSun As UnitOfWorkEcoSun
    ''' <summary>
    ''' Application data whose ROT.AppRok.Rok gives the year that is zeroed and recalculated.
    ''' </summary>
    Private _aplikaciaData As ObneDor.Fw.Data.AplikaciaData

    Public Sub New(unitOfWorkSun As UnitOfWorkSun, aplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        _unitOfWorkSun = unitOfWorkSun
        _aplikaciaData = aplikaciaData
        ' This subscription lasts until Dispose, so an instance that is never disposed keeps the
        ' handler attached.
        AddHandler Me.Informuj, AddressOf AplikaciaWin.AktualizujProgress
    End Sub

    ''' <summary>
    ''' Runs the whole recalculation for the current year, with the stages in a fixed order: zero,
    ''' commit, counts, then payments, which are added onto the zeroed totals.
    ''' </summary>
    Public Sub PoratajSumarOsob()
        ' Holds the congregation summary touched last; the payment loop reuses it as a cache
        ' between rows.
        Dim itemZamestnanec As tMelvavelSumare = Nothing
        ' Holds the person summary touched last, reused the same way in the payment loop.
        Dim itemZamestnanecMzdaOsobnyUcet As tMelvavelSumareOsob = Nothing
        Dim rokAktual As Integer = _aplikaciaData.ROT.AppRok.Rok

        ' The zeroing has to come before the payment loop, because that loop adds onto the
        ' congregation and person totals; without it a second run would double the sums. Count
        ' fields are not zeroed here.
        VynulujSumare(rokAktual)
        VynulujSumareOsob(rokAktual)
        _unitOfWorkSun.CommitChanges()

        'splatby-navrhy,zaplatene-cirkv.poplatok
        Dim dataOsoba = From cna In New XPQuery(Of tMelvavelOsoba)(_unitOfWorkSun)
                        Where cna.ClenCirkvi = True And cna.Zosnuly = False
                        Group By Key = New With {cna.CirkZbor} Into Group
                        Select Key.CirkZbor, numbersCount = Group.Count

        ' Find-or-create by year and congregation. A congregation with no living member matching
        ' the filter gets no update, so its PocetClenov keeps its earlier value.
        For Each rowOsoba In dataOsoba
            Dim cri As CriteriaOperator = CriteriaOperator.Parse("Rok = ? And CirkZbor= ? ", rokAktual, rowOsoba.CirkZbor)
            itemZamestnanec = CType(_unitOfWorkSun.FindObject(GetType(tMelvavelSumare), cri), tMelvavelSumare)
            If itemZamestnanec Is Nothing Then
                itemZamestnanec = New tMelvavelSumare(_unitOfWorkSun)
                itemZamestnanec.Rok = rokAktual
                itemZamestnanec.CirkZbor = rowOsoba.CirkZbor
            End If
            itemZamestnanec.PocetClenov = rowOsoba.numbersCount
            itemZamestnanec.DatumAktualizacie = Now
        Next
        _unitOfWorkSun.CommitChanges()

        Dim queryKrst As New XPQuery(Of tMelvavelKrst)(_unitOfWorkSun)

        Dim dataKrst = From krst In queryKrst
                       Group By Key = New With {krst.CirkZbor}, rokk = New With {krst.Rok} Into Group
                       Select Key.CirkZbor, rok1 = rokk.Rok, numbersCount = Group.Count

        ' Groups by congregation and year across all years, not only the current one, so summary
        ' rows for earlier years are created or overwritten too. Example: 3 baptisms in one
        ' congregation in one earlier year set that year's PocetKrstov to 3.
        Dim dataKrstTmp = From krst In queryKrst
                          Group By Key = New With {krst.CirkZbor, krst.Rok} Into Group
                          Select Key.CirkZbor, rok1 = Key.Rok, numbersCount = Group.Count

        ' Only pairs that have baptisms are visited; other rows keep their existing PocetKrstov.
        For Each rowKrst In dataKrstTmp
            Dim cri As CriteriaOperator = CriteriaOperator.Parse("Rok = ? And CirkZbor= ? ", rowKrst.rok1, rowKrst.CirkZbor)
            itemZamestnanec = CType(_unitOfWorkSun.FindObject(GetType(tMelvavelSumare), cri), tMelvavelSumare)
            If itemZamestnanec Is Nothing Then
                itemZamestnanec = New tMelvavelSumare(_unitOfWorkSun)
                itemZamestnanec.Rok = rowKrst.rok1
                itemZamestnanec.CirkZbor = rowKrst.CirkZbor
            End If
            itemZamestnanec.PocetKrstov = rowKrst.numbersCount
            itemZamestnanec.DatumAktualizacie = Now
        Next
        _unitOfWorkSun.CommitChanges()


        ' Same pattern for confirmations, over all years, written into PocetKonfirmacii.
        Dim dataKonf = From konf In New XPQuery(Of tMelvavelKonfirmacia)(_unitOfWorkSun)
                       Group By Key = New With {konf.CirkZbor, konf.Rok} Into Group
                       Select Key.CirkZbor, rok1 = Key.Rok, numbersCount = Group.Count

        For Each rowKonf In dataKonf
            Dim cri As CriteriaOperator = CriteriaOperator.Parse("Rok = ? And CirkZbor= ? ", rowKonf.rok1, rowKonf.CirkZbor)
            itemZamestnanec = CType(_unitOfWorkSun.FindObject(GetType(tMelvavelSumare), cri), tMelvavelSumare)
            If itemZamestnanec Is Nothing Then
                itemZamestnanec = New tMelvavelSumare(_unitOfWorkSun)
                itemZamestnanec.Rok = rowKonf.rok1
                itemZamestnanec.CirkZbor = rowKonf.CirkZbor
            End If
            itemZamestnanec.PocetKonfirmacii = rowKonf.numbersCount
            itemZamestnanec.DatumAktualizacie = Now
        Next
        _unitOfWorkSun.CommitChanges()


        ' Same pattern for weddings, written into PocetSobasov.
        Dim dataSob = From sobe In New XPQuery(Of tMelvavelSobas)(_unitOfWorkSun)
                      Group By Key = New With {sobe.CirkZbor, sobe.Rok} Into Group
                      Select Key.CirkZbor, rok1 = Key.Rok, numbersCount = Group.Count

        For Each rowSob In dataSob
            Dim cri As CriteriaOperator = CriteriaOperator.Parse("Rok = ? And CirkZbor= ? ", rowSob.rok1, rowSob.CirkZbor)
            itemZamestnanec = CType(_unitOfWorkSun.FindObject(GetType(tMelvavelSumare), cri), tMelvavelSumare)
            If itemZamestnanec Is Nothing Then
                itemZamestnanec = New tMelvavelSumare(_unitOfWorkSun)
                itemZamestnanec.Rok = rowSob.rok1
                itemZamestnanec.CirkZbor = rowSob.CirkZbor
            End If
            itemZamestnanec.PocetSobasov = rowSob.numbersCount
            itemZamestnanec.DatumAktualizacie = Now
        Next
        _unitOfWorkSun.CommitChanges()


        ' Same pattern for funerals, written into PocetPohrebov.
        Dim dataPohrb = From pohr In New XPQuery(Of tMelvavelPohreb)(_unitOfWorkSun)
                        Group By Key = New With {pohr.CirkZbor, pohr.Rok} Into Group
                        Select Key.CirkZbor, rok1 = Key.Rok, numbersCount = Group.Count

        For Each rowPohreb In dataPohrb
            Dim cri As CriteriaOperator = CriteriaOperator.Parse("Rok = ? And CirkZbor= ? ", rowPohreb.rok1, rowPohreb.CirkZbor)
            itemZamestnanec = CType(_unitOfWorkSun.FindObject(GetType(tMelvavelSumare), cri), tMelvavelSumare)
            If itemZamestnanec Is Nothing Then
                itemZamestnanec = New tMelvavelSumare(_unitOfWorkSun)
                itemZamestnanec.Rok = rowPohreb.rok1
                itemZamestnanec.CirkZbor = rowPohreb.CirkZbor
            End If
            itemZamestnanec.PocetPohrebov = rowPohreb.numbersCount
            itemZamestnanec.DatumAktualizacie = Now
        Next
        _unitOfWorkSun.CommitChanges()

        ' One row per year, congregation, person and payment type for the current year, with the
        ' paid and proposed amounts summed. Payments without a person are left out, and persons
        ' with no such payment keep the unpaid flags they already had.
        Dim dataSumy = From v In New XPQuery(Of tMelvavelPlatba)(_unitOfWorkSun)
                       Where v.Rok = rokAktual And v.Osoba IsNot Nothing
                       Group By Key = New With {v.Rok, v.CirkZbor, v.Osoba, v.TypPlatby} Into SumarZaplatene = Sum(v.ZaplatenaHodnota), SumarNavrhovane = Sum(v.NavrhHodnota)
                       Select Key.Rok, Key.CirkZbor, Key.TypPlatby, osoba = Key.Osoba, SumaZaplatene = SumarZaplatene, SumaNavrh = SumarNavrhovane

        ' Count runs the query on its own before the loop enumerates it; the total goes to the
        ' progress display as text.
        Dim i As Int16 = dataSumy.Count
        RaiseEvent Informuj("Prepočítavam platby", "", i.ToString, -1, False, False)

        Dim itemSub As Boolean = False
        Dim itemOsobaSub As Boolean = False
        Dim j As Integer = 0

        For Each rowPohreb In dataSumy
            j = j + 1
            ' The progress value grows by one per thousand rows. Example: j = 1 gives CInt(0.001)
            ' + 1 = 1, and j = 2500 gives CInt(2.5) + 1 = 3, since CInt rounds halves to the even
            ' number.
            RaiseEvent Informuj(String.Format("({0} / {1})", j.ToString, i.ToString), "", "", CInt(j / 1000) + 1, False, False)
            itemOsobaSub = False

            'tato podmienka je tu preto, lebo cez FindObject objekt nenajde ak uz bol oscitani ale neulozeni v unitofworl_osobaUcet

            If itemZamestnanec Is Nothing Then : Else
                ' Reuses the cached congregation summary when year and congregation match the
                ' current row. This saves a lookup only when rows with the same key come one after
                ' another. On the first row the cache still holds the last row from the funeral
                ' loop.
                If itemZamestnanec.Rok = rowPohreb.Rok And itemZamestnanec.CirkZbor.Oid.Equals(rowPohreb.CirkZbor.Oid) Then itemOsobaSub = True
            End If

            If itemOsobaSub = False Then
                Dim cri As CriteriaOperator = CriteriaOperator.Parse("Rok = ? And CirkZbor= ? ", rowPohreb.Rok, rowPohreb.CirkZbor)
                itemZamestnanec = CType(_unitOfWorkSun.FindObject(GetType(tMelvavelSumare), cri), tMelvavelSumare)
            End If
            ' Creation covers a congregation with payments but no row from the earlier stages.
            If itemZamestnanec Is Nothing Then
                itemZamestnanec = New tMelvavelSumare(_unitOfWorkSun)
                itemZamestnanec.Rok = rowPohreb.Rok
                itemZamestnanec.CirkZbor = rowPohreb.CirkZbor
            End If
            ' Adds to the congregation's per-type totals. A payment type outside these four still
            ' reaches the overall totals below.
            If rowPohreb.TypPlatby = EnumTypPlatby.Cirkevný_poplatok Then
                itemZamestnanec.SumCirkevnyPoplatokZaplate += rowPohreb.SumaZaplatene
                itemZamestnanec.SumCirkevnyPoplatok += rowPohreb.SumaNavrh
            ElseIf rowPohreb.TypPlatby = EnumTypPlatby.zbierka Then
                itemZamestnanec.SumZbierkaZaplate += rowPohreb.SumaZaplatene
                itemZamestnanec.SumZbierka += rowPohreb.SumaNavrh
            ElseIf rowPohreb.TypPlatby = EnumTypPlatby.Iné Then
                itemZamestnanec.SumIneZaplate += rowPohreb.SumaZaplatene
                itemZamestnanec.SumIne += rowPohreb.SumaNavrh
            ElseIf rowPohreb.TypPlatby = EnumTypPlatby.milodar Then
                itemZamestnanec.SumMilodarZaplate += rowPohreb.SumaZaplatene
                itemZamestnanec.SumMilodar += rowPohreb.SumaNavrh
            End If
            ' The overall totals add up all types. Example: a person with fee paid 20 of 30 and
            ' collection paid 5 of 5 adds 25 to SumCelkomZaplate and 35 to SumCelkom.
            itemZamestnanec.SumCelkomZaplate += rowPohreb.SumaZaplatene
            itemZamestnanec.SumCelkom += rowPohreb.SumaNavrh
            itemZamestnanec.DatumAktualizacie = Now

            itemSub = False
            If itemZamestnanecMzdaOsobnyUcet Is Nothing Then : Else
                ' Same cache check for the person summary; year, person and congregation must all
                ' match.
                If itemZamestnanecMzdaOsobnyUcet.Rok = rowPohreb.Rok And itemZamestnanecMzdaOsobnyUcet.Osoba.Oid.Equals(rowPohreb.osoba.Oid) And rowPohreb.CirkZbor.Oid.Equals(itemZamestnanecMzdaOsobnyUcet.CirkZbor.Oid) Then itemSub = True
            End If

            If itemSub = False Then
                Dim cri As CriteriaOperator = CriteriaOperator.Parse("Rok = ? And Osoba = ? And CirkZbor= ? ", rowPohreb.Rok, rowPohreb.osoba, rowPohreb.CirkZbor)
                itemZamestnanecMzdaOsobnyUcet = CType(_unitOfWorkSun.FindObject(GetType(tMelvavelSumareOsob), cri), tMelvavelSumareOsob)
            End If
            If itemZamestnanecMzdaOsobnyUcet Is Nothing Then
                itemZamestnanecMzdaOsobnyUcet = New tMelvavelSumareOsob(_unitOfWorkSun)
                itemZamestnanecMzdaOsobnyUcet.Rok = rowPohreb.Rok
                itemZamestnanecMzdaOsobnyUcet.CirkZbor = rowPohreb.CirkZbor
                itemZamestnanecMzdaOsobnyUcet.Osoba = rowPohreb.osoba
            End If
            ' Links the person row to the congregation summary its amounts were added to.
            itemZamestnanecMzdaOsobnyUcet.Sumare = itemZamestnanec
            ' The per-type fields are assigned rather than added, because the grouping yields one
            ' row per person and type. The person's totals below are added up across those rows.
            If rowPohreb.TypPlatby = EnumTypPlatby.Cirkevný_poplatok Then
                itemZamestnanecMzdaOsobnyUcet.SumCirkevnyPoplatokZaplate = rowPohreb.SumaZaplatene
                itemZamestnanecMzdaOsobnyUcet.SumCirkevnyPoplatok = rowPohreb.SumaNavrh
            ElseIf rowPohreb.TypPlatby = EnumTypPlatby.zbierka Then
                itemZamestnanecMzdaOsobnyUcet.SumZbierkaZaplate = rowPohreb.SumaZaplatene
                itemZamestnanecMzdaOsobnyUcet.SumZbierka = rowPohreb.SumaNavrh
            ElseIf rowPohreb.TypPlatby = EnumTypPlatby.Iné Then
                itemZamestnanecMzdaOsobnyUcet.SumIneZaplate = rowPohreb.SumaZaplatene
                itemZamestnanecMzdaOsobnyUcet.SumIne = rowPohreb.SumaNavrh
            ElseIf rowPohreb.TypPlatby = EnumTypPlatby.milodar Then
                itemZamestnanecMzdaOsobnyUcet.SumMilodarZaplate = rowPohreb.SumaZaplatene
                itemZamestnanecMzdaOsobnyUcet.SumMilodar = rowPohreb.SumaNavrh
            End If
            itemZamestnanecMzdaOsobnyUcet.SumCelkomZaplate += rowPohreb.SumaZaplatene
            itemZamestnanecMzdaOsobnyUcet.SumCelkom += rowPohreb.SumaNavrh
            itemZamestnanecMzdaOsobnyUcet.DatumAktualizacie = Now

            'urcuje, ci clen cirkvi zaplatil cirkevny poplatok
            'default stav - ano, zaplatil
            itemZamestnanecMzdaOsobnyUcet.Osoba.PlatobnyRok = rokAktual

            ' The person counts as not having paid the fee only if some fee was proposed and less
            ' than that was paid. Example: paid 20 of 30 gives True, while proposed 0 gives False
            ' whatever was paid. The collection flag follows the same rule. Both are checked again
            ' on each of the person's rows, so the last row leaves the final state.
            If itemZamestnanecMzdaOsobnyUcet.SumCirkevnyPoplatokZaplate < itemZamestnanecMzdaOsobnyUcet.SumCirkevnyPoplatok And itemZamestnanecMzdaOsobnyUcet.SumCirkevnyPoplatok > 0 Then
                'nezaplatil
                itemZamestnanecMzdaOsobnyUcet.Osoba.NezaplatilCrikevnyPoplatok = True
            Else
                'zaplatil
                itemZamestnanecMzdaOsobnyUcet.Osoba.NezaplatilCrikevnyPoplatok = False
            End If

            'urcuje ci clen cirkvi prispel na zbierku
            If itemZamestnanecMzdaOsobnyUcet.SumZbierkaZaplate < itemZamestnanecMzdaOsobnyUcet.SumZbierka And itemZamestnanecMzdaOsobnyUcet.SumZbierka > 0 Then
                'neprispel
                itemZamestnanecMzdaOsobnyUcet.Osoba.NezaplatilZbierku = True
            Else
                'prispel
                itemZamestnanecMzdaOsobnyUcet.Osoba.NezaplatilZbierku = False
            End If
        Next
        ' The value -2 marks the end of the progress run. The splash is closed before the final
        ' commit, which saves the payment stage.
        RaiseEvent Informuj("", "", "", -2, False, False)
        AplikaciaWin.SplashClose(False)
        _unitOfWorkSun.CommitChanges()

    End Sub

    ''' <summary>
    ''' Zeroes every money total of the year's congregation rows. Counts and DatumAktualizacie are
    ''' left as they are, and nothing is saved until the caller commits.
    ''' </summary>
    Private Sub VynulujSumare(ByVal rokAktual As Integer)
        Dim numItems As New XPCollectionSun(Of tMelvavelSumare)(_unitOfWorkSun, CriteriaOperator.Parse("Rok = ? ", rokAktual))
        For Each v As tMelvavelSumare In CType(numItems, IEnumerable(Of tMelvavelSumare))
            'vynulovat hodnoty - mohli by sme dat prec s enumItem
            'tu nastavit vsetky hodnoty na nulu
            v.SumCelkom = 0
            v.SumCelkomZaplate = 0
            v.SumCirkevnyPoplatok = 0
            v.SumCirkevnyPoplatokZaplate = 0
            v.SumZbierka = 0
            v.SumZbierkaZaplate = 0
            v.SumMilodar = 0
            v.SumMilodarZaplate = 0
            v.SumIne = 0
            v.SumIneZaplate = 0
        Next
    End Sub

    ''' <summary>
    ''' Does the same for the year's per-person rows, so the assigned per-type fields and the added
    ''' totals start from zero.
    ''' </summary>
    Private Sub VynulujSumareOsob(ByVal rokAktual As Integer)

        Dim numItemsOsob As New XPCollectionSun(Of tMelvavelSumareOsob)(_unitOfWorkSun, CriteriaOperator.Parse("Rok = ? ", rokAktual))
        For Each v As tMelvavelSumareOsob In CType(numItemsOsob, IEnumerable(Of tMelvavelSumareOsob))
            'vynulovat hodnoty - mohli by sme dat prec s enumItem
            'tu nastavit vsetky hodnoty na nulu
            v.SumCelkom = 0
            v.SumCelkomZaplate = 0
            v.SumCirkevnyPoplatok = 0
            v.SumCirkevnyPoplatokZaplate = 0
            v.SumZbierka = 0
            v.SumZbierkaZaplate = 0
            v.SumMilodar = 0
            v.SumMilodarZaplate = 0
            v.SumIne = 0
            v.SumIneZaplate = 0
        Next
    End Sub

    ''' <summary>
    ''' Progress notification: infoValue -1 starts a run, with the row total passed in info3,
    ''' positive values report progress, and -2 ends the run.
    ''' </summary>
    Public Event Informuj(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, ByVal Progress2 As Boolean)

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ''' <summary>
    ''' The disposedValue guard makes sure the handler added in the constructor is removed at most
    ''' once, on the first call.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

            RemoveHandler Me.Informuj, AddressOf AplikaciaWin.AktualizujProgress
        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' SuppressFinalize follows the standard dispose pattern, even though this class declares no
    ''' finalizer.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
End Namespace
