' Persistent catalog item logic covering price history, repricing of linked price-list items, the
' EAN summary text and automatic creation of warehouse cards. ZapisujCeny calls ZapisZmenuCeny
' once per price level. ZapisZmenuCeny writes a tHistoriaCeny record for each changed level and
' adds that level's net-price field name to ZmenenaCenaX. ZmenCenuVCenniku later reads those names
' and rescales the matching price-list items through ZmenCenuPoloziekCenniku, so it has no effect
' until prices have been recorded. OnSaved runs two follow-up steps after the base save.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class tKatalog


#Region "struktura"
    Inherits XpoEcoSunStav
    Implements IOasisCeny, IStromKategorii

#End Region

#Region "sub"

    ''' <summary>
    ''' Propagates changed catalog prices into price-list items whose price list is set to reprice
    ''' automatically from the matching price level.
    ''' </summary>
    Private Sub ZmenCenuVCenniku(nastavenia As NastaveniaEcoSun)
        If ZmenenaCenaX.Count > 0 Then
            If nastavenia.GlobalOasis.PovolitAutomatPrecenIC = True Then 'toto nastavenie je spolocne pre vsetky cenniky ak je FALSE, tak by nemala existovat v zozname nadradeneho cennika ziadna polozka, pri kt. prikaz zrealizojKomplet.vypocitajCenu vracia nulu...
                Dim kolekciaCP As New XPQuery(Of tCennikPolozka)(Me.Uow)
                ' Selects items of this catalog item and of its variants (VariantRodic is Me)
                ' whose price list exists and has a repricing mode other than eamNEM. Each later
                ' Count or For Each runs this query again.
                Dim thread = kolekciaCP.Where(Function(x) ((x.Katalog.Oid = Me.Oid) OrElse (x.Katalog.VariantRodic Is Me)) AndAlso (x.Cennik IsNot Nothing) AndAlso (x.Cennik.AutomatickyPrecenovat <> cmOasis.eamNEM))

                If thread.Count > 0 Then
                    Dim vybrane As IQueryable(Of tCennikPolozka)
                    ' Each changed field name maps to one repricing mode. An unknown name ends the
                    ' whole loop with Exit For, so names after it in ZmenenaCenaX are not
                    ' processed.
                    For Each PrvaCena As String In ZmenenaCenaX
                        Select Case PrvaCena
                            Case "CenaBezDph1"
                                vybrane = thread.Where(Function(x) x.Cennik.AutomatickyPrecenovat = cmOasis.eamUHG)
                            Case "CenaBezDph2"
                                vybrane = thread.Where(Function(x) x.Cennik.AutomatickyPrecenovat = cmOasis.eamHGL1)
                            Case "CenaBezDph3"
                                vybrane = thread.Where(Function(x) x.Cennik.AutomatickyPrecenovat = cmOasis.eamHGL2)
                            Case "CenaBezDph4"
                                vybrane = thread.Where(Function(x) x.Cennik.AutomatickyPrecenovat = cmOasis.eamHGL3)
                            Case "CenaBezDph5"
                                vybrane = thread.Where(Function(x) x.Cennik.AutomatickyPrecenovat = cmOasis.eamHGL4)
                            Case "CenaBezDph6"
                                vybrane = thread.Where(Function(x) x.Cennik.AutomatickyPrecenovat = cmOasis.eamHGL5)
                            Case "CenaBezDph7"
                                vybrane = thread.Where(Function(x) x.Cennik.AutomatickyPrecenovat = cmOasis.eamHGL6)
                            Case "CenaBezDph8"
                                vybrane = thread.Where(Function(x) x.Cennik.AutomatickyPrecenovat = cmOasis.eamHGL7)
                            Case "CenaNakupBezDph"
                                vybrane = thread.Where(Function(x) x.Cennik.AutomatickyPrecenovat = cmOasis.eamNSC)
                            Case "CenaNakupBezDphOn"
                                vybrane = thread.Where(Function(x) x.Cennik.AutomatickyPrecenovat = cmOasis.eamNSO)
                            Case Else
                                Exit For
                        End Select

                        If vybrane.Count > 0 Then
                            For Each CP As tCennikPolozka In vybrane
                                ' CP.CenaBezDph and CP.CenaDph are properties passed ByRef, so VB
                                ' writes the scaled values back into the price-list item after the
                                ' call returns.
                                ZmenCenuPoloziekCenniku(PrvaCena, CP.CenaBezDph, CP.CenaDph)
                            Next
                        End If

                    Next
                End If

            End If
        End If
    End Sub 'ZmenCenuVCenniku

    ''' <summary>
    ''' Scales the two passed prices by the ratio between the catalog's current and previous value
    ''' of the field KtoruCenuBez. Both prices are left unchanged when the value did not change or
    ''' when the previous value is zero.
    ''' </summary>
    Private Sub ZmenCenuPoloziekCenniku(KtoruCenuBez As String, ByRef lCenaBezDPH As Decimal, ByRef lCenaDPH As Decimal)
        'Poznamka: parameter minule sluzil aj na to, aby aplikacia vedela, ci sa ma zapisat A po zostaveni nakupnej ceny v doklade, alebo vydajna,
        ' ale tento princip bol vymeneny, ostali len ceny ktore zadal usek nakupu ako cp.CenaNakupBezDPH - tato je stala pre vsetky doklady. 
        Dim NovaCena As Decimal = 0
        Dim StaraCena As Decimal = 0

        ' The member values are read by name, so KtoruCenuBez must be an existing Decimal member.
        ' A Nothing from GetOldValue converts to 0.
        NovaCena = CType(GetMemberValue(KtoruCenuBez), Decimal)
        StaraCena = CType(GetOldValue(KtoruCenuBez, Nothing), Decimal)


        ' With the Abse flag on, the comparison base for fields without "On" in their name becomes
        ' the companion member named with an "S" suffix, for example CenaBezDph1S, instead of the
        ' tracked old value.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Abse = True Then
            If KtoruCenuBez.Contains("On") = False Then
                StaraCena = CType(GetMemberValue(KtoruCenuBez + "S"), Decimal)
            End If
        End If

        If NovaCena <> StaraCena Then
            If StaraCena <> 0 Then
                ' Example: the old value is 10 and the new value is 12, so the ratio is 1.2. An
                ' item priced 5.00 net and 6.00 gross becomes 6.00 and 7.20, with no rounding.
                Dim pomer As Decimal = NovaCena / StaraCena
                lCenaBezDPH = lCenaBezDPH * pomer 'necham to bez zaokruhlovania
                lCenaDPH = lCenaDPH * pomer
            End If
        End If
    End Sub 'ZmenCenuPoloziekCenniku


#End Region

#Region "programové"


    ''' <summary>
    ''' Builds ZoznamEAN as the main EAN followed by all additional EANs, separated by ", ". It is
    ''' an empty string when there are none.
    ''' </summary>
    Public Sub ConcatEANs()
        Dim sb As New Text.StringBuilder

        If EAN.IsNotEmpty Then
            sb.Append(EAN + ", ")
        End If

        Dim lList As New List(Of String)

        ' Uses the EANy collection if it is already loaded. Otherwise it queries the EANs in a
        ' separate short-lived unit of work, which leaves EANy unloaded.
        If EANy.IsLoaded Then
            lList = EANy.Cast(Of tEANKarty)().Select(Function(x) x.Ean).ToList()
        Else
            Using uow As New UnitOfWorkEcoSun(AplikaciaDataEcoSun)
                lList = (From x In New XPQuery(Of tEANKarty)(uow) Where x.Katalog.Oid = Me.Oid Select x.Ean).ToList()
            End Using
            'ConcatEANs je vyvolany cez stale zobrazovane properties v Gride, cize po overeni ze raz uz bola vyvolala - ponechame, ze EANy su nacitane
            'ak raz bola vyvolana, tak sa nacitaju a ostanu nacitane...
        End If

        For Each EANItem As String In lList
            sb.Append(EANItem + ", ")
        Next

        ' Every appended value ends with ", ", so removing the last two characters strips the
        ' trailing separator, for example "111, 222, " becomes "111, 222".
        If sb.ToString.Length > 2 Then
            sb.Remove(sb.ToString.Length - 2, 2)
        End If

        ZoznamEAN = sb.ToString
    End Sub

    ''' <summary>
    ''' Runs the base save handling first, then pushes stock and price data and marks the card in
    ''' that order.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        PosliStavyCenyNaBase()
        OznacKartu_cast2()
    End Sub

    ''' <summary>
    ''' Returns only the stock cards whose warehouse is not flagged Neviazany.
    ''' </summary>
    Private Function DajViazaneKarty() As List(Of tKarta)
        Return (From k As tKarta In SkladoveKarty Where k.Sklad.Neviazany = False).ToList()
    End Function


    ''' <summary>
    ''' Ensures every warehouse with AutomatickyZakladatKarty has a card for this catalog item. It
    ''' runs only while PovolitZavedKartuDoSkladov is set and clears the flag at the end.
    ''' </summary>
    Private Sub ZavedKartuDoSkladov()
        If PovolitZavedKartuDoSkladov = True Then
            Dim Sklady As New XPCollection(Of tSklad)(Uow)
            Dim Karta As tKarta = Nothing

            For Each sklad As tSklad In Sklady
                If sklad.AutomatickyZakladatKarty = True Then
                    ' InTransaction lookup also finds cards created earlier in this unit of work
                    ' and not yet committed, so repeated runs before a commit do not create
                    ' duplicates.
                    Karta = CType(Uow, Session).FindObject(Of tKarta)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("(Katalog = ?) And (Sklad = ?)", Me, sklad))

                    If Karta Is Nothing Then
                        Dim ANovaKarta As tKarta
                        ' The card subtype follows the item's Charakter, and any unlisted value
                        ' falls back to a stock card.
                        Select Case Me.Charakter
                            Case eCharakterKarty.Skladová
                                ANovaKarta = New tKartaSkladova(Uow)
                            Case eCharakterKarty.Neskladová
                                ANovaKarta = New tKartaNeskladova(Uow)
                            Case eCharakterKarty.Obal
                                ANovaKarta = New tKartaObal(Uow)
                            Case eCharakterKarty.Komis
                                ANovaKarta = New tKartaKomis(Uow)
                            Case Else
                                ANovaKarta = New tKartaSkladova(Uow)
                        End Select

                        ANovaKarta.Katalog = Me
                        ANovaKarta.Sklad = sklad
                        ANovaKarta.Typ = sklad.TypKarty
                        ANovaKarta.VariantZapisuj()

                        ' With the Ridar flag on, the new card copies its PLU number and name from
                        ' a card of this catalog item found in the transaction.
                        If AplikaciaDataEcoSun.SpolocneAppData.Ridar = True Then
                            Dim kartaPU As tKarta = CType(Uow, Session).FindObject(Of tKarta)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("(Katalog = ?)", Me))
                            If kartaPU IsNot Nothing Then
                                ANovaKarta.CisloPLU = kartaPU.CisloPLU
                                ANovaKarta.NazovPLU = kartaPU.NazovPLU
                            End If
                        End If
                    Else
                        ' An existing card is not recreated, but its variant data is written
                        ' again.
                        Karta.VariantZapisuj()
                    End If
                End If
            Next
            PovolitZavedKartuDoSkladov = False
        End If
    End Sub

    ''' <summary>
    ''' Records price history only when a price change was flagged or when nasilu forces it. The
    ''' flag is reset first, so a later call does nothing unless the price changes again.
    ''' </summary>
    Public Sub ZapisujCeny(Optional nasilu As Boolean = False)
        If _cenaSaMenila = True Or nasilu = True Then
            zmenenaCena = True
            _cenaSaMenila = False 'opat zneguju - ZapisZmenuCeny pouzivam aj mimo tejto Sub kedy pouzivatel neuklada kartu, len vypne cez F bublinu historiu ceny...

            ZapisZmenuCeny(eCenoveHladiny.Cena_1, "CenaDph1", "CenaBezDph1", "PlatnostCeny1")
            ZapisZmenuCeny(eCenoveHladiny.Cena_2, "CenaDph2", "CenaBezDph2", "PlatnostCeny2")
            ZapisZmenuCeny(eCenoveHladiny.Cena_3, "CenaDph3", "CenaBezDph3", "PlatnostCeny3")
            ZapisZmenuCeny(eCenoveHladiny.Cena_4, "CenaDph4", "CenaBezDph4", "PlatnostCeny4")
            ZapisZmenuCeny(eCenoveHladiny.Cena_5, "CenaDph5", "CenaBezDph5", "PlatnostCeny5")
            ZapisZmenuCeny(eCenoveHladiny.Cena_6, "CenaDph6", "CenaBezDph6", "PlatnostCeny6")
            ZapisZmenuCeny(eCenoveHladiny.Cena_7, "CenaDph7", "CenaBezDph7", "PlatnostCeny7")
            ZapisZmenuCeny(eCenoveHladiny.Cena_8, "CenaDph8", "CenaBezDph8", "PlatnostCeny8")
            ' The purchase price records under the name CenaNakupBezDph, which ZmenCenuVCenniku
            ' maps to the eamNSC repricing mode.
            ZapisZmenuCeny(eCenoveHladiny.Nákupná_cena, "CenaNakupSDph", "CenaNakupBezDph", "PlatnostCenaNakup")
        End If
    End Sub

    ''' <summary>
    ''' Compares the current and old gross and net values of one price level. If either differs, it
    ''' queues the net field name for repricing and creates a history record.
    ''' </summary>
    Public Sub ZapisZmenuCeny(lp1 As eCenoveHladiny, KtoruCenuDph As String, KtoruCenuBez As String, poleDatPlatn As String)
        Dim NovaCenaDph As Decimal = 0
        Dim StaraCenaDph As Decimal = 0
        Dim NovaCenaBezDph As Decimal = 0
        Dim StaraCenaBezDph As Decimal = 0

        NovaCenaDph = CType(GetMemberValue(KtoruCenuDph), Decimal)
        StaraCenaDph = CType(GetOldValue(KtoruCenuDph, Nothing), Decimal)

        NovaCenaBezDph = CType(GetMemberValue(KtoruCenuBez), Decimal)
        StaraCenaBezDph = CType(GetOldValue(KtoruCenuBez, Nothing), Decimal)

        If (NovaCenaDph <> StaraCenaDph) Or (NovaCenaBezDph <> StaraCenaBezDph) Then
            ZmenenaCenaX.Add(KtoruCenuBez)

            ' The session must be a UnitOfWorkEcoSun, or the cast throws. The history record is
            ' created in that unit of work and is saved when it commits.
            Dim uow = CType(Session, UnitOfWorkEcoSun)
            Dim historia As New tHistoriaCeny(uow)
            historia.WriteLog = False 'logy su v eshope rozsiahle, forensic logovanie by bolo zas na inom mieste...

            historia.Zodpovedny = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)
            historia.Zmenil = historia.Zodpovedny.LoginMeno
            ' An empty poleDatPlatn leaves DatZmCeny unset.
            If poleDatPlatn.IsNotEmpty Then
                historia.DatZmCeny = CType(GetMemberValue(poleDatPlatn), Date)
            End If
            historia.Datum = Now
            historia.CenaDphPovodna = StaraCenaDph
            historia.CenaBezDphPovodna = CType(GetOldValue(KtoruCenuBez, Nothing), Decimal)
            historia.CenaDph = NovaCenaDph
            historia.CenaBezDph = CType(GetMemberValue(KtoruCenuBez), Decimal)
            historia.TypCeny = lp1

            historia.Neviazana = False
            historia.Katalog = Me.Oid
            historia.Sklad = Nothing
            historia.SkladKarta = Nothing
            historia.KartaCislo = Me.Cislo
            historia.KartaNazov = Me.Nazov

            historia.Agenda = "Katalóg"
            historia.Zdroj = eHistoriaCenyZdroj.Katalóg
            historia.CisloDL = 0
            historia.CisloFA = 0
        End If

    End Sub

    ''' <summary>
    ''' Delegates to ParametrePreCeny and returns 0 when no price parameters are assigned.
    ''' </summary>
    Private Function DajNajlepsiuCenu() As Decimal
        Dim LaPoz As Decimal = 0

        If ParametrePreCeny IsNot Nothing Then
            LaPoz = ParametrePreCeny.DajNajlepsiuCenu(Me)
        End If

        Return LaPoz
    End Function


#End Region

End Class
