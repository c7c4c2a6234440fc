' Defines a purchase order / pro forma document that stores its data in its parent's table, fills
' ledger entries and tracks approval workflow steps. It builds itself from other documents: a
' received order split per main supplier and site, a mirrored order linked both ways to its
' source, or a price quote. It also exports itself to an XML order file, emails itself with
' attachments, and spawns receipt or transfer documents from itself. Builders copy the header,
' pick a document type, and decide the VAT rule for items. They then copy items in line order,
' recalculate and call EndEdit. Most automatic behaviour is skipped while AplikacnaLogikaVypnuta
' is set.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' ParentTable inheritance makes XPO store this class's persistent fields in the table of its base
''' class, so no separate table exists for it.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<MapInheritance(MapInheritanceType.ParentTable)>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.DataDodatok)>
<NazovTabulky("Doklad OBJ vystavená/PFD", "Doklady OBJ vystavené/PFD")>
Public Class tDokladOVPFD
    Inherits tDokladOPF

    ''' <summary>
    ''' Shared, so one value serves all instances; the NonPersistent attribute keeps it out of the
    ''' XPO mapping.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type

    ''' <summary>
    ''' Backing fields for the persistent properties below; they are written only through
    ''' SetPropertyValue, so every change goes through OnChanged.
    ''' </summary>
    Private _kartyZaDodavatela As Boolean
    Private _VS_OBJV As String
    Private _DatumVyzdvihnutia As Date

    ''' <summary>
    ''' Each instance lives in this specialized unit of work; the builder methods reach it through
    ''' Uow to find types, VAT rates and workflow records.
    ''' </summary>
    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' Vraci workflow agendu
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property Agenda As eWfsAgenda
        Get
            ' Places every record of this class in the issued-orders workflow agenda regardless of
            ' the PF or OBJ flags.
            Return eWfsAgenda.ObjednávkyVystavené
        End Get
    End Property


    ''' <summary>
    ''' Príznak čí sa má filtrovať podľa dodávateľa, na formulári sa určí či sa má vyfiltrovať list alebo textová časť 
    ''' </summary>
    ''' <returns></returns>
    <GroupField("Príznaky")>
    <System.ComponentModel.DXDisplayName(GetType(tDokladPE), "EcoSunDataRes", NameOf(KartyZaDodavatela), "Filtrovať karty za dod.")>
    Public Property KartyZaDodavatela As Boolean
        Get
            Return Me._kartyZaDodavatela
        End Get
        Set(value As Boolean)
            ' SetPropertyValue assigns the field and notifies XPO of the change, so the OnChanged
            ' override below sees it like any other property.
            Me.SetPropertyValue(NameOf(KartyZaDodavatela), Me._kartyZaDodavatela, value)
        End Set
    End Property

    ''' <summary>
    ''' Suvisiaca objednavka OV 
    ''' </summary>
    <Size(50)>
    <System.ComponentModel.DXDisplayName(GetType(tDokladPE), "EcoSunDataRes", NameOf(VS_OBJV), "Číslo OBJ od dodávateľa")>
    Public Property VS_OBJV() As String
        Get
            Return _VS_OBJV
        End Get
        Set(ByVal value As String)
            ' Filled by VytvorObrarelOBJV with the source order's VS_OBJ value.
            SetPropertyValue("VS_OBJV", _VS_OBJV, value)
        End Set
    End Property

    <Size(50)>
    <System.ComponentModel.DXDisplayName(GetType(tDokladPE), "EcoSunDataRes", NameOf(DatumVyzdvihnutia), "Dátum vyzdvihnutia")>
    Public Property DatumVyzdvihnutia() As Date
        Get
            Return _DatumVyzdvihnutia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumVyzdvihnutia", _DatumVyzdvihnutia, value)
        End Set
    End Property


    ''' <summary>
    ''' Nastavi počiatočné hodnoty pre nový záznam
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        ' Base defaults are applied first so the movement type set here is not overwritten;
        ' skipped entirely when application logic is off.
        MyBase.AfterConstruction()
        If AplikacnaLogikaVypnuta Then Return
        ' The type lookups in VytvorOBJPoDodavateloch and VytvorObjednavku filter by Me.Tpoh, so
        ' they rely on this value being in place.
        Me.Tpoh = eTpoh.OV_PFD

    End Sub

    Public Overrides Function TypNorritec() As eTypNorritec
        ' A record with PF set is classed as pro forma liabilities; plain orders get no
        ' classification.
        Return If(Me.PF, eTypNorritec.PredfaktúryZáväzky, eTypNorritec.Žiadne)
    End Function

    Public Overrides Sub NaplnSaldoPodlaTypuDokladu()
        ' Lets the base fill the ledger first, then overwrites the fields that differ for this
        ' document: the pro forma number, due date and totals.
        MyBase.NaplnSaldoPodlaTypuDokladu()
        Me.Saldo.DatumSplatnosti = Me.DatumSplatnosti
        ' The null-conditional yields Nothing for the variable symbol when VS is not set, instead
        ' of throwing.
        Me.Saldo.VarSymbol = Me.VS?.ToString
        Me.Saldo.CisloDokladu = Me.CisloPF
        Me.Predpis.CisloDokladu = Me.CisloPF
        ' The ledger entry takes the document total on the credit side, in home and foreign
        ' currency.
        Me.Predpis.Dal = Me.Celkom
        Me.Predpis.CmDal = Me.CmCelkom
        Me.Saldo.Agenda = eSaldoAgenda.PredfaktúryPrijaté
        Me.Saldo.Zaloha = Me.Zaloha
    End Sub

    Public Overrides Function JePF() As Boolean
        Return Me.PF
    End Function

    Public Overrides Function JeOBJ() As Boolean
        Return Me.OBJ
    End Function

    <NonPersistent>
    <ShowInGrid(InGrid.Possible)>
    <System.ComponentModel.DXDisplayName(GetType(tDokladOVPFD), "EcoSunDataRes", NameOf(CisloDokladuPreScan), "Číslo dokladu pre skener")>
    <GroupField("Čísla")>
    Public Overrides ReadOnly Property CisloDokladuPreScan As String
        Get
            ' For example, CisloOBJ 123 gives "OV-123".
            Return $"OV-{Me.CisloOBJ}"
        End Get
    End Property


    ''' <summary>
    ''' Vrati zoznam workovych krokov pre schvalovanie objednavky
    ''' </summary>
    Public ReadOnly Property SchvalovanieKroky As XPCollectionSun(Of tWfsKrok)
        Get
            ' A record whose Oid is still empty cannot be referenced by workflow records yet, so
            ' no collection is built.
            If Me.Oid = Guid.Empty Then Return Nothing

            ' Steps are matched through their workflow's OidZdroj; OnSaving clears that link when
            ' the total changes, which drops the old steps from this list.
            Dim lResult As New XPCollectionSun(Of tWfsKrok)(Me.Session, CriteriaOperator.Parse("Wfs.OidZdroj = ?", Me.Oid))
            lResult.NoSecurity = True
            Return lResult
        End Get
    End Property

    ''' <summary>
    ''' Externá udalosť pri zmene vlastnosti   
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        ' The base handler always runs; the order-specific reaction is skipped when application
        ' logic is off.
        If AplikacnaLogikaVypnuta Then Return

        If propertyName = NameOf(Me.Organizacia) Then
            ' A change to Nothing leaves the current type untouched.
            Dim lDodavatel = CType(newValue, tOrganizacia)
            If lDodavatel IsNot Nothing Then
                'Nastaví typ dokladu podľa Od dodávateľa..
                Me.NastavTyp(lDodavatel.TypDokladuOV)
                ' NastavTyp derives the type from the new supplier's configured order type, and
                ' EndEdit then closes the edit.
                Me.EndEdit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Externá udalosť pri ukladaní 
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' With logic off the base save still runs, but the approval reset below is skipped.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If

        ' The approval reset runs only when this shared application setting is on and the record
        ' already exists in the database.
        If Me.oAplikaciaData.SpolocneAppData.Kaktus Then
            If Not Me.NovyZaznam Then
                ' GetOldValue returns the stored total, or 0 when none is recorded; any difference
                ' counts as a change of the order amount.
                If Me.Celkom <> CDec(Me.GetOldValue(NameOf(Me.Celkom), 0)) Then
                    ' Any change of the total voids the previous approval: the state goes back to
                    ' none and the workflow is detached below.
                    Me.StavSchvalenia = eWfsStavZaznamu.Žiadny
                    ' Only the first workflow that points at this record is detached.
                    Dim lWfs = Me.Uow.Query(Of tWfs)().Where(Function(w) w.OidZdroj = Me.Oid).FirstOrDefault()
                    If lWfs IsNot Nothing Then
                        ' Logic is switched off on the workflow first so that clearing its source
                        ' link does not trigger its own change handling.
                        lWfs.AplikacnaLogikaVypnuta = True
                        lWfs.OidZdroj = Nothing
                    End If
                End If
            End If
        End If
        ' The base save runs last so it persists the reset approval state together with the other
        ' changes.
        MyBase.OnSaving()

    End Sub

    ''' <summary>
    ''' Turns this record into a plain order for the items of a received order whose catalog main
    ''' supplier is lHlavnyDodavatel and whose catalog site is lPrevadzka. Error text is appended to
    ''' text, never replaced. When ibaTietoPol is not Nothing, only the items listed there are
    ''' taken.
    ''' </summary>
    Public Sub VytvorOBJPoDodavateloch(ObjDosla As tDokladOPF, ByVal lHlavnyDodavatel As tOrganizacia, ByVal lPrevadzka As tPrevadzka, ByRef text As String, ibaTietoPol As List(Of tPolOPF))
        'Navahaj hlavicku 
        Me.PF = False
        Me.OBJ = True
        Me.DphVypocet = ObjDosla.DphVypocet

        Me.Organizacia = lHlavnyDodavatel
        ' Header values already set on this record win; only empty billing and delivery addresses
        ' are filled.
        If Me.FakturacnaAdresa Is Nothing Then Me.FakturacnaAdresa = lHlavnyDodavatel.FakturacnaAdresa
        If Me.AdresaDorucenia Is Nothing Then
            If lPrevadzka IsNot Nothing Then Me.AdresaDorucenia = lPrevadzka.FakturacnaAdresa
        End If
        ' Clearing the type forces a fresh choice: first the supplier's configured order type,
        ' then the lowest code among types of this movement.
        Me.Typ = Nothing

        Dim lTypDph_15 As Boolean
        ' When Organizacia is Nothing the lifted comparison yields Nothing, which If treats as
        ' False, so the lookup is skipped.
        If Me.Organizacia?.TypDokladuOV <> Guid.Empty Then
            Me.Typ = Me.Uow.FindObjectByOid(Of tDokladTyp)(Me.Organizacia.TypDokladuOV, True)
        End If

        If Me.Typ Is Nothing Then
            ' Maps the movement code of the received order's type to the matching code for an
            ' issued order.
            Dim liKodOBJ As Integer = DajKodOBJVzOBJD(ObjDosla.Typ.TypPohybu.Kod)

            Dim lCriteria As CriteriaOperator = CriteriaOperator.Parse("TypPohybu.Tpoh =? and TypPohybu.Kod =?", Me.Tpoh, liKodOBJ)
            ' Of all document types with this movement and code, the one with the lowest Kod is
            ' taken.
            Dim lMinKodTypu As String = Me.Uow.Evaluate(Of tDokladTyp)(CriteriaOperator.Parse("Min(Kod)"), lCriteria)?.ToString
            Me.Typ = Me.Session.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", lMinKodTypu))

        End If
        If Me.Typ Is Nothing Then

            ' Without a type nothing else is copied and no items are created; the caller sees only
            ' the appended message.
            text &= "Zadajte typ dokladu OV na dodávateľovi"
        Else
            ' The comparison ignores case, so a VAT number starting with "SK" or "sk" counts as
            ' domestic and items keep their catalog VAT rate.
            If Not String.IsNullOrEmpty(lHlavnyDodavatel.ICDPH) AndAlso lHlavnyDodavatel.ICDPH.ToLower.StartsWith("sk") Then
                ' When the supplier has no configured order type, a type with code "450-00" is
                ' preferred, else any type with movement code 450.
                If lHlavnyDodavatel.TypDokladuOV = Nothing OrElse lHlavnyDodavatel.TypDokladuOV = Guid.Empty Then
                    Me.Typ = Me.Session.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", "450-00"))
                    If Me.Typ Is Nothing Then Me.Typ = Me.Session.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("TypPohybu.Kod=?", "450"))
                End If

                lTypDph_15 = True
            Else
                ' For foreign suppliers the rule depends on the type's movement code: 465 and 466
                ' keep catalog rates only if the supplier has a VAT number, 467 never does. Any
                ' other code leaves the flag False, which gives 0 % VAT.
                Select Case Me.Typ?.TypPohybu?.Kod
                    Case 465
                        If Not String.IsNullOrEmpty(lHlavnyDodavatel.ICDPH) Then
                            lTypDph_15 = True
                        Else
                            lTypDph_15 = False
                        End If
                    Case 466
                        If Not String.IsNullOrEmpty(lHlavnyDodavatel.ICDPH) Then
                            lTypDph_15 = True
                        Else
                            lTypDph_15 = False
                        End If
                    Case 467
                        lTypDph_15 = False
                End Select
            End If

            ' The currency follows the received order: a foreign currency is taken over only when
            ' this record has none, and home currency is forced when the source has none.
            If Me.Mena Is Nothing Then
                If ObjDosla.Mena IsNot Nothing Then
                    Me.Mena = ObjDosla.Mena
                    Me.CudziaMena = True
                    Me.ZadavatVCudzejMene = ObjDosla.ZadavatVCudzejMene
                    Me.ZadavatVCudzejMenePF = ObjDosla.ZadavatVCudzejMene
                    Me.PrenesCmZlavy(ObjDosla)
                Else
                    Me.CudziaMena = False
                End If
            Else
                If ObjDosla.Mena Is Nothing Then
                    Me.Mena = Nothing
                    Me.CudziaMena = False
                    Me.ZadavatVCudzejMene = ObjDosla.ZadavatVCudzejMene
                    Me.ZadavatVCudzejMenePF = ObjDosla.ZadavatVCudzejMene
                End If
            End If

            If Me.ICDPH Is Nothing Then Me.ICDPH = lHlavnyDodavatel.ICDPH
            If Me.HS Is Nothing Then Me.HS = ObjDosla.HS
            If Me.Doprava Is Nothing Then Me.Doprava = ObjDosla.Doprava
            If Me.Zakazka Is Nothing Then Me.Zakazka = ObjDosla.Zakazka
            Me.OznacX = "O"
            Me.OznacVx = "O"
            ' An exchange rate is looked up only for a foreign-currency source when this record
            ' has no rate yet. If the loaded rate list has none for the date, the list is reloaded
            ' and the lookup retried once.
            If ObjDosla.Kurz <> 0 And Me.Mena IsNot Nothing And Me.Kurz = 0 Then
                Me.Kurz = Me.Mena.DajKurzPreDatum(Me.Datum)
                If Me.Kurz = 0 Then
                    DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.NacitajKurzListok()
                    Me.Kurz = Me.Mena.DajKurzPreDatum(Me.Datum)
                End If
            End If
            ' Texts are copied only when the global setting asks for it, and never over texts
            ' already entered.
            If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PrenasatTextyNaDoklady Then
                If String.IsNullOrEmpty(Me.Poznamka) Then Me.Poznamka = ObjDosla.Poznamka
                If String.IsNullOrEmpty(Me.TextVrchny) Then Me.TextVrchny = ObjDosla.TextVrchny
                If String.IsNullOrEmpty(Me.TextSpodny) Then Me.TextSpodny = ObjDosla.TextSpodny
            End If

            'ZORADENIE POLIEK
            Dim lSorting As New DevExpress.Xpo.SortingCollection()
            lSorting.Add(New DevExpress.Xpo.SortProperty(NameOf(tPol.iPoradieRiadku), DevExpress.Xpo.DB.SortingDirection.Ascending))

            ' Sorting the source items by line order makes the new items appear in the same order
            ' as on the received order.
            ObjDosla.Polozky.Sorting = lSorting

            For Each lzPolOBJ As tPolOPF In ObjDosla.Polozky
                ' Items without a stock card or without a main supplier on the card's catalog
                ' cannot be assigned to a supplier and are skipped.
                If lzPolOBJ.SkladKarta Is Nothing Then Continue For
                If lzPolOBJ.SkladKarta.Katalog.HlavnyDodavatel Is Nothing Then Continue For
                If lzPolOBJ.SkladKarta.Katalog.HlavnyDodavatel.Organizacia Is lHlavnyDodavatel And lzPolOBJ.SkladKarta.Katalog.Prevadzka Is lPrevadzka Then
                    ' Items already linked to an issued order are skipped, so running the method
                    ' again for the same order does not duplicate lines.
                    If lzPolOBJ.SuvisiacaOBJ Is Nothing Then
                        ' Only items with something left to deliver, in both units, are taken. For
                        ' example, 10 ordered, 3 delivered, 1 corrected and 0 opening gives 6.
                        If lzPolOBJ.Vydaj_mj - lzPolOBJ.Dodane_mj - lzPolOBJ.DodaneKorekcia_mj - lzPolOBJ.DodanePocStav_mj > 0 Then
                            If lzPolOBJ.Vydaj - lzPolOBJ.Dodane - lzPolOBJ.DodaneKorekcia - lzPolOBJ.DodanePocStav > 0 Then
                                ' The empty Then branch means items missing from a given
                                ' ibaTietoPol list are skipped.
                                If ibaTietoPol IsNot Nothing AndAlso Not ibaTietoPol.Any(Function(f) f.Oid = lzPolOBJ.Oid) Then

                                Else
                                    Dim lNovaPolOBJV = New tPolOPF(Me.Uow)
                                    lNovaPolOBJV.DokladOPF = Me
                                    lNovaPolOBJV.SuvisiacaOBJ = lzPolOBJ
                                    ' The link is set on both items, which is what the check above
                                    ' uses to skip already ordered items.
                                    lzPolOBJ.SuvisiacaOBJ = lNovaPolOBJV
                                    ' Item logic is off while properties are copied and
                                    ' overwritten, and switched on again only after prices are
                                    ' set.
                                    lNovaPolOBJV.AplikacnaLogikaVypnuta = True
                                    lNovaPolOBJV.ImportPropertyFromPol(lzPolOBJ, True)
                                    If lTypDph_15 Then
                                        lNovaPolOBJV.DphSadzba = lNovaPolOBJV.Katalog?.DphSadzba
                                    Else
                                        lNovaPolOBJV.DphSadzba = Me.Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", 0))
                                    End If
                                    ' The new item receives the remaining quantity, and its issue
                                    ' side and foreign-currency prices are cleared.
                                    lNovaPolOBJV.Prijem = lzPolOBJ.Vydaj - lzPolOBJ.Dodane - lzPolOBJ.DodaneKorekcia - lzPolOBJ.DodanePocStav
                                    lNovaPolOBJV.Prijem_mj = lzPolOBJ.Vydaj_mj - lzPolOBJ.Dodane_mj - lzPolOBJ.DodaneKorekcia_mj - lzPolOBJ.DodanePocStav_mj
                                    lNovaPolOBJV.Vydaj = 0
                                    lNovaPolOBJV.Vydaj_mj = 0
                                    lNovaPolOBJV.CmCenaDph = 0
                                    lNovaPolOBJV.CmCenaBezDph = 0
                                    lNovaPolOBJV.Cena_mj = 0
                                    lNovaPolOBJV.DphPlnenie = Me.DajDphPlnenie(lNovaPolOBJV, True)
                                    ' An unbound warehouse takes the purchase price from the stock
                                    ' card, otherwise from the catalog; a missing warehouse makes
                                    ' the nullable test False.
                                    If lzPolOBJ.SkladKarta?.Sklad?.Neviazany Then
                                        lNovaPolOBJV.CenaBezDph = lzPolOBJ.SkladKarta.CenaNakupBezDph
                                    Else
                                        lNovaPolOBJV.CenaBezDph = lzPolOBJ.SkladKarta.Katalog.CenaNakupBezDph
                                    End If
                                    ' Called while item logic is still off, right after the net
                                    ' price is set.
                                    lNovaPolOBJV.NastavCenuSDphOnChanged(lNovaPolOBJV.CenaBezDph)
                                    lNovaPolOBJV.AplikacnaLogikaVypnuta = False
                                    ' Added only after it is fully filled, so the document's item
                                    ' handling sees the finished line.
                                    Me.Polozky.Add(lNovaPolOBJV)

                                End If
                            End If
                        End If
                    End If
                End If
            Next
            ' After all items exist, package lines are filled from the source order and the totals
            ' are recalculated with the routine that matches the currency.
            Me.NaplnObalPolozky(ObjDosla)
            If CudziaMena Then
                Me.PrepocetPoloziekKurz()
            Else
                Me.Prepocet()
            End If
            Me.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Builds a complete mirror order of a received order for lHlavnyDodavatel and lPartner. Unlike
    ''' VytvorOBJPoDodavateloch it copies every item and overwrites the header. Returns False with a
    ''' message appended to text when no type, supplier or partner is available.
    ''' </summary>
    Public Function VytvorObrarelOBJV(ObjDosla As tDokladOPF, ByVal lHlavnyDodavatel As tOrganizacia, lPartner As tOrganizacia, ByRef text As String) As Boolean


        Dim lTyp As tDokladTyp = Nothing
        ' A Nothing supplier makes the comparison Nothing and skips the lookup; the missing
        ' supplier is reported further down.
        If lHlavnyDodavatel?.TypDokladuOV <> Guid.Empty Then
            lTyp = Me.Uow.FindObjectByOid(Of tDokladTyp)(lHlavnyDodavatel.TypDokladuOV, True)
        End If
        Dim lTypDPH_15 As Boolean
        If lTyp Is Nothing Then
            Dim liKodOBJ As Integer = DajKodOBJVzOBJD(ObjDosla.Typ.TypPohybu.Kod)

            ' Uses the movement constant directly instead of Me.Tpoh, so the lookup works whatever
            ' Tpoh currently holds.
            Dim lCriteria As CriteriaOperator = CriteriaOperator.Parse("TypPohybu.Tpoh =? and TypPohybu.Kod =?", eTpoh.OV_PFD, liKodOBJ)
            Dim lMinKodTypu As String = Me.Uow.Evaluate(Of tDokladTyp)(CriteriaOperator.Parse("Min(Kod)"), lCriteria)?.ToString
            lTyp = Me.Session.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", lMinKodTypu))

        End If


        If lTyp Is Nothing Then
            text &= "Zadajte typ dokladu OV na dodávateľovi"
            Return False
        End If

        ' Header fields are assigned before the supplier and partner checks below, so a False
        ' result can leave them changed.
        Me.PF = False
        Me.OBJ = True
        Me.DphVypocet = ObjDosla.DphVypocet
        Me.Organizacia = lHlavnyDodavatel
        Me.Partner = lPartner
        Me.Typ = lTyp
        If lHlavnyDodavatel Is Nothing Then
            text &= "Nie je zadaný hlavný dodávateľ"
            Return False
        End If

        If lPartner Is Nothing Then
            text &= "Nie je zadaný partner"
            Return False
        End If


        If Me.FakturacnaAdresa Is Nothing Then Me.FakturacnaAdresa = lHlavnyDodavatel.FakturacnaAdresa

        ' The VAT decision follows the same rules as in VytvorOBJPoDodavateloch.
        If Not String.IsNullOrEmpty(lHlavnyDodavatel.ICDPH) AndAlso lHlavnyDodavatel.ICDPH.ToLower.StartsWith("sk") Then
            If lHlavnyDodavatel.TypDokladuOV = Nothing OrElse lHlavnyDodavatel.TypDokladuOV = Guid.Empty Then
                Me.Typ = Me.Session.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", "450-00"))
                If Me.Typ Is Nothing Then Me.Typ = Me.Session.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("TypPohybu.Kod=?", "450"))
            End If

            lTypDPH_15 = True
        Else
            Select Case Me.Typ?.TypPohybu?.Kod
                Case 465
                    If Not String.IsNullOrEmpty(lHlavnyDodavatel.ICDPH) Then
                        lTypDPH_15 = True
                    Else
                        lTypDPH_15 = False
                    End If
                Case 466
                    If Not String.IsNullOrEmpty(lHlavnyDodavatel.ICDPH) Then
                        lTypDPH_15 = True
                    Else
                        lTypDPH_15 = False
                    End If
                Case 467
                    lTypDPH_15 = False
            End Select
        End If


        ' Unlike the other builders, the mirror order is always in home currency and overwrites
        ' header values instead of filling only empty ones.
        Me.Mena = Nothing
        Me.CudziaMena = False
        Me.ZadavatVCudzejMene = ObjDosla.ZadavatVCudzejMene
        Me.ZadavatVCudzejMenePF = ObjDosla.ZadavatVCudzejMene
        Me.ICDPH = lHlavnyDodavatel.ICDPH
        Me.HS = ObjDosla.HS
        Me.Doprava = ObjDosla.Doprava
        Me.Zakazka = ObjDosla.Zakazka
        Me.Poznamka2 = ObjDosla.Poznamka2
        Me.Mail = ObjDosla.Mail

        Me.DopravcaMeno = ObjDosla.DopravcaMeno
        Me.SPZ = ObjDosla.SPZ
        Me.Vodic = ObjDosla.Vodic
        Me.RozvozVarA = ObjDosla.RozvozVarA
        Me.LinkaVarA = ObjDosla.LinkaVarA
        Me.Prevzal = ObjDosla.Prevzal
        Me.PoradieVarA = ObjDosla.PoradieVarA

        Me.VS_OBJ = ObjDosla.VS_OBJ
        ' The source's VS_OBJ goes into both VS_OBJ and VS_OBJV.
        Me.VS_OBJV = ObjDosla.VS_OBJ
        Me.DatumExpedicie = ObjDosla.DatumExpedicie
        Me.OznacX = "O"
        Me.OznacVx = "O"
        Me.Poznamka = ObjDosla.Poznamka
        Me.TextVrchny = ObjDosla.TextVrchny
        Me.TextSpodny = ObjDosla.TextSpodny

        'ZORADENIE POLIEK
        Dim lSorting As New DevExpress.Xpo.SortingCollection()
        lSorting.Add(New DevExpress.Xpo.SortProperty(NameOf(tPol.iPoradieRiadku), DevExpress.Xpo.DB.SortingDirection.Ascending))

        ObjDosla.Polozky.Sorting = lSorting
        ' Every source item is mirrored, including fully delivered ones; the quantity is the
        ' undelivered remainder and can be zero or negative.
        For Each lzPolOBJ As tPolOPF In ObjDosla.Polozky

            Dim lNovaPolOBJV = New tPolOPF(Me.Uow)
            lNovaPolOBJV.SetDokladFenrevel(Me)
            lNovaPolOBJV.DokladOPF = Me
            lNovaPolOBJV.SuvisiacaOBJ = lzPolOBJ
            ' Items are linked both ways, as in VytvorOBJPoDodavateloch.
            lzPolOBJ.SuvisiacaOBJ = lNovaPolOBJV
            lNovaPolOBJV.SkladKarta = lzPolOBJ.SkladKarta
            lNovaPolOBJV.MJ = lzPolOBJ.MJ
            lNovaPolOBJV.MJPV = lzPolOBJ.MJPV
            lNovaPolOBJV.Balenie = lzPolOBJ.Balenie
            lNovaPolOBJV.Poznamka = lzPolOBJ.Poznamka

            If lTypDPH_15 Then
                lNovaPolOBJV.DphSadzba = lNovaPolOBJV.Katalog.DphSadzba
            Else
                lNovaPolOBJV.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", 0))
            End If

            lNovaPolOBJV.Prijem = lzPolOBJ.Vydaj - lzPolOBJ.Dodane - lzPolOBJ.DodaneKorekcia - lzPolOBJ.DodanePocStav
            lNovaPolOBJV.Prijem_mj = lzPolOBJ.Vydaj_mj - lzPolOBJ.Dodane_mj - lzPolOBJ.DodaneKorekcia_mj - lzPolOBJ.DodanePocStav_mj
            lNovaPolOBJV.Vydaj = 0
            lNovaPolOBJV.Vydaj_mj = 0
            lNovaPolOBJV.CmCenaDph = 0
            lNovaPolOBJV.CmCenaBezDph = 0
            lNovaPolOBJV.Cena_mj = 0
            lNovaPolOBJV.DphPlnenie = Me.DajDphPlnenie(lNovaPolOBJV, True)
            Me.Polozky.Add(lNovaPolOBJV)
        Next
        Me.NaplnObalPolozky(ObjDosla)
        Me.Prepocet()
        ' An Oid is assigned up front so the source order can store it as its counter-document
        ' before anything is committed.
        If Me.Oid.IsEmpty Then Me.Oid = Guid.NewGuid
        ObjDosla.ProtidokladOid = Me.Oid
        ' The source is flagged with logic off after receiving the link, and the link is then set
        ' back from this record, so the two documents point at each other.
        ObjDosla.AplikacnaLogikaVypnuta = True
        Me.ProtidokladOid = ObjDosla.Oid


        Me.EndEdit()
        Return True
    End Function

    ''' <summary>
    ''' Vytvorí XML súbor pre OBRAREL podľa zadaného formátu
    ''' </summary>
    ''' <param name="xmlFilePath">Cesta k existujúcemu XML súboru</param>
    ''' <param name="text">Chybová správa pri chybe</param>
    ''' <returns>True ak sa podarilo vytvoriť XML súbor</returns>
    Public Function VytvorXMLObrarelOBJV(xmlFilePath As String, ByRef text As String) As Boolean
        ' Writes the order header and its items to xmlFilePath as an XML order file. On any
        ' exception it logs the error, sets text and returns False; on success text is left
        ' unchanged.
        Dim XmlNastavenie As System.Xml.XmlWriterSettings

        Try


            ' Nastavenia pre XmlWriter s kódovaním windows-1250
            XmlNastavenie = New System.Xml.XmlWriterSettings()
            ' The file is encoded in windows-1250 with two-space indentation.
            XmlNastavenie.Encoding = System.Text.Encoding.GetEncoding("windows-1250")
            XmlNastavenie.Indent = True
            XmlNastavenie.IndentChars = "  "

            Using XmlZapisovac = System.Xml.XmlWriter.Create(xmlFilePath, XmlNastavenie)
                XmlZapisovac.WriteStartDocument()
                ' The header comment holds the order number, the partner's ICO and the current
                ' date in dd.MM.yyyy.
                XmlZapisovac.WriteComment($" Document : OBRAREL - Objednavka_c{Me.CisloOBJ}_{Me.Partner?.ICO}.xml Created on :{Date.Now:dd.MM.yyyy}")
                XmlZapisovac.WriteStartElement("objednavky")

                ' Získanie údajov pre mandanta

                Dim lVlastnaOrganizacia As tOrganizacia = DirectCast(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(Me.Uow)
                Dim lMandantIco As String = lVlastnaOrganizacia?.ICO

                ' The mandant element is closed before the order starts, so it is a sibling of the
                ' objednavka element under the root; both codes carry the own organization's ICO.
                XmlZapisovac.WriteStartElement("mandant")
                XmlZapisovac.WriteAttributeString("ico", lMandantIco)
                XmlZapisovac.WriteAttributeString("int_kod", lMandantIco)
                XmlZapisovac.WriteAttributeString("mandant_id", "1")
                XmlZapisovac.WriteEndElement()

                ' Hlavička objednávky
                XmlZapisovac.WriteStartElement("objednavka")
                XmlZapisovac.WriteAttributeString("int_kod_odb", If(Me.Partner?.IdOrganizacie, ""))
                XmlZapisovac.WriteAttributeString("stav", "1")
                XmlZapisovac.WriteAttributeString("vytvoril", If(Me.Vytvoril?.LoginMeno, ""))

                Dim lDoprava As String = ""
                If Me.DopravcaMeno.IsNotEmpty Then
                    ' The carrier name is tested for "V" first, so a name containing both "V" and
                    ' "E" gives "vlast"; neither letter gives an empty value.
                    If Me.DopravcaMeno.Contains("V") Then
                        lDoprava = "vlast"
                    ElseIf Me.DopravcaMeno.Contains("E") Then
                        lDoprava = "dodav"
                    End If
                End If
                XmlZapisovac.WriteAttributeString("doprava", lDoprava)


                XmlZapisovac.WriteAttributeString("exticdph", If(Me.Organizacia?.ICDPH, ""))
                XmlZapisovac.WriteAttributeString("inticdph", If(lVlastnaOrganizacia?.ICDPH, ""))
                ' A home-currency order (no Mena) is written as EUR.
                XmlZapisovac.WriteAttributeString("mena", If(Me.Mena?.KodMeny, "EUR"))
                XmlZapisovac.WriteAttributeString("datum_plnenia", Me.DatumExpedicie.ToString("dd.MM.yyyy"))
                XmlZapisovac.WriteAttributeString("datum", Me.Datum.ToString("dd.MM.yyyy HH:mm:ss"))

                XmlZapisovac.WriteAttributeString("int_kod_dod", If(Me.Organizacia?.ICO, ""))
                XmlZapisovac.WriteAttributeString("kod_dd", "VO")
                XmlZapisovac.WriteAttributeString("typ_dokladu", "OV")
                XmlZapisovac.WriteAttributeString("cislo_obj", Me.CisloOBJ.ToString())

                ' Riadok objednavky vuep
                XmlZapisovac.WriteStartElement("objednavka_vuep")
                ' Each objednavka_vuep element is a code/value pair written inside the order;
                ' missing values in the following pairs are written as the literal text "null".
                XmlZapisovac.WriteAttributeString("vuep_kod", "ADR2")
                XmlZapisovac.WriteAttributeString("vuep_hod", If(Me.Partner?.IdOrganizacie, ""))
                XmlZapisovac.WriteEndElement()

                ' Riadok objednávky VUEP - KON
                XmlZapisovac.WriteStartElement("objednavka_vuep")
                XmlZapisovac.WriteAttributeString("vuep_kod", "KON")
                XmlZapisovac.WriteAttributeString("vuep_hod", If(Me.Prevzal, "null"))
                XmlZapisovac.WriteEndElement()

                ' Riadok objednávky VUEP - KON2
                XmlZapisovac.WriteStartElement("objednavka_vuep")
                XmlZapisovac.WriteAttributeString("vuep_kod", "KON2")
                ' The contact person's full name is preferred, then Prevzal, then "null".
                XmlZapisovac.WriteAttributeString("vuep_hod", If(Me.Osoba?.CeleMeno, If(Me.Prevzal, "null")))
                XmlZapisovac.WriteEndElement()

                ' Riadok objednávky VUEP - AKC
                XmlZapisovac.WriteStartElement("objednavka_vuep")
                XmlZapisovac.WriteAttributeString("vuep_kod", "AKC")
                XmlZapisovac.WriteAttributeString("vuep_hod", If(Me.VS_OBJ, "null"))
                XmlZapisovac.WriteEndElement()

                Dim lTextSpodny As String = ""
                ' Riadok objednávky VUEP - TEXT
                If Not String.IsNullOrEmpty(Me.TextSpodnyText) Then
                    ' Line breaks of every kind split the text and empty lines are dropped, so
                    ' "a", blank line, "b" is written as "a|b".
                    Dim lRiadky() As String = Me.TextSpodnyText.Split(New String() {vbCrLf, vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)
                    lTextSpodny = String.Join("|", lRiadky)
                End If
                XmlZapisovac.WriteStartElement("objednavka_vuep")
                XmlZapisovac.WriteAttributeString("vuep_kod", "TEXT")
                XmlZapisovac.WriteAttributeString("vuep_hod", lTextSpodny)
                XmlZapisovac.WriteEndElement()

                ' Riadok objednávky VUEP - DODLEHOTA
                XmlZapisovac.WriteStartElement("objednavka_vuep")
                XmlZapisovac.WriteAttributeString("vuep_kod", "DODLEHOTA")
                XmlZapisovac.WriteAttributeString("vuep_hod", Me.DatumExpedicie.ToString("dd.MM.yyyy"))
                XmlZapisovac.WriteEndElement()


                ' Riadok objednávky VUEP - VOD
                Dim lVod As String = ""
                ' For example, driver "X" with no plate gives "X ŠPZ: "; with neither value a
                ' single space is written.
                If (Not String.IsNullOrEmpty(Me.Vodic) OrElse Not String.IsNullOrEmpty(Me.SPZ)) Then
                    lVod = $"{If(Me.Vodic, "")} ŠPZ: {If(Me.SPZ, "")}"
                Else
                    lVod = " "
                End If
                XmlZapisovac.WriteStartElement("objednavka_vuep")
                XmlZapisovac.WriteAttributeString("vuep_kod", "VOD")
                XmlZapisovac.WriteAttributeString("vuep_hod", lVod)
                XmlZapisovac.WriteEndElement()


                ' Riadky objednávky (položky dokladu)
                Dim lPoradoveCislo As Integer = 0
                For Each lPol As tPolOPF In Me.Polozky
                    ' Line numbers start at 1 and follow the order of the item collection.
                    lPoradoveCislo += 1

                    XmlZapisovac.WriteStartElement("riadok_obj")
                    XmlZapisovac.WriteAttributeString("stav", "0")
                    ' An item without its own dispatch date inherits the header date.
                    XmlZapisovac.WriteAttributeString("datum_plnenia", If(lPol.DatumExpedicie.IsEmpty, Me.DatumExpedicie.ToString("dd.MM.yyyy"), lPol.DatumExpedicie.ToString("dd.MM.yyyy")))
                    XmlZapisovac.WriteAttributeString("kod_mj", If(lPol.MJ?.Kod, "KS"))
                    XmlZapisovac.WriteAttributeString("produkt_nazov", If(lPol.Nazov, ""))

                    Dim lDodKod As String = ""
                    If lPol.SkladKarta IsNot Nothing Then
                        lDodKod = If(lPol.SkladKarta.Katalog?.KatalogoveCislo, "")
                    End If

                    If lDodKod.IsNotEmpty Then
                        lDodKod = If(lPol.Katalog?.Cislo, "")
                    End If

                    XmlZapisovac.WriteAttributeString("dod_kod", lDodKod)

                    XmlZapisovac.WriteAttributeString("poradie", lPoradoveCislo.ToString())
                    XmlZapisovac.WriteAttributeString("kod_us", "TOV")
                    XmlZapisovac.WriteAttributeString("cena", "0")

                    Dim lMnozstvo As Decimal = lPol.Prijem
                    ' The quantity is the received amount, with three decimals in invariant
                    ' culture: 6 becomes "6.000" and 2.5 becomes "2.500".
                    XmlZapisovac.WriteAttributeString("mnozstvo", lMnozstvo.ToString("0.000", System.Globalization.CultureInfo.InvariantCulture))
                    XmlZapisovac.WriteAttributeString("produkt", lDodKod)
                    XmlZapisovac.WriteEndElement()
                Next

                ' Uzatvorenie elementov
                XmlZapisovac.WriteEndElement() ' objednavka
                XmlZapisovac.WriteEndElement() ' objednavky

                ' Uzatvorenie XML dokumentu
                XmlZapisovac.WriteEndDocument()
            End Using

            ' Returning inside the Using block still disposes the writer first, which completes
            ' the file.
            Return True
        Catch ex As Exception
            ' The error is logged and the message returned to the caller through text.
            GlobalDataError.WriteErrorLog(ex, Me.oAplikaciaData)
            text = $"Chyba pri vytváraní XML súboru: {ex.Message}"
            Return False
        End Try
    End Function

    Public Function VytvoritXMLObrarelOBJV() As Boolean
        ' Returns True only for two fixed ICO values of the supplier; a missing supplier gives
        ' False.
        If Organizacia?.ICO = "20000001" OrElse Organizacia?.ICO = "20000002" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Posle mail s objednavkami na relevatne emaily zakaznikov
    ''' </summary>
    ''' <param name="objv"></param>
    ''' <param name="pdf"></param>
    ''' <param name="xml"></param>
    ''' <returns></returns>
    Public Function PosliMailOBJV(objv As tDokladOVPFD, pdf As String, xml As String) As (Uspech As Boolean, Sprava As String)
        ' Sends the order to the supplier's order addresses and to addresses typed on the order.
        ' The PDF is always attached and the XML only when a path is given. Any exception is
        ' logged and returned as a failed result rather than thrown.
        Dim lPrilohy As FileInfo()

        Try
            Dim lEmaily As String()
            ' Only the supplier's contact entries flagged for orders are used.
            lEmaily = (From z As tKomunikacneCislo In objv.Organizacia.Maily Where z.MailObjednavky Select z.Cislo).ToArray
            ' Sending is refused only when both sources are empty: no flagged supplier address and
            ' no Mail on the order.
            If lEmaily.Length = 0 AndAlso objv.Mail.IsEmpty Then Return (Uspech:=False, Sprava:="Organizácia nemá nastavenú žiadnu emailovú adresu pre objednávky ani v objednávke nie je zadaný mail")


            Dim lSablona = objv.Typ?.MailSablona
            Dim lKomu As String = String.Empty
            Dim lPredmet As String = String.Empty
            ' The order is wrapped in a one-element collection of its own type so the template
            ' merge can fill the subject and body from its fields.
            Dim lSocket As New XPCollectionSun(objv.Uow, objv.GetType, False)

            lSocket.Add(objv)
            MailyMerge.DajTeloAPredmetSablony(objv.Uow.AplikaciaData, lSocket, lPredmet, lKomu, lSablona,
                                                    lSablona, True, "Oasis", True)

            Dim lZacializacia = MailyEcoSun.Start(DirectCast(objv.Uow.AplikaciaData, AplikaciaDataEcosun))
            ReDim lPrilohy(0)
            ' The array starts with one slot for the PDF; a given XML path grows it to two with
            ' ReDim Preserve.
            lPrilohy(lPrilohy.Length - 1) = New FileInfo(pdf)
            If xml.IsNotEmpty Then
                ReDim Preserve lPrilohy(lPrilohy.Length)
                lPrilohy(lPrilohy.Length - 1) = New FileInfo(xml)
            End If

            Dim lText As String
            lText = ""

            If objv.Mail.IsNotEmpty Then
                ' Several addresses on the order are separated by semicolons and trimmed before
                ' they are added.
                Dim lPomEmail As String() = objv.Mail.Split(";"c)
                lEmaily.AddRange(lPomEmail.Select(Function(e) e.Trim()).ToArray)
            End If

            Dim lVysledok = MailyEcoSun.PosliVratVysledok(lEmaily, String.Empty, String.Empty, lKomu,
                                                          Retazce.Rtf2Html(lPredmet), eMailyFormatTela.HTML, eMailySposobOdoslania.Predvolene, lPrilohy)
            ' A delivery event is recorded on the order only after a successful send, listing the
            ' recipients joined by "; ".
            If lVysledok.Uspech Then objv.VyrobUdalost(eUdalostZaznamu.Odoslanie_mailu, eUdalostZaznamuTyp.OemailFakturaMila, String.Join("; ", lEmaily.ToArray).Trim(" "c, ","c))
            Return lVysledok
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, Me.oAplikaciaData)
            Return (Uspech:=False, Sprava:=$"Chyba pri odosielaní OBJV emailu: {ex.Message}")
        End Try
    End Function

    Public Overrides Sub MaOpravnenieNaDeleteZapis()
        MyBase.MaOpravnenieNaDeleteZapis()
        ' Set after the base check and before the access test below, whatever that test gives.
        Me.NastavenySaveDelete = True
        ' When the user has Zapisovat access to FENREVEL_ZakazOpravyOBJV, both save and delete are
        ' forbidden on this order.
        If Me.Uow.Pristup("FENREVEL_ZakazOpravyOBJV") = ePristup.Zapisovat Then
            Me.ZakazanySave = True
            Me.ZakazanyDelete = True
        End If
    End Sub


    ''' <summary>
    ''' Creates a receipt document from this order and commits the whole unit of work. On failed
    ''' validation it shows the broken rules, rolls back, reloads this record and returns Nothing.
    ''' vystraha gets a note when item prices changed.
    ''' </summary>
    Public Function VytvorPE(lLenDL As Boolean, vystraha As System.Text.StringBuilder, Optional lLenFa As Boolean = False) As tDokladPE
        Dim lPE = New tDokladPE(Me.Uow)
        lPE.PriradObjednavku(Me, Nothing, True, lLenDL, eSposobNapojeniaObj.Pripojit, eSposobOceneniaPoloziekObj.PodlaOBJ, eSposobUplateniaZliav.PodlaOBJ, Nothing, False, Nothing, False, lLenFa)
        ' The note names the receipt and invoice numbers when any stock card was marked for a
        ' changed price.
        If DataSpolfunEcoSun.OznacKartySoZmenenouCenou(lPE.AplikaciaDataEcoSun, lPE.Uow, lPE.Polozky, lPE.Datum, True) Then
            vystraha.Append($" Doklad DL {lPE.Cislo}, FA {lPE.CisloFa} m8 ")
        End If
        If Me.Uow.Validacia(eUowValidacia.Standardna, Nothing, False) Then
            'Realne ulozime PE
            Me.Uow.CommitChanges()
        Else
            ObneDor.Fw.Win.SpolFun.ZobrazitPorusenePravidla(Me.Uow, "")
            Me.Uow.RollbackTransaction()
            ' After the rollback this record is reloaded so its in-memory state matches the
            ' database again.
            Me.DeepReloadBezKolekcii()
            Return Nothing
        End If
        Return lPE
    End Function

    ''' <summary>
    ''' Like VytvorPE but builds a transfer document, with no price-change check and no warning
    ''' output.
    ''' </summary>
    Public Function VytvorPrevod() As tDokladPI
        Dim lPrevod = New tDokladPI(Me.Uow)
        lPrevod.PriradObjednavku(Me, Nothing, True, True, eSposobNapojeniaObj.Pripojit, eSposobOceneniaPoloziekObj.PodlaOBJ, eSposobUplateniaZliav.PodlaOBJ, Nothing, False, Nothing, False, False)
        If Me.Uow.Validacia(eUowValidacia.Standardna, Nothing, False) Then
            Me.Uow.CommitChanges()
        Else
            ObneDor.Fw.Win.SpolFun.ZobrazitPorusenePravidla(Me.Uow, "")
            Me.Uow.RollbackTransaction()
            Me.DeepReloadBezKolekcii()
            Return Nothing
        End If
        Return lPrevod
    End Function

    ''' <summary>
    ''' Fills this record as an order from a price quote. AjPF also marks it as a pro forma. Items
    ''' from the quote become order items, and cards are resolved against NaSklad when the quote
    ''' names only a catalog or a free text.
    ''' </summary>
    Public Sub VytvorObjednavku(ByVal CenovaPonuka As tDokladCPCD, ByVal AjPF As Boolean, ByVal NaSklad As tSklad)

        ' Only quotes of the tDokladCD kind get the back-link to this order.
        If TypeOf CenovaPonuka Is tDokladCD Then CType(CenovaPonuka, tDokladCD).SuvisiacaOVPF = Me

        If AjPF = True Then
            Me.PF = True
            Me.OBJ = True
        Else
            Me.PF = False
            Me.OBJ = True 'objednavka 
        End If
        Me.DphVypocet = CenovaPonuka.DphVypocet
        Me.DphVypocetPF = CenovaPonuka.DphVypocetPF

        ' Addresses are copied only together with the organization, so existing addresses of an
        ' existing organization are kept.
        If Me.Organizacia Is Nothing Then
            Me.Organizacia = CenovaPonuka.Organizacia
            If Me.FakturacnaAdresa Is Nothing Then Me.FakturacnaAdresa = CenovaPonuka.FakturacnaAdresa
            If Me.AdresaDorucenia Is Nothing Then Me.AdresaDorucenia = CenovaPonuka.AdresaDorucenia
        End If
        If Me.Osoba Is Nothing Then Me.Osoba = CenovaPonuka.Osoba
        Me.Mobil = CenovaPonuka.Mobil
        Me.DokladMail = CenovaPonuka.DokladMail

        ' Type order: the organization's configured type, then the quote type's counter type for
        ' orders, then the lowest code among types with the mapped movement code.
        Me.Typ = Nothing
        If Me.Organizacia?.TypDokladuOD <> Guid.Empty Then
            Me.Typ = Me.Uow.FindObjectByOid(Of tDokladTyp)(Me.Organizacia.TypDokladuOD, True)
        End If


        If Me.Typ Is Nothing Then
            If CenovaPonuka.Typ.protiTypCP_Obj IsNot Nothing Then
                Me.Typ = CenovaPonuka.Typ.protiTypCP_Obj
            Else
                Dim liKodOBJ As Integer = DajKodOBJzCD(CenovaPonuka.Typ.TypPohybu.Kod)

                Dim lCriteria As CriteriaOperator = CriteriaOperator.Parse("TypPohybu.Tpoh =? and TypPohybu.Kod =?", Me.Tpoh, liKodOBJ)
                Dim lMinKodTypu As String = Me.Uow.Evaluate(Of tDokladTyp)(CriteriaOperator.Parse("Min(Kod)"), lCriteria)?.ToString
                Me.Typ = Me.Session.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", lMinKodTypu))
            End If
        End If

        Dim lTypDphOpravny As tDphSadzba = Nothing
        Dim lTypDoklOpravny As Boolean = False
        If Me.Typ IsNot Nothing Then
            ' Movement codes 465 to 467 mark a document that gets 0 % VAT on every item.
            If Me.Typ.TypPohybu.Kod >= 465 And Me.Typ.TypPohybu.Kod <= 467 Then
                lTypDoklOpravny = True
                ' A 0 % rate valid on the tax date is preferred; when none is valid, any 0 % rate
                ' is taken.
                lTypDphOpravny = Me.Session.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"({NameOf(tDphSadzba.Percento)} = 0) And ({NameOf(tDphSadzba.PlatnostOd)} <= ?) And ({NameOf(tDphSadzba.PlatnostDo)} >= ?)", Me.DatumDanPln, Me.DatumDanPln))

                'uplynula platnost 0% DPH 
                If lTypDphOpravny Is Nothing Then
                    lTypDphOpravny = Me.Session.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"({NameOf(tDphSadzba.Percento)} = 0) "))
                End If

            End If
        End If

        'Prenesenie zliav podla množstva
        Me.PrenesZlavy(CenovaPonuka)
        ' ak je ponuka v cm  - prevezmeme CM
        If Me.Mena Is Nothing Then
            If CenovaPonuka.Mena IsNot Nothing Then
                Me.Mena = CenovaPonuka.Mena
                Me.CudziaMena = True
                Me.ZadavatVCudzejMene = CenovaPonuka.ZadavatVCudzejMene
                Me.ZadavatVCudzejMenePF = CenovaPonuka.ZadavatVCudzejMene
                Me.PrenesCmZlavy(CenovaPonuka)
            Else
                Me.CudziaMena = False
            End If
        Else
            If CenovaPonuka.Mena Is Nothing Then
                Me.Mena = Nothing
                Me.CudziaMena = False
                Me.ZadavatVCudzejMene = CenovaPonuka.ZadavatVCudzejMene
                Me.ZadavatVCudzejMenePF = CenovaPonuka.ZadavatVCudzejMene
            End If
        End If
        If Me.ICDPH Is Nothing Then Me.ICDPH = CenovaPonuka.ICDPH
        'ponuka k obj
        If Me.HS Is Nothing Then Me.HS = CenovaPonuka.HS
        If Me.Doprava Is Nothing Then Me.Doprava = CenovaPonuka.Doprava
        If Me.BankovyUcet Is Nothing Then Me.BankovyUcet = CenovaPonuka.BankovyUcet
        If Me.Zakazka Is Nothing Then Me.Zakazka = CenovaPonuka.Zakazka
        If TypeOf CenovaPonuka Is tDokladCD Then
            If Me.VS_OBJ Is Nothing Then Me.VS_OBJ = CStr(CType(CenovaPonuka, tDokladCD).Cislo)
        End If
        ' Marks are set to "C" here, while the builders from received orders use "O".
        Me.OznacX = "C"
        Me.OznacVx = "C"
        If CenovaPonuka.Kurz <> 0 And Me.Mena IsNot Nothing And Me.Kurz = 0 Then
            Me.Kurz = Me.Mena.DajKurzPreDatum(Me.Datum)
            If Me.Kurz = 0 Then
                DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.NacitajKurzListok()
                Me.Kurz = Me.Mena.DajKurzPreDatum(Me.Datum)
            End If
        End If


        ' Stores the quote type's movement code on this record.
        Me.KodTypPohybuPF = CenovaPonuka.Typ.TypPohybu.Kod

        Dim lVrastnaOrganizacia As tOrganizacia = DirectCast(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(Me.Uow)
        ' Nastavenie vlastného bankového účtu
        If CenovaPonuka.VlastnyBU Is Nothing Then
            If lVrastnaOrganizacia IsNot Nothing Then Me.VlastnyBU = lVrastnaOrganizacia.HlavnyUcet
        Else
            Me.VlastnyBU = CenovaPonuka.VlastnyBU
        End If


        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PrenasatTextyNaDoklady Then
            If String.IsNullOrEmpty(Me.Poznamka) Then Me.Poznamka = CenovaPonuka.Poznamka
            If String.IsNullOrEmpty(Me.TextVrchny) Then Me.TextVrchny = CenovaPonuka.TextVrchny
            If String.IsNullOrEmpty(Me.TextSpodny) Then Me.TextSpodny = CenovaPonuka.TextSpodny
        End If

        'ZORADENIE POLIEK
        Dim lSorting As New DevExpress.Xpo.SortingCollection()
        lSorting.Add(New DevExpress.Xpo.SortProperty(NameOf(tPol.iPoradieRiadku), DevExpress.Xpo.DB.SortingDirection.Ascending))

        CenovaPonuka.Polozky.Sorting = lSorting
        ' Items are processed in the quote's line order, as set by the sorting above.
        For Each lzPolPonuka As tPolCPCD In CenovaPonuka.Polozky

            Dim lNovaPolOBJ = New tPolOPF(Me.Uow)

            lNovaPolOBJ.DokladOPF = Me
            lNovaPolOBJ.AplikacnaLogikaVypnuta = True
            ' Item logic stays off from here until the item is finished.
            lNovaPolOBJ.ImportPropertyFromPol(lzPolPonuka, True)
            If lTypDoklOpravny = True Then
                'Ked mam na fakture nastavene DPH 0% 
                lNovaPolOBJ.DphSadzba = lTypDphOpravny
                Dim vsetkyDesatinnyMiesta As eZaokruhlenie = DirectCast(DirectCast(Me.Polozky.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien
                Dim vsetkyDesatinnyMiestaCM As eZaokruhlenie = DirectCast(DirectCast(Me.Polozky.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZaokruhleniePredajnychCienCM
                ' With 0 % VAT the VAT-inclusive price equals the net price, rounded by the
                ' configured rounding for home and foreign currency.
                lNovaPolOBJ.CenaDph = Matematicke.Round2(lNovaPolOBJ.CenaBezDph, vsetkyDesatinnyMiesta)
                lNovaPolOBJ.CmCenaDph = Matematicke.Round2(lNovaPolOBJ.CmCenaBezDph, vsetkyDesatinnyMiestaCM)

            End If
            lNovaPolOBJ.DphPlnenie = Me.DajDphPlnenie(lNovaPolOBJ, True)

            lNovaPolOBJ.TagNum1 = lzPolPonuka.TagNum1
            'na ponuke bol P 
            If DataSpolFun.MaHodnotu(lzPolPonuka.Nazov) And lzPolPonuka.SkladKarta Is Nothing And lzPolPonuka.Katalog Is Nothing Then
                Piradkartu(lNovaPolOBJ, NaSklad, lzPolPonuka.SposobPriradenia, lzPolPonuka.Nazov)
            End If
            ' na polozke je katalog ale sklad nemam, podla katalogu sa vyriesi sklad 
            If lzPolPonuka.SkladKarta Is Nothing And lzPolPonuka.Katalog IsNot Nothing Then PiradkartuNaSklad(lNovaPolOBJ, NaSklad)

            If lNovaPolOBJ.SkladKarta IsNot Nothing Then
                ' Cards on the new items are told to ignore negative available and negative stock
                ' errors.
                lNovaPolOBJ.SkladKarta.IgnorujExceptionKartaZapornyDispStav = True
                lNovaPolOBJ.SkladKarta.IgnorujExceptionKartaZapornyStav = True
            End If
            lNovaPolOBJ.AplikacnaLogikaVypnuta = False
            Me.Polozky.Add(lNovaPolOBJ)
        Next
        ' Package lines are filled and totals recalculated with the currency-dependent routine, as
        ' in VytvorOBJPoDodavateloch.
        Me.NaplnObalPolozky(CenovaPonuka)

        If CudziaMena Then
            Me.PrepocetPoloziekKurz()
        Else
            Me.Prepocet()
        End If
        Me.EndEdit()
    End Sub

End Class
