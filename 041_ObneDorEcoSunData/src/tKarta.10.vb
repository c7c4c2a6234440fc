' Keeps a tKarta consistent with its Katalog when it is written to the database, and refreshes
' last purchase prices from receipt lines. OnSaving first copies catalogue fields. A normal save
' then updates prices and derived values, rejects balance drops the settings do not allow, and
' updates variant, summary and warehouse-position data. The base save runs last.
' AktualizujNakupnuCenu looks for the newest receipt line across the listed years in a per-year
' unit of work through DajPoslednyPol2 and DajPoslednyPolCore2, then writes either that line or
' the passed line onto the Katalog and onto this card.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.ControlExtenders
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Printing.Core

Partial Public Class tKarta
    Inherits XpoEcoSunStav
    Implements IOasisCeny

    ''' <summary>
    ''' Metóda sa vykoná pri zápise záznamu do databáze
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub OnSaving()

        ' Cislo, Nazov, KatalogoveCislo and EAN are copied from Katalog before any other step, so
        ' they are mirrored even on deletions and on saves with application logic switched off.
        If Not Katalog Is Nothing Then
            Me.Cislo = Katalog.Cislo
            Me.Nazov = Katalog.Nazov
            Me.KatalogoveCislo = Katalog.KatalogoveCislo
            Me.EAN = Katalog.EAN
        End If

        ' With application logic off or a deleted record, every check and recalculation below is
        ' skipped; only the SQLite handling of UniqueSkladKatalog runs before the base save.
        If Me.AplikacnaLogikaVypnuta Or Me.IsDeleted Then
            If AplikaciaDataEcoSun.SQLEngine = eSQLEngineType.SQLite Then
                ' Under SQLite, a card with neither Katalog nor Sklad gets a new GUID string, so
                ' each such row holds a distinct value; any other card gets an empty string.
                If Katalog Is Nothing And Sklad Is Nothing Then
                    UniqueSkladKatalog = System.Guid.NewGuid.ToString()
                Else
                    UniqueSkladKatalog = ""
                End If
            End If
            MyBase.OnSaving()
            Exit Sub
        End If

        Dim Globalnastavenia = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia
        ' With OznacPreceneneKarty on, a logged change to any property matching
        ' CenaBezDph1..8Neviazana or CenaDph1..8Neviazana marks the card; for example
        ' CenaDph3Neviazana matches, CenaDph9Neviazana does not.
        If Globalnastavenia.GlobalOasis.OznacPreceneneKarty Then
            Dim bPoklal As Boolean = False
            For Each prop As ChangedProperty In Me.LogZmien.ChangedProperties
                If prop.PropertyMember.Name Like "CenaBezDph[1-8]Neviazana" Or _
                      prop.PropertyMember.Name Like "CenaDph[1-8]Neviazana" Then
                    If Me.OznacX Is String.Empty Or Me.OznacX Is Nothing Then bPoklal = True
                End If
            Next
            ' The mark is written once after the loop, and only when OznacX was blank during the
            ' scan.
            If bPoklal Then Me.OznacX = "X"
        End If

        ' Deleted records have already returned above, so every save reaching this point must have
        ' a Katalog.
        If Me.Katalog Is Nothing And Not Me.IsDeleted Then
            Throw New Exception(String.Format("{0} [Karta: {1}]", My.Resources.tKarta_musí_byť_priradená_k_tK, Me.Oid))
        End If

        ' A null NazovPLU is stored as an empty string.
        If String.IsNullOrEmpty(Me.NazovPLU) Then
            Me.NazovPLU = ""
        End If

        ' AktualizujCharakterKarty must run before the Charakter test below, because it sets
        ' Katalog.Charakter from the card's subtype.
        ZapisujCeny(False)
        AktualizujCharakterKarty()
        AktualizujPociatocnyStav()
        AktualizujPlatnostKuponuBAZ()

        ' Prijem and Vydaj are recomputed before the balance checks read Stav.
        Prijem = AktualizujPrijem()
        Vydaj = AktualizujVydaj()

        ' Cards whose catalogue character is Neskladová skip every balance check.
        If Not (Me.Katalog.Charakter = eCharakterKarty.Neskladová) Then

            ' StavPred is the balance before this save, taken from the old Stav12 minus the old
            ' VydajDenny. DispStavPred also subtracts the old Rezervovane. Example: Stav12 10,
            ' VydajDenny 2 and Rezervovane 3 give StavPred 8 and DispStavPred 5.
            Dim StavPred As Decimal = CDec(Me.GetOldValue("Stav12", Nothing)) - CDec(Me.GetOldValue("VydajDenny", Nothing))
            Dim DispStavPred As Decimal = StavPred - CDec(Me.GetOldValue("Rezervovane", Nothing))

            Dim DispStav As Decimal = Me.Stav - Me.Rezervovane

            ' For SomOPF cards, only a drop in DispStav is checked. With
            ' PovolitObjednatNadDispStav on, the test moves to Stav unless
            ' PovolitObjednatNadOkamStav is also on.
            If Me.SomOPF Then
                If DispStavPred > DispStav Then
                    If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitObjednatNadDispStav Then
                        If Not AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitObjednatNadOkamStav Then
                            'Kontrola či nad okam stavom nieje objednané
                            Dim PredZmenouDispStav As Decimal = DispStavPred - DispStav
                            ' Example: DispStavPred 5 and DispStav 2 give a drop of 3; with Stav
                            ' 1, StavPoSpracovaniDl is -2 and the save fails.
                            Dim StavPoSpracovaniDl As Decimal = Me.Stav - PredZmenouDispStav

                            If StavPoSpracovaniDl < 0 Then
                                ' Every rejection follows the same steps: clear Reloaded, reload
                                ' through ReloadZaznamPreAktualizaciuStavu, set
                                ' ExceptionZapornyStav, then throw ExceptionValidaciaCommit
                                ' carrying Cislo, Nazov, Sklad and the offending value.
                                Me.Reloaded = False
                                Me.ReloadZaznamPreAktualizaciuStavu()
                                Me.ExceptionZapornyStav = True
                                Throw New ExceptionValidaciaCommit(String.Format("V sklade '{0}' na skladovej karte '{1} - {2}' je objednané viac ako je okamžitý stav {3}", Me.Sklad.Cislo, Me.Katalog.Cislo, Me.Katalog.Nazov, StavPoSpracovaniDl)) With {.Cislo = Me.Katalog.Cislo, .Nazov = Me.Katalog.Nazov, .Sklad = Me.Sklad.Cislo, .Stav = StavPoSpracovaniDl}
                            End If
                        End If
                    Else
                        ' Without PovolitObjednatNadDispStav, any drop that leaves DispStav below
                        ' zero fails.
                        If DispStav < 0 Then
                            Me.Reloaded = False
                            Me.ReloadZaznamPreAktualizaciuStavu()
                            Me.ExceptionZapornyStav = True
                            Throw New ExceptionValidaciaCommit(String.Format("V sklade '{0}' na skladovej karte '{1} - {2}' je záporný disponibilný stav {3}", Me.Sklad.Cislo, Me.Katalog.Cislo, Me.Katalog.Nazov, DispStav)) With {.Cislo = Me.Katalog.Cislo, .Nazov = Me.Katalog.Nazov, .Sklad = Me.Sklad.Cislo, .Stav = DispStav}
                        End If
                    End If
                End If
            Else
                ' Other cards get two independent checks. The first fails when Stav fell and is
                ' now negative, for example StavPred 2 and Stav -1, unless any of the four card
                ' flags or settings allows it.
                If StavPred > Me.Stav Then
                    If Me.Stav < 0 Then
                        If Not Me.IgnorujExceptionKartaZapornyStav AndAlso Not AplikaciaDataEcoSun.Nastavenia.GlobalOasis.MozemPovolitZaporNaSklade(Me) AndAlso Not AplikaciaDataEcosun.IgnorujNastavniaZapornehoStavu AndAlso Not Me.IgnorujExceptionKartaZapornyStavDL Then
                            ' The value is captured before the reload, so the message reports the
                            ' balance computed by this save, whatever the reload does to Me.Stav.
                            Dim stavpoladacome As Decimal = Me.Stav

                            Me.Reloaded = False
                            Me.ReloadZaznamPreAktualizaciuStavu()
                            Me.ExceptionZapornyStav = True
                            Throw New ExceptionValidaciaCommit(String.Format("V sklade '{0}' na skladovej karte '{1} - {2}' vznikne záporný stav {3}", Me.Sklad.Cislo, Me.Katalog.Cislo, Me.Katalog.Nazov, stavpoladacome)) With {.Cislo = Me.Katalog.Cislo, .Nazov = Me.Katalog.Nazov, .Sklad = Me.Sklad.Cislo, .Stav = stavpoladacome}
                        End If
                    End If
                End If
                If DispStavPred > DispStav Then
                    ' The second check covers a drop in DispStav and has its own set of card flags
                    ' and settings that allow it.
                    If Not Me.IgnorujExceptionKartaZapornyDispStav AndAlso Not AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitVydatNadDispStav2(Me) AndAlso Not AplikaciaDataEcosun.IgnorujNastavniaZapornehoStavu AndAlso Not Me.IgnorujExceptionKartaZapornyDispStavDL Then
                        ' Available stock is not enforced for VI cards when Pelvino is set.
                        If ((Not Me.SomVI) OrElse (Not oAplikaciaData.SpolocneAppData.Pelvino)) And (Not Me.SomOPF OrElse (Not oAplikaciaData.SpolocneAppData.Ellarel)) Then
                            ' A dropped DispStav that is still zero or above passes.
                            If DispStav < 0 Then
                                Me.Reloaded = False
                                Me.ReloadZaznamPreAktualizaciuStavu()
                                Me.ExceptionZapornyStav = True
                                Throw New ExceptionValidaciaCommit(String.Format("V sklade '{0}' na skladovej karte '{1} - {2}' je záporný disponibilný stav {3}", Me.Sklad.Cislo, Me.Katalog.Cislo, Me.Katalog.Nazov, DispStav)) With {.Cislo = Me.Katalog.Cislo, .Nazov = Me.Katalog.Nazov, .Sklad = Me.Sklad.Cislo, .Stav = DispStav}
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' After the checks pass, the order is: variant data, then summary purchase prices, then
        ' warehouse positions on Uow, with the base OnSaving last.
        VariantZapisuj()

        PrepocitajNakupneCenySumarnejKarty()

        Uow.SynchronizujSkladovePozicieAZ()

        MyBase.OnSaving()
    End Sub

    Private Sub PrepocitajNakupneCenySumarnejKarty()
        ' Only a variant card whose live parent has a summary catalogue is handled, and only when
        ' LorreRex is set.
        If Not AplikaciaDataEcoSun.SpolocneAppData.LorreRex OrElse Katalog?.VariantTyp <> tKatalog.eVariantTyp.Variant OrElse VariantRodic Is Nothing OrElse VariantRodic.IsDeleted OrElse VariantRodic.Katalog?.VariantTyp <> tKatalog.eVariantTyp.Sumarny Then
            Return
        End If

        ' When Sklad is not Neviazany, the work is handed to the catalogue-level recalculation.
        ' Otherwise the parent is updated directly, and only if one of the three Neviazana
        ' purchase prices changed in this save.
        If Not Sklad.Neviazany Then
            Katalog.PrepocitajNakupneCenySumarnehoKatalogu()
        Else
            Dim zmenene_ceny() As String = {"CenaNakupBezDphNeviazana", "CenaNakupSDphNeviazana", "CenaNakupBezDphOnNeviazana"}
            If Not Me.LogZmien.ChangedProperties.Any(Function(prop) zmenene_ceny.Contains(prop.PropertyMember.Name)) Then Exit Sub
            ' Only variants whose Sklad is not Neviazany are averaged; the card being saved sits
            ' in a Neviazany Sklad in this branch, so its own prices are left out.
            Dim Varianty As List(Of tKarta) = VariantRodic.Varianty.Cast(Of tKarta).Where(Function(k) Not k.Sklad.Neviazany).ToList

            ' With no such variants, all three parent purchase prices are reset to zero.
            If Varianty.Count = 0 Then
                VariantRodic.CenaNakupBezDph = 0
                VariantRodic.CenaNakupSDph = 0
                VariantRodic.CenaNakupBezDphOn = 0
            Else
                ' Each parent price is the mean of the strictly positive variant values, with
                ' zeros ignored. Example: 10, 0 and 14 give 12. DefaultIfEmpty(0) yields 0 when
                ' none is positive.
                VariantRodic.CenaNakupBezDph = Varianty.Where(Function(karta) karta.CenaNakupBezDph > 0).Select(Function(karta) karta.CenaNakupBezDph).DefaultIfEmpty(0).Average
                VariantRodic.CenaNakupSDph = Varianty.Where(Function(karta) karta.CenaNakupSDph > 0).Select(Function(karta) karta.CenaNakupSDph).DefaultIfEmpty(0).Average
                VariantRodic.CenaNakupBezDphOn = Varianty.Where(Function(karta) karta.CenaNakupBezDphOn > 0).Select(Function(karta) karta.CenaNakupBezDphOn).DefaultIfEmpty(0).Average
            End If
        End If
    End Sub

    Protected Overrides Sub OnSaved()
        ' ZmenStavObjRoofing runs after the record is written and before the base OnSaved handler.
        ZmenStavObjRoofing()
        MyBase.OnSaved()
    End Sub

    Private Sub AktualizujPlatnostKuponuBAZ()
        ' Coupon validity is handled only when Baz is set and the catalogue is flagged as Kupon.
        If Not AplikaciaDataEcosun.SpolocneAppDataEcoSun.Baz Then Return
        If Me.Katalog?.Kupon <> True Then Return
        ' The value is the old Stav12 minus the old VydajDenny. The card becomes NeplatnaKarta
        ' when that old value was nonzero and Stav is now 0, for example 5 before and 0 after.
        Dim ZmenaStavuV12 As Decimal = Convert.ToDecimal(Me.GetOldValue("Stav12", Nothing)) - Convert.ToDecimal(Me.GetOldValue("VydajDenny", Nothing))
        If ZmenaStavuV12 <> 0 AndAlso Me.Stav = 0 Then 'vynulovany
            Me.PlatnostKarty = ePlatnostKarty.NeplatnaKarta
        End If
    End Sub

    ''' <summary>
    ''' Nastavuje počiatočný stav na karte
    ''' </summary>
    Private Sub AktualizujPociatocnyStav()
        ' Katalog.Stav00 accumulates its cards' Stav00: the amount last contributed (Stav00Pred)
        ' is removed and the current one added. Example: 50 - 10 + 15 = 55.
        Me.Katalog.Stav00 = Me.Katalog.Stav00 - Me.Stav00Pred + Me.Stav00
    End Sub

    ''' <summary>
    ''' Nastavuje charakter karty podľa triedu ktorá dedí od tKarta
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AktualizujCharakterKarty()
        ' The first matching subtype decides; a card of none of these types leaves
        ' Katalog.Charakter as it is.
        If TypeOf Me Is tKartaSkladova Then
            Katalog.Charakter = eCharakterKarty.Skladová
        ElseIf TypeOf Me Is tKartaNeskladova Then
            Katalog.Charakter = eCharakterKarty.Neskladová
        ElseIf TypeOf Me Is tKartaObal Then
            Katalog.Charakter = eCharakterKarty.Obal
        ElseIf TypeOf Me Is tKartaKomis Then
            Katalog.Charakter = eCharakterKarty.Komis
        End If
    End Sub

    ''' <summary>
    ''' Výkonová norma katalogovej karty
    ''' </summary>
    ''' <remarks>
    ''' Ak nieje pripojená Katalogová karta, tak je Nothing
    ''' </remarks>
    Public ReadOnly Property VykonovaNorma() As XPCollectionSun
        Get
            If Me.Katalog Is Nothing Then
                Return Nothing
            Else
                Return Me.Katalog.VykonovaNorma
            End If
        End Get
    End Property

    ''' <summary>
    ''' The catalogue is updated first and this card second, both from the same pol and year list.
    ''' With Pred true, the stored newest line is written in preference to pol.
    ''' </summary>
    Public Sub AktualizujNakupnuCenu(pol As tPolFS, ZoznamRokov As List(Of String), Optional Pred As Boolean = False)
        AktualizujNakupnuCenuKatalog2(pol, Pred, ZoznamRokov)
        AktualizujNakupnuCenuSklad2(pol, Pred, ZoznamRokov)
    End Sub

    Private Sub AktualizujNakupnuCenuKatalog2(pol As tPolFS, Pred As Boolean, ZoznamRokov As List(Of String))
        ' The newest receipt line across all cards of the Katalog is searched, excluding pol
        ' itself. If pol is dated later, is not deleted and Pred is false, pol's prices are
        ' written; otherwise the found line's prices are written.
        Dim PolKat As PolPoslednaNC = DajPoslednyPol2(pol, True, ZoznamRokov)
        If PolKat Is Nothing Then
            ZapisPoslednuNakupnuCenu(Me.Katalog, pol, Not Pred)

        Else
            If (pol?.DokladFS.Datum > PolKat.Datum AndAlso pol?.IsDeleted = False) AndAlso Pred = False Then
                ZapisPoslednuNakupnuCenu(Me.Katalog, pol)
            Else
                ZapisPoslednuNakupnuCenu2(Me.Katalog, PolKat)
            End If
        End If
    End Sub

    Private Sub AktualizujNakupnuCenuSklad2(pol As tPolFS, Pred As Boolean, ZoznamRokov As List(Of String))
        Dim PolSkl As PolPoslednaNC = DajPoslednyPol2(pol, False, ZoznamRokov)
        If PolSkl Is Nothing Then
            ' With no earlier line for this card, pol is written only when pol.DokladFS.DL is
            ' true; a null pol writes nothing here, unlike the catalogue branch.
            If pol?.DokladFS.DL Then ZapisPoslednuNakupnuCenu(Me, pol, Not Pred)

        Else
            If (pol?.DokladFS.Datum > PolSkl.Datum AndAlso pol?.IsDeleted = False) AndAlso Pred = False Then
                ZapisPoslednuNakupnuCenu(Me, pol)
            Else
                ZapisPoslednuNakupnuCenu2(Me, PolSkl)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Years are searched in list order and the first year with a match wins, so the list order
    ''' decides precedence. The current year uses Me.Uow and other years get their own unit of work.
    ''' </summary>
    Private Function DajPoslednyPol2(pol As tPolFS, zKatalogu As Boolean, ZoznamRokov As List(Of String)) As PolPoslednaNC
        Dim Pol2 As PolPoslednaNC = Nothing
        For Each Rok As String In ZoznamRokov
            Dim uowrok As UnitOfWorkSun = Me.Uow
            If Rok <> oAplikaciaData.Rok Then
                uowrok = DatoveFunkcieEcosun.DajUowRoka(Rok, Uow, False, "1")
            End If
            Pol2 = DajPoslednyPolCore2(pol, zKatalogu, uowrok)
            If Pol2 IsNot Nothing Then
                Exit For
            End If
        Next
        Return Pol2
    End Function

    ''' <summary>
    ''' One row is read, sorted by document date descending. The filter matches the Katalog or this
    ''' card, with Tpoh PE or movement type code 151 or 152. When pol is given, its own Oid is
    ''' excluded.
    ''' </summary>
    Private Function DajPoslednyPolCore2(pol As tPolFS, zKatalogu As Boolean, uowrok As UnitOfWorkSun) As PolPoslednaNC
        Dim Filter As CriteriaOperator = Nothing
        Dim FilterVidenie As CriteriaOperator = Nothing
        If pol IsNot Nothing Then
            FilterVidenie = CriteriaOperator.Parse("Oid<>?", pol.Oid)
        End If

        Dim PolNC As PolPoslednaNC
        Dim XPV As New XPView(uowrok, GetType(tPolFS))
        XPV.TopReturnedRecords = 1
        ' CenaNakupCm takes CmCenaBezDph only when the document has a Mena and a nonzero Kurz, and
        ' falls back to 0 when CmCenaBezDph is null.
        XPV.Properties.AddRange({
                                 New ViewProperty("Datum", SortDirection.Descending, "[DokladFS.Datum]", False, True),
                                 New ViewProperty("Oid", SortDirection.None, "[Oid]", False, True),
                                 New ViewProperty("Cena_mj", SortDirection.None, "[Cena_mj]", False, True),
                                 New ViewProperty("CenaNakupCm", SortDirection.None, "Iif([DokladFS.Mena] Is Not Null And [DokladFS.Kurz] <> 0, IsNull([CmCenaBezDph], 0), 0)", False, True),
                                 New ViewProperty("MjpvOid", SortDirection.None, "[MJPV.Oid]", False, True),
                                 New ViewProperty("ON1", SortDirection.None, "[ON1]", False, True),
                                 New ViewProperty("ON2", SortDirection.None, "[ON2]", False, True),
                                 New ViewProperty("PercentoDPH", SortDirection.None, "[DphSadzba.Percento]", False, True),
                                 New ViewProperty("Prijem_mj", SortDirection.None, "[Prijem_mj]", False, True),
                                 New ViewProperty("CenaDph", SortDirection.None, "[CenaDph]", False, True),
                                 New ViewProperty("CenaBezDph", SortDirection.None, "[CenaBezDph]", False, True)
                                 })
        If zKatalogu Then
            Filter = CriteriaOperator.Parse("Katalog.Oid=? and (DokladFS.Tpoh=? or DokladFS.Typ.TypPohybu.Kod=? or DokladFS.Typ.TypPohybu.Kod=?)", Katalog.Oid, eTpoh.PE, 151, 152)
        Else
            Filter = CriteriaOperator.Parse("SkladKarta.Oid=? and (DokladFS.Tpoh=? or DokladFS.Typ.TypPohybu.Kod=? or DokladFS.Typ.TypPohybu.Kod=?)", Oid, eTpoh.PE, 151, 152)
        End If
        XPV.Criteria = CriteriaOperator.And(Filter, FilterVidenie)

        ' Count is checked before XPV(0) is read; no match returns Nothing, which callers treat as
        ' having no earlier line.
        Dim Pocet As Integer = XPV.Count
        If Pocet = 0 Then
            Return Nothing
        End If
        Dim ViewRecord As ViewRecord = XPV(0)
        PolNC = New PolPoslednaNC
        PolNC.Datum = ViewRecord.Item("Datum")
        PolNC.Oid = ViewRecord.Item("Oid")
        PolNC.Cena_mj = ViewRecord.Item("Cena_mj")
        PolNC.CenaNakupCm = ViewRecord.Item("CenaNakupCm")
        PolNC.MjpvOid = If(ViewRecord.Item("MjpvOid"), Nothing)
        PolNC.CenaBezDph = ViewRecord.Item("CenaBezDph")
        PolNC.CenaDph = ViewRecord.Item("CenaDph")
        PolNC.ON1 = ViewRecord.Item("ON1")
        PolNC.ON2 = ViewRecord.Item("ON2")
        PolNC.PercentoDPH = ViewRecord.Item("PercentoDPH")
        PolNC.Prijem_mj = ViewRecord.Item("Prijem_mj")
        Return PolNC
    End Function

    Public Sub ZapisPoslednuNakupnuCenu2(kk As IOasisCeny, pol As PolPoslednaNC)
        ' With NeaktualizovatPoslednuNakupnuCenu set, nothing is written. The current net and
        ' gross prices are captured before pol is checked, and are stored in the S fields further
        ' down.
        If DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.NeaktualizovatPoslednuNakupnuCenu Then Exit Sub
        Dim PoslednaNC As Decimal = kk.CenaNakupBezDph
        Dim PoslednaNCSdph As Decimal = kk.CenaNakupSDph
        If pol Is Nothing Then Exit Sub
        Dim Prijem As Decimal = 0D
        ' A Prijem_mj of 0 counts as 1 so the ON1 and ON2 division cannot fail. Example: ON1 6,
        ' ON2 4 and Prijem_mj 5 add 6/5 + 4/5 = 2 before GetPocetMjCena conversion.
        If pol.Prijem_mj = 0 Then
            Prijem = 1D
        Else
            Prijem = CDec(pol.Prijem_mj)
        End If
        ' The rate comes from kk itself when it is a tKatalog, otherwise from this card's Katalog.
        Dim kDPS As tDphSadzba = If(TypeOf kk Is tKatalog, DirectCast(kk, tKatalog).DphSadzba, Katalog.DphSadzba)
        ' This sum reads kk.CenaNakupBezDph before the assignments below overwrite it.
        Dim NCBezDphOn As Decimal = kk.CenaNakupBezDph + pol.GetPocetMjCena(kk, pol.ON1, True) / Prijem + pol.GetPocetMjCena(kk, pol.ON2, True) / Prijem
        Dim Mjpv As tMjPV = Nothing
        ' Without an MJPV, the net price is taken from the line's CenaBezDph. With a unit of Typ
        ' MJ, Cena_mj is used; other unit types use CenaBezDph.
        If pol.MjpvOid.IsEmpty Then
            kk.CenaNakupBezDph = pol.GetPocetMjCena(kk, pol.CenaBezDph, True)
            kk.CenaNakupBezDphOn = NCBezDphOn
        Else
            Mjpv = Uow.GetObjectByKey(Of tMjPV)(pol.MjpvOid)
            If Not Mjpv Is Nothing Then
                If Mjpv.Typ = eTypMJ.MJ Then
                    kk.CenaNakupBezDph = pol.GetPocetMjCena(kk, pol.Cena_mj, True)
                    kk.CenaNakupBezDphOn = NCBezDphOn

                    PrepoctyOasis.VypocitajCenyZdola(pol.Cena_mj, kk.CenaNakupSDph, pol.PercentoDPH, eCharakterCeny.Veľkoobchodná, eZaokruhlenie.Nenastavene, False)

                Else
                    kk.CenaNakupBezDph = pol.GetPocetMjCena(kk, pol.CenaBezDph, True)
                    kk.CenaNakupBezDphOn = NCBezDphOn
                End If

                ' The unit's own purchase prices are set from the line. They are passed to
                ' VypocitajCenyZdola with the rate only when the line's net and gross prices are
                ' equal.
                Mjpv.CenaNakupBezDph = pol.GetPocetMjCena(kk, pol.CenaBezDph, True)
                Mjpv.CenaNakupSDph = pol.GetPocetMjCena(kk, pol.CenaDph, True)

                If pol.CenaBezDph = pol.CenaDph Then
                    PrepoctyOasis.VypocitajCenyZdola(Mjpv.CenaNakupBezDph, Mjpv.CenaNakupSDph, kDPS, eCharakterCeny.Veľkoobchodná, eZaokruhlenie.Nenastavene, False)
                End If

            End If
        End If

        ' When the written net price equals the line's CenaBezDph, the net and gross prices are
        ' passed to VypocitajCenyZdola with kDPS.
        If pol.CenaBezDph = kk.CenaNakupBezDph Then
            PrepoctyOasis.VypocitajCenyZdola(kk.CenaNakupBezDph, kk.CenaNakupSDph, kDPS, eCharakterCeny.Veľkoobchodná, eZaokruhlenie.Nenastavene, False)
        End If

        ' The prices held before this call are kept in the S fields; each is assigned only when it
        ' differs.
        If kk.CenaNakupBezDphS <> PoslednaNC Then kk.CenaNakupBezDphS = PoslednaNC
        If kk.CenaNakupSDphS <> PoslednaNCSdph Then kk.CenaNakupSDphS = PoslednaNCSdph

        ' The foreign-currency purchase price is derived through DajNakupnuCenuCm from the line's
        ' currency, net and unit prices and the resolved Mjpv, then converted with GetPocetMjCena.
        kk.CenaNakupCm = pol.GetPocetMjCena(kk, DajNakupnuCenuCm(pol.CenaNakupCm, pol.CenaBezDph, pol.Cena_mj, Mjpv), True)

        ' The price validity date becomes the document date of the line used.
        kk.PlatnostCenaNakup = pol.Datum
    End Sub
    ''' <summary>
    ''' Uses the same date, deletion and Pred test as AktualizujNakupnuCenuKatalog2, but on full
    ''' tPolFS lines from DajPoslednyPol. Each of the three branches writes through
    ''' ZapisPoslednuNakupnuCenu with no third argument.
    ''' </summary>
    Private Sub AktualizujNakupnuCenuKatalog(pol As tPolFS, Pred As Boolean, ZoznamRokov As List(Of String))
        Dim PolKat As tPolFS = DajPoslednyPol(pol, True, ZoznamRokov)
        If PolKat Is Nothing Then
            ZapisPoslednuNakupnuCenu(Me.Katalog, pol)
        Else
            If (pol?.DokladFS.Datum > PolKat.DokladFS.Datum AndAlso pol?.IsDeleted = False) AndAlso Pred = False Then
                ZapisPoslednuNakupnuCenu(Me.Katalog, pol)
            Else
                ZapisPoslednuNakupnuCenu(Me.Katalog, PolKat)
            End If
        End If
    End Sub


End Class
