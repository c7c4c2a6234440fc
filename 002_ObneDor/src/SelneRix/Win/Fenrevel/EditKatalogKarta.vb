' Edits either a catalog record or a stock card of one of several kinds in a single tabbed form,
' and a card's catalog is edited alongside the card itself. The constructor prepares the unit of
' work and calls InitProperties. That method completes a new card from a helper object, builds a
' one-item catalog collection for binding and initializes the basic panel. Every other tab panel
' is created lazily in PageInit. Tab changes and both save hooks first call
' PotvrdRozpisaneBindingy to push pending control edits into the objects. Text comparison makes
' string equality case-insensitive, so a PomParam of "predajneceny" still matches.
Option Compare Text

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Win.FwHtml
Imports DevExpress.XtraEditors

Namespace SelneRix.Win.Fenrevel
Public Class EditKatalogKarta
    'Prepinace z CEN
    Private prepniNaTabCeny As Boolean
    ''' <summary>
    ''' Purchase price passed to PrepniNaCeny, written to the catalog or to the card depending on
    ''' the store.
    ''' </summary>
    Private NovaNakupnaCena As Decimal
    ''' <summary>
    ''' Title stem set by ShownCharakter for the four card kinds only; for a catalog
    ''' NastavNadpisOkna uses its own text instead.
    ''' </summary>
    Private NadpisOkna As String
    ''' <summary>
    ''' True when InitProperties created a fresh catalog for a new card; PageInit then loads all
    ''' values after each tab initialization.
    ''' </summary>
    Private NovyKatalog As Boolean
    ''' <summary>
    ''' Kind used for the title. For an exact tKarta it comes from the catalog's Charakter in
    ''' ShownCharakter; otherwise it mirrors Charakter.
    ''' </summary>
    Public LokalCharakter As eCharakter
    Private ErrorProvider As bDXErrorProvider
    ''' <summary>
    ''' Holds only ObjektKatalog, so a card form has a binding source for catalog fields; when the
    ''' catalog is itself the edit object, BindingKatalog uses EditCollection instead.
    ''' </summary>
    Private EditCollectionKatalog As XPCollection
    ''' <summary>
    ''' Created together with the form, unlike the other tab panels, because InitProperties
    ''' initializes it and hooks its customs lookup before any tab exists; WithEvents lets its
    ''' ZmenaSkupiny event be handled below.
    ''' </summary>
    Public WithEvents oUpanelKatalogZaklUdaje As New uPanelKatalogZaklUdaje
    ''' <summary>
    ''' The panels below stay Nothing until their tab is first initialized in PageInit, hence the
    ''' null-conditional calls in ReInitPanels, PotvrdRozpisaneBindingy and Disposed.
    ''' </summary>
    Private oUpanelKatalogDoplUdaje As uPanelKatalogDoplUdaje
    Private oUpanelKatalogPopisy As uPanelKatalogPopisy
    Private UPanelPredajneCeny2 As uPanelPredajneCeny
    Private oUpanelKatalogOdpRecPol As uPanelKatalogOdpRecPol
    Private oUpanelKatalogNetBiz As uPanelKatalogNetBiz
    Private oUpanelKatalogEshopPopis As uPanelKatalogRichEdit
    Private oUpanelKatalogViacMj As uPanelKatalogViacMj
    Private oUpanelKatalogVykonNorm As uPanelKatalogVykonNorm
    Private RtFpanelPoznamka As RTFpanel
    Private uPanelGridKatalogVarianty As uPanelGridKatalogVariant
    Private uPanelGridKartaKomponent As uPanelGridKartaKomponent
    Private oPanelVyrobaSumar As uPanelKatalogVyrobaSumar
    Private oUpanelKatalogObrazky As PanelPreObrazky
    ''' <summary>
    ''' Tab requested through FormParam.PomParam. It stays Nothing when no FormParam is given, and
    ''' Nothing compares unequal to every tab name in Shown.
    ''' </summary>
    Private prepniNaZalozku As String

    ''' <summary>
    ''' Copied from the helper object when the new card receives both a VAT rate and a unit; when
    ''' True, FormClosing writes the final rate and unit Oids back to that helper object.
    ''' </summary>
    Public NepouzitPamatanuHodnotu As Boolean


    ''' <summary>
    ''' Kind of record being edited. Charakter maps each exact EditObject type to one value, so
    ''' Karta means a plain tKarta whose real kind comes from its catalog, and any other type yields
    ''' Nedefinovana.
    ''' </summary>
    Public Enum eCharakter
        Nedefinovana = 0
        Katalog = 1
        Karta = 2
        Skladova = 3
        Neskladova = 4
        Komisna = 5
        Obalova = 6
    End Enum

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Outside design mode, sets the unit-of-work period parameter and runs InitProperties. If
    ''' InitProperties raised Nepokracuj, the form closes at once. Otherwise it records the
    ''' requested tab, sets oPomocnyObjekt from the edit object and may ask for an EAN.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        If Not Systemove.IsDesignMode Then
            ' The period parameter is set before InitProperties, which creates and queries objects
            ' through EditUnitOfWork.
            EditUnitOfWork.ParamObjekt = New ParametreObdobiaPreUow(AplikaciaData.ROT.Obdobie, 12)
            InitProperties()
            BarSubItemFnc.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If

        ' Nepokracuj is raised by InitProperties when a new record falls into a locked year, so
        ' the form closes before any tab or EAN prompt.
        If Nepokracuj Then
            Me.Close()
        Else
            ' Only the three known PomParam values are kept and anything else clears the request;
            ' the match ignores case because of Option Compare Text.
            If EDP.FormParam IsNot Nothing Then
                If EDP.FormParam.PomParam = "PREDAJNECENY" Then
                    prepniNaZalozku = "PREDAJNECENY"
                ElseIf EDP.FormParam.PomParam = "DOPLNKOVEUDAJE" Then
                    prepniNaZalozku = "DOPLNKOVEUDAJE"
                ElseIf EDP.FormParam.PomParam = "DALSIEEANY" Then
                    prepniNaZalozku = "DALSIEEANY"
                Else
                    prepniNaZalozku = String.Empty
                End If
            End If

            ' Matches the exact runtime type, so for an unlisted type oPomocnyObjekt keeps its
            ' previous value. Each branch stores the same object, only cast to its own type.
            Select Case EditObject.GetType
                Case GetType(tKatalog)
                    oPomocnyObjekt = DirectCast(EditObject, tKatalog)
                Case GetType(tKarta)
                    oPomocnyObjekt = DirectCast(EditObject, tKarta)
                Case GetType(tKartaSkladova)
                    oPomocnyObjekt = DirectCast(EditObject, tKartaSkladova)
                Case GetType(tKartaKomis)
                    oPomocnyObjekt = DirectCast(EditObject, tKartaKomis)
                Case GetType(tKartaNeskladova)
                    oPomocnyObjekt = DirectCast(EditObject, tKartaNeskladova)
                Case GetType(tKartaObal)
                    oPomocnyObjekt = DirectCast(EditObject, tKartaObal)
            End Select

            ' Runs in the constructor, so the EAN prompt appears before the form itself;
            ' ZobrazOknoEan decides when it applies.
            ZobrazOknoEan()
        End If
    End Sub

    ''' <summary>
    ''' True if either the card or its catalog reports changes made after Shown. A missing card, as
    ''' in a catalog form, or a missing catalog counts as False. Counting starts when Shown sets
    ''' PocitatZmenyPoShown.
    ''' </summary>
    Public Overrides ReadOnly Property EditObjectMaZmenyPoShown As Boolean
        Get
            Return (ObjektKarta?.MaZmenyPoShown).GetValueOrDefault(False) Or (ObjektKatalog?.MaZmenyPoShown).GetValueOrDefault(False)
        End Get
    End Property


    ''' <summary>
    ''' Same application data object as AplikaciaData, cast to the SelneRix type to reach its
    ''' settings; CType throws if AplikaciaData is of another type.
    ''' </summary>
    Public ReadOnly Property ADE As AplikaciaDataSelnerix
        Get
            Return CType(AplikaciaData, AplikaciaDataSelnerix)
        End Get
    End Property

    ''' <summary>
    ''' Prepares a card form to open on the sales-price tab with a new purchase price, so EditObject
    ''' must be a tKarta. The document date always goes to the catalog's DatumPlatnostiCeny. The
    ''' prices and their validity date go to the catalog when the card's store is bound (Neviazany
    ''' False), or to the card itself when the store is unbound. Call it before the form is shown,
    ''' because Shown reads prepniNaTabCeny.
    ''' </summary>
    Public Sub PrepniNaCeny(ByVal lNovaCenaNAkupna As Decimal, ByVal lNovaCenaNakupnaON As Decimal, ByVal lDokladDatum As Date)
        prepniNaTabCeny = True
        NovaNakupnaCena = lNovaCenaNAkupna

        DirectCast(EditObject, tKarta).Katalog.DatumPlatnostiCeny = lDokladDatum

        If Not DirectCast(EditObject, tKarta).Sklad.Neviazany Then
            DirectCast(EditObject, tKarta).Katalog.CenaNakupBezDph = NovaNakupnaCena
            DirectCast(EditObject, tKarta).Katalog.CenaNakupBezDphOn = lNovaCenaNakupnaON
            DirectCast(EditObject, tKarta).Katalog.PlatnostCenaNakup = lDokladDatum
        Else
            DirectCast(EditObject, tKarta).CenaNakupBezDph = NovaNakupnaCena
            DirectCast(EditObject, tKarta).CenaNakupBezDphOn = lNovaCenaNakupnaON
            DirectCast(EditObject, tKarta).PlatnostCenaNakup = lDokladDatum
        End If
    End Sub

    Public Sub PrepniNaCeny(ByVal lNovaCenaNAkupna As Decimal)
    End Sub

    ''' <summary>
    ''' Catalog being edited: the edit object itself for a catalog, or the card's Katalog for every
    ''' card kind, and Nothing for an unrecognised type. Members read it each time rather than
    ''' caching it, so it follows the card's current Katalog, for example after
    ''' PriraditExistujuciKatalog.
    ''' </summary>
    Public ReadOnly Property ObjektKatalog As tKatalog
        Get
            Dim result As tKatalog

            Select Case Charakter
                Case eCharakter.Katalog
                    result = DirectCast(EditObject, tKatalog)
                Case eCharakter.Karta
                    result = DirectCast(EditObject, tKarta).Katalog
                Case eCharakter.Komisna
                    result = DirectCast(EditObject, tKartaKomis).Katalog
                Case eCharakter.Neskladova
                    result = DirectCast(EditObject, tKartaNeskladova).Katalog
                Case eCharakter.Obalova
                    result = DirectCast(EditObject, tKartaObal).Katalog
                Case eCharakter.Skladova
                    result = DirectCast(EditObject, tKartaSkladova).Katalog
                Case Else
                    result = Nothing
            End Select

            Return result
        End Get
    End Property

    ''' <summary>
    ''' Returns the edit object as tKarta for every kind except Katalog, and Nothing for a catalog,
    ''' so callers use ?. wherever the form may edit a catalog.
    ''' </summary>
    Public ReadOnly Property ObjektKarta As tKarta
        Get
            Dim result As tKarta = Nothing
            If Not Charakter = eCharakter.Katalog Then
                result = DirectCast(EditObject, tKarta)
            End If
            Return result
        End Get
    End Property

    ''' <summary>
    ''' Binding source for catalog fields: the main collection when the catalog is itself the edit
    ''' object, otherwise the single-item EditCollectionKatalog.
    ''' </summary>
    Public ReadOnly Property BindingKatalog As Object
        Get
            If TypeOf EditObject Is tKatalog Then
                Return EditCollection
            Else
                Return EditCollectionKatalog
            End If
        End Get
    End Property

    ''' <summary>
    ''' Binding source for card fields, including every tKarta subtype; for a catalog it is Nothing,
    ''' so PotvrdRozpisaneBindingy skips the card step.
    ''' </summary>
    Public ReadOnly Property BindingKarta As Object
        Get
            If TypeOf EditObject Is tKarta Then
                Return EditCollection
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Gives a new card the next PLU number, but only for an exact tKartaSkladova and only with the
    ''' ERP module flag. The highest existing CisloPLU is taken within the same store. When
    ''' DuplicitaPLUVsetkySklady is on, cv stays Nothing and the maximum covers every card. Example:
    ''' a highest PLU of 41 gives 42. When no card has a positive PLU, the maximum converts to 0 and
    ''' CisloPLU is cleared.
    ''' </summary>
    Private Sub DoplnNoveCisloPLU(in_UnitOfWorkSun As Fw.Data.UnitOfWorkSun, ByRef in_editObject As XPObjectObneDor, in_Sklad As tSklad)
        If in_editObject.GetType IsNot GetType(tKartaSkladova) Then
            Exit Sub
        End If

        If Not ADE.Nastavenia.Global.FenrevelModulyERP Then
            Exit Sub
        End If

        Dim maxplu As Integer
        Dim cv As CriteriaOperator

        If Not ADE.Nastavenia.GlobalOasis.DuplicitaPLUVsetkySklady Then
            cv = CriteriaOperator.Parse($"{NameOf(tKarta.Sklad)} = ?", in_Sklad.Oid)
        End If

        maxplu = in_UnitOfWorkSun.Evaluate(Of tKarta)(CriteriaOperator.Parse($"Max({NameOf(tKarta.CisloPLU)})"), cv)

        If maxplu > 0 Then
            DirectCast(in_editObject, tKarta).CisloPLU = maxplu + 1
        Else
            DirectCast(in_editObject, tKarta).CisloPLU = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Prepares the edited objects before any tab exists. In modes 0 and 3 it completes a new card
    ''' from the PomocnyObjektKarty passed in EDP; in other modes it only checks the year lock. It
    ''' then builds the catalog binding collection, wires the catalog's rename callback, initializes
    ''' the basic panel and the remaining panels, and finally tries to add the document's supplier.
    ''' </summary>
    Private Sub InitProperties()

        If Me.Charakter = eCharakter.Katalog Then
            BarBackgroundColor = EcoSun.Data.Konstanty.BackColorKatalog
        Else
            BarBackgroundColor = EcoSun.Data.Konstanty.BackColorKarty
        End If


        If EditMod = 0 Or EditMod = 3 Then
            ' Nothing is changed here unless the caller passed a PomocnyObjektKarty with an
            ' ObjectKartaSklad; a new card opened without one keeps whatever catalog and store it
            ' already has.
            If Not (EDP.PomocnyObjekt Is Nothing) Then
                If TypeOf EDP.PomocnyObjekt Is PomocnyObjektKarty Then
                    Dim p As PomocnyObjektKarty = EDP.PomocnyObjekt
                    Dim pomObj As ObjectKartaSklad = p.ObjectKartaSklad
                    If Not pomObj Is Nothing Then
                        NovyKatalog = pomObj.NovyKatalog
                        ' Three cases. A brand-new catalog is created in the edit unit of work and
                        ' numbered by VratNoveCislo unless NoveCislo is given. A copy keeps its
                        ' catalog but gets a fresh number derived from the current one. Otherwise
                        ' an existing catalog is looked up by Oid.
                        If pomObj.NovyKatalog Then
                            DirectCast(EditObject, tKarta).Katalog = New tKatalog(DirectCast(EditUnitOfWork, UnitOfWorkSelneRix))
                            DirectCast(EditObject, tKarta).Katalog.Charakter = pomObj.IDKarty
                            If pomObj.NoveCislo.IsEmpty() Then
                                DirectCast(EditObject, tKarta).Katalog.Cislo = tKarta.VratNoveCislo(pomObj.IDKarty, DirectCast(EditObject, XpoSelneRix).Uow, pomObj.Sklad)
                            Else
                                DirectCast(EditObject, tKarta).Katalog.Cislo = pomObj.NoveCislo
                            End If
                        ElseIf pomObj.KopiaKatalog Then
                            If pomObj.NoveCislo.IsEmpty() Then
                                DirectCast(EditObject, tKarta).Katalog.Cislo = tKarta.VratNoveCisloPreKopiu(DirectCast(EditObject, tKarta).Katalog.Cislo, pomObj.IDKarty, DirectCast(EditObject, XpoSelneRix).Uow)
                            Else
                                DirectCast(EditObject, tKarta).Katalog.Cislo = pomObj.NoveCislo
                            End If
                        Else
                            DirectCast(EditObject, tKarta).Katalog = DirectCast(EditUnitOfWork.FindObject(GetType(tKatalog), CriteriaOperator.Parse("Oid = ? ", pomObj.KartaKatalog)), tKatalog)
                        End If
                        ' The store, VAT rate and unit are fetched again by Oid in EditUnitOfWork,
                        ' so the card references objects of its own session rather than the
                        ' instances held by the helper.
                        DirectCast(EditObject, tKarta).Sklad = DirectCast(EditUnitOfWork.FindObject(GetType(tSklad), CriteriaOperator.Parse("Oid = ? ", pomObj.Sklad)), tSklad)

                        ' Both the VAT rate and the unit must be present; with only one of them
                        ' neither is copied and NepouzitPamatanuHodnotu stays False.
                        If pomObj.DphSadzba IsNot Nothing AndAlso pomObj.MJ IsNot Nothing Then
                            DirectCast(EditObject, tKarta).Katalog.DphSadzba = DirectCast(EditUnitOfWork.FindObject(GetType(tDphSadzba), CriteriaOperator.Parse("Oid = ? ", pomObj.DphSadzba.Oid)), tDphSadzba)
                            DirectCast(EditObject, tKarta).Katalog.MJ = DirectCast(EditUnitOfWork.FindObject(GetType(tMJ), CriteriaOperator.Parse("Oid = ? ", pomObj.MJ.Oid)), tMJ)

                            NepouzitPamatanuHodnotu = pomObj.NepouzitPamatanuHodnotu
                        End If

                        ' Clearing the data after use means a later form given the same helper
                        ' object does not apply it again.
                        p.ObjectKartaSklad = Nothing

                        With DirectCast(EditObject, tKarta)
                            ' For a stock card that is not a copy, the card type and the catalog's
                            ' goods group come from the store; a store without a group leaves the
                            ' catalog's group unchanged.
                            If .Skladova AndAlso Not NovyCopy Then
                                .Typ = .Sklad.TypKarty
                                If Not .Katalog Is Nothing AndAlso Not .Sklad.KartaSkupina Is Nothing Then
                                    .Katalog.KartaSkupina = .Sklad.KartaSkupina
                                End If
                            End If
                        End With

                        ' Runs last because it needs the store assigned above.
                        DoplnNoveCisloPLU(EditUnitOfWork, EditObject, DirectCast(EditObject, tKarta).Sklad)
                    End If
                End If
            End If
        Else
            ' A record without a catalog that is new and falls into a year locked for this
            ' application is refused. Nepokracuj makes the constructor close the form, and the
            ' early exit skips building the collections and panels.
            If ObjektKatalog Is Nothing AndAlso EditObject?.NovyZaznam AndAlso AplikaciaData.JeZamknutyRokPreAplikaciu(EditObject.ClassInfo) Then
                Info.Zakaz({$"Rok {AplikaciaData.Rok} je zamknutý"})
                Me.Nepokracuj = True
                Exit Sub
            End If
        End If

        Dim objCol As XPCollection
        If Not EditObject Is Nothing AndAlso TypeOf (EditObject) Is tKarta Then
            CType(EditObject, XpoSelneRixStav).ZmenaZEditForm = True
        End If
        ' Loading is disabled, so the collection holds only the one catalog added next instead of
        ' querying all catalogs; it backs BindingKatalog and the second error provider.
        objCol = New XPCollection(EditUnitOfWork, GetType(tKatalog), False)
        EditCollectionKatalog = objCol
        objCol.Add(ObjektKatalog)
        CType(ObjektKatalog, XpoSelneRixStav).ZmenaZEditForm = True
        ' The catalog calls this delegate when its name changes, which refreshes the window title.
        ObjektKatalog.VypisInfoZmenaNazvu = AddressOf VypisInfoZmenaNazvu

        ' Order matters: the basic panel must be initialized before its customs lookup is hooked
        ' and before InitPanels calls ReInitPanels on it.
        Me.oUpanelKatalogZaklUdaje.Inicializuj(Me)

        AddHandler oUpanelKatalogZaklUdaje.BLookUpEditColnySadzobnik.QueryPopUp, AddressOf BLookUpEditColnySadzobnik_QueryPopUp

        Me.InitPanels()

        PriradDodavatela()

    End Sub

    ''' <summary>
    ''' For a new card opened from the card grid of a purchase document (tDokladPE) that has an
    ''' organization, links that organization to the catalog as a supplier. Nothing is added when a
    ''' relation to the same Oid already exists. The new relation becomes the main supplier only
    ''' when none is set yet.
    ''' </summary>
    Private Sub PriradDodavatela()

        'Ak to je novy katalog/karta
        If Not EditMod = 0 Then Exit Sub

        Dim gridkarta As GridKarta = TryCast(Me.ParentPanel?.ParentForm, GridKarta)
        If gridkarta Is Nothing Then Exit Sub

        Dim dok As tDoklad = gridkarta.ParentDoklad

        'Ak doklad nie je FP
        Dim dokPE As tDokladPE = TryCast(dok, tDokladPE)
        If dokPE Is Nothing Then Exit Sub
        If dokPE.Organizacia Is Nothing Then Exit Sub

        If Me.ObjektKatalog.Dodavatelia.Cast(Of tOrganizaciaRelacia) _
                .Where(Function(x) x.Organizacia.Oid = dokPE.Organizacia.Oid).Count = 0 Then


            Dim newRelacia = New tOrganizaciaRelacia(EditUnitOfWork)
            newRelacia.Katalog = ObjektKatalog
            ' The organization is fetched into EditUnitOfWork so that the new relation and the
            ' catalog share one session.
            newRelacia.Organizacia = EditUnitOfWork.GetObjectByOid(Of tOrganizacia)(dokPE.Organizacia)
            Me.ObjektKatalog.Dodavatelia.Add(newRelacia)

            If Me.ObjektKatalog.HlavnyDodavatel Is Nothing Then
                Me.ObjektKatalog.HlavnyDodavatel = newRelacia
            End If
        End If

    End Sub

    ''' <summary>
    ''' Always returns True; the call exists only to refresh the title.
    ''' </summary>
    Private Function VypisInfoZmenaNazvu() As Boolean
        NastavNadpisOkna()
        Return True
    End Function

    ''' <summary>
    ''' Catalog number and name as one text, or an empty string when there is no catalog, so the
    ''' title then omits that part.
    ''' </summary>
    Private ReadOnly Property NazovKarty() As String
        Get
            Dim ObjektKat = Me.ObjektKatalog
            If ObjektKat IsNot Nothing Then
                Return ObjektKat.CisloNazov
            End If
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Builds the caption as stem, catalog part, then store part. Example: a stock card in store 5
    ''' with CisloNazov "A1 Bolt" gives "Skladová karta - A1 Bolt (sklad 5)". A catalog never gets
    ''' the store part. A card without a store still gets the store suffix, with an empty number.
    ''' </summary>
    Public Sub NastavNadpisOkna()
        Dim Hlavna As String
        Dim Cast1 As String = ""
        Dim Cast2 As String = String.Empty

        If Me.LokalCharakter = eCharakter.Katalog Then
            Hlavna = "Katalóg"
        Else
            Hlavna = Me.NadpisOkna
            Dim Sklad As tSklad = Me.ObjektKarta?.Sklad
            Cast1 = String.Format(" (sklad {0})", Sklad?.Cislo)
        End If

        Dim defCisloNazov = NazovKarty
        If Not String.IsNullOrEmpty(defCisloNazov) Then
            Cast2 = String.Format(" - {0}", defCisloNazov)
        End If

        Me.Text = Hlavna & Cast2 & Cast1
        Me.BarStaticItemNadpis.Caption = Me.Text
    End Sub

    ''' <summary>
    ''' Base initialization runs first, then the kind and panel refresh, then the title, which
    ''' depends on the NadpisOkna set by ShownCharakter.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()
        ReInitPanels()

        Me.NastavNadpisOkna()
    End Sub

    ''' <summary>
    ''' Resolves LokalCharakter and the title stem. An exact tKarta takes its kind from its
    ''' catalog's Charakter; a catalog Charakter outside the four listed keeps the previous
    ''' LokalCharakter. Catalogs get no NadpisOkna here.
    ''' </summary>
    Public Sub ShownCharakter()
        If Me.Charakter = eCharakter.Karta Then
            Select Case DirectCast(Me.EditObject, tKarta).Katalog.Charakter
                Case eCharakterKarty.Skladová
                    Me.LokalCharakter = eCharakter.Skladova
                Case eCharakterKarty.Obal
                    Me.LokalCharakter = eCharakter.Obalova
                Case eCharakterKarty.Komis
                    Me.LokalCharakter = eCharakter.Komisna
                Case eCharakterKarty.Neskladová
                    Me.LokalCharakter = eCharakter.Neskladova
            End Select

        Else
            Me.LokalCharakter = Me.Charakter
        End If
        Select Case Me.LokalCharakter
            Case eCharakter.Skladova
                Me.NadpisOkna = "Skladová karta"
            Case eCharakter.Obalova
                Me.NadpisOkna = "Obalová karta"
            Case eCharakter.Komisna
                Me.NadpisOkna = "Komisná karta"
            Case eCharakter.Neskladova
                Me.NadpisOkna = "Neskladová karta"
        End Select
    End Sub

    ''' <summary>
    ''' Called from InitPanels and after a catalog swap; panels not yet created are skipped.
    ''' </summary>
    Private Sub ReInitPanels()
        Me.ShownCharakter()
        Me.oUpanelKatalogZaklUdaje?.ReInitPanels()
        Me.oUpanelKatalogDoplUdaje?.ReInitPanels()
    End Sub

    ''' <summary>
    ''' Tells whether any card in the edit unit of work points to this catalog. In modes 0 and 3 it
    ''' returns False without running the query.
    ''' </summary>
    Public Function NachadzaSaKarty() As Boolean
        Dim result = False
        If EditMod <> 0 And Not EditMod = 3 Then
            Dim katOid = ObjektKatalog.Oid
            Dim KartyQuery = New XPQuery(Of tKarta)(EditUnitOfWork)
            result = (From karta In KartyQuery Where karta.Katalog.Oid = katOid Select karta.Oid).Count > 0
        End If
        Return result
    End Function

    ''' <summary>
    ''' Tests the exact type rather than using TypeOf, so only the six listed types map to a value
    ''' and any other subclass yields Nedefinovana.
    ''' </summary>
    Public ReadOnly Property Charakter() As eCharakter
        Get
            Dim lCharakterKatalog As eCharakter = eCharakter.Nedefinovana

            Select Case EditObject.GetType
                Case GetType(tKatalog)
                    lCharakterKatalog = eCharakter.Katalog
                Case GetType(tKarta)
                    lCharakterKatalog = eCharakter.Karta
                Case GetType(tKartaSkladova)
                    lCharakterKatalog = eCharakter.Skladova
                Case GetType(tKartaKomis)
                    lCharakterKatalog = eCharakter.Komisna
                Case GetType(tKartaNeskladova)
                    lCharakterKatalog = eCharakter.Neskladova
                Case GetType(tKartaObal)
                    lCharakterKatalog = eCharakter.Obalova
            End Select

            Return lCharakterKatalog
        End Get
    End Property

    ''' <summary>
    ''' Binds a lookup to a catalog member: ParentObject is the current catalog, and DetailMember
    ''' names the member to edit.
    ''' </summary>
    Private Sub InitLookUpCol(ByRef bLookUp As bLookUpEditXno, ByVal lPoleTabulky As String)
        bLookUp.ParentObject = ObjektKatalog
        bLookUp.DetailMember = lPoleTabulky
    End Sub

    ''' <summary>
    ''' At load, applies the kind-dependent switches of the supplementary panel and refreshes both
    ''' main panels. Cards also get an error provider bound to the single-catalog collection, so
    ''' errors on catalog fields show on the form.
    ''' </summary>
    Private Sub EditKatalog_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        If Not Me.DesignMode Then

            ZmenOnPodlaCharakteru()
            Me.oUpanelKatalogZaklUdaje?.ReInitPanels()
            Me.oUpanelKatalogDoplUdaje?.ReInitPanels()

            If Not Charakter = eCharakter.Katalog Then
                InitErrorProviderSecond(EditCollectionKatalog)
            End If

            Me.BXtraTabPageKomponenty.Text = "Komponenty"

        End If

    End Sub

    ''' <summary>
    ''' Sets tab visibility from module switches, the Mini licence and user rights. The
    ''' production-related tabs need both the module and a non-Mini licence, and components and
    ''' production summary appear only for exact stock or non-stock cards. The sales-price tab is
    ''' only ever hidden here, when the user's right to see sales prices is Nepovolene.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility

        BXtraTabPageViacMJ.Visibility = ZobrazenieZalozkySPriemernymiCenami()

        Dim zobrazVyrobu As Boolean = AplikaciaData.DajViditelnost("FenrevelModulyVyroba") And Not Licencie.Mini
        BXtraTabPageVN.Visibility = zobrazVyrobu

        BXtraTabPageVarianty.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyVarianty") And Not Licencie.Mini

        BXtraTabPageOdpRecyPopl.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyOdpadRecykPopl") And Not Licencie.Mini

        BXtraTabPageCenniky.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyIndCenn") And Not Licencie.Mini

        If Me.Charakter = eCharakter.Skladova Or Me.Charakter = eCharakter.Neskladova Then
            Me.BXtraTabPageKomponenty.Visibility = zobrazVyrobu
            Me.BXtraTabPageVyrobaSumar.Visibility = zobrazVyrobu
        Else
            Me.BXtraTabPageKomponenty.Visibility = False
            Me.BXtraTabPageVyrobaSumar.Visibility = False
        End If

        TabPagePrilohy.Visibility = Not Licencie.Mini

        Me.BXtraTabPageParametre.Visibility = Not Licencie.Mini

        Me.BXtraTabPageNetBiz.Visibility = Not Licencie.Mini
        Me.BXtraTabPagePopisy.Visibility = Not Licencie.Mini

        If AplikaciaData.AktualnyUzivatel.Pristup("VidietPredajneCeny") = ePristup.Nepovolene Then
            Me.BXtraTabPagePredajCeny.Visibility = False
        End If
    End Sub

    ''' <summary>
    ''' Starts change counting for the catalog, then picks the first tab. Modes 0 and 3 always open
    ''' the basic tab with focus on the number field and may take the date from the parent document.
    ''' Other modes adjust the production tabs by card type and honour a requested tab, with the
    ''' price flag taking precedence over prepniNaZalozku.
    ''' </summary>
    Private Sub EditKatalog_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        If ObjektKatalog IsNot Nothing Then
            ObjektKatalog.PocitatZmenyPoShown = True
            Me.ObjektKatalog.NerobGetPropertyError = False
        End If

        If EditMod = 0 Or EditMod = 3 Then
            Me.BXtraTabControl1.SelectedTabPage = BXtraTabPageZakladneUdaje
            NastavActiveControlPreZakladne()
            NastavDatumPodlaDokladu()
        Else
            menimTypKart()

            If Me.prepniNaTabCeny Or prepniNaZalozku = "PREDAJNECENY" Then
                Me.BXtraTabControl1.SelectedTabPage = BXtraTabPagePredajCeny
                Call NastavActiveControlPreCeny()

            ElseIf prepniNaZalozku = "DOPLNKOVEUDAJE" Then
                Me.BXtraTabControl1.SelectedTabPage = BXtraTabPageDoplnUdaj

            ElseIf prepniNaZalozku = "DALSIEEANY" Then

                Me.BXtraTabControl1.SelectedTabPage = BXtraTabPageZakladneUdaje

                ' Opens the catalog's list of additional EAN codes modally over the basic tab.
                Dim frm = New frmVyberZGridu(GetType(tEANKarty), Me.ObjektKatalog, "EANy", AplikaciaWin, "Ďalšie EAN kódy", Nothing, Nothing)
                frm.ShowDialog(Me)

            End If

        End If
    End Sub

    ''' <summary>
    ''' For a new card opened from a GridKarta that has a parent document, sets the card's
    ''' introduction date to that document's date. Each absent link (mode, parent panel, form,
    ''' document) ends the method quietly. The document is cast to tDokladFenrevelShop.
    ''' </summary>
    Private Sub NastavDatumPodlaDokladu()
        If EditMod <> 0 Then Exit Sub
        If Me.ParentPanel Is Nothing Then Exit Sub
        Dim parentform As Form = Me.ParentPanel.FindForm
        If parentform Is Nothing Then Exit Sub
        If TypeOf (parentform) IsNot GridKarta Then Exit Sub
        Dim gridform = DirectCast(parentform, GridKarta)
        If gridform.ParentDoklad Is Nothing Then Exit Sub

        DirectCast(EditObject, tKarta).DatumZavedenia = DirectCast(gridform.ParentDoklad, tDokladFenrevelShop).Datum

    End Sub

    ''' <summary>
    ''' Shows the components and production-summary tabs by card type. Stock and packaging cards
    ''' need type Výrobok plus either production module; non-stock cards need type VyrobokN.
    ''' ObsahujeSuvisiace overrides both, showing components and hiding the summary. Example: a
    ''' Výrobok stock card with related items ends with components visible and the summary hidden.
    ''' Catalogs and commission cards are left untouched.
    ''' </summary>
    Public Sub menimTypKart()
        If TypeOf (EditObject) Is tKartaSkladova OrElse TypeOf (EditObject) Is tKartaObal Then

            If DirectCast(EditObject, tKarta).Typ = eTypKarty.Výrobok And (ADE.Nastavenia.Global.FenrevelModulyVyroba Or ADE.Nastavenia.Global.FenrevelModulyRozsirenaVyroba) Then
                Me.BXtraTabPageKomponenty.PageVisible = True
                Me.BXtraTabPageVyrobaSumar.PageVisible = True
            Else
                Me.BXtraTabPageKomponenty.PageVisible = False
                Me.BXtraTabPageVyrobaSumar.PageVisible = False
            End If
            If DirectCast(EditObject, tKarta).ObsahujeSuvisiace Then
                Me.BXtraTabPageKomponenty.PageVisible = True
                Me.BXtraTabPageVyrobaSumar.PageVisible = False
            End If
        ElseIf TypeOf (EditObject) Is tKartaNeskladova Then
            Select Case DirectCast(EditObject, tKarta).Typ
                Case eTypKarty.VyrobokN
                    Me.BXtraTabPageKomponenty.PageVisible = True
                    Me.BXtraTabPageVyrobaSumar.PageVisible = True
                Case Else
                    Me.BXtraTabPageKomponenty.PageVisible = False
                    Me.BXtraTabPageVyrobaSumar.PageVisible = False
            End Select
            If DirectCast(EditObject, tKarta).ObsahujeSuvisiace Then
                Me.BXtraTabPageKomponenty.PageVisible = True
                Me.BXtraTabPageVyrobaSumar.PageVisible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Skipped in design mode; the provider belongs to this form and is disposed in Disposed.
    ''' </summary>
    Private Sub InitErrorProviderSecond(ByVal lEditCollection As XPBaseCollection)
        If Systemove.IsDesignMode Then Exit Sub
        ErrorProvider = New bDXErrorProvider(AplikaciaData)
        CType(ErrorProvider, DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider).ContainerControl = Me
        CType(ErrorProvider, DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider).DataSource = lEditCollection
    End Sub

    Public Sub ZmenOnPodlaCharakteru()
        Me.oUpanelKatalogDoplUdaje?.ZmenOnPodlaCharakteru()
    End Sub

    ''' <summary>
    ''' Replaces the card's catalog with an existing one. Binding is suspended so controls do not
    ''' read the half-swapped state. The old catalog is reset and removed, and DropChanges discards
    ''' every pending change of its unit of work, not only the catalog's. The new catalog is then
    ''' added to the single-item collection and made current. ResumeBinding runs in Finally so the
    ''' form is not left frozen after an error. Prices, panels, title and group layout are refreshed
    ''' afterwards.
    ''' </summary>
    Public Sub PriraditExistujuciKatalog(ByVal Katalog As tKatalog)

        With Me.BindingContext(BindingKatalog)
            .EndCurrentEdit()
            .SuspendBinding()
            Try
                Me.ObjektKatalog.VynulujVsetkyProperty()
                Me.EditCollectionKatalog.Remove(Me.ObjektKatalog)
                Me.ObjektKatalog.Uow.DropChanges()

                CType(Me.EditObject, tKarta).Katalog = Katalog

                Me.EditCollectionKatalog.Add(Me.ObjektKatalog)
                Me.BindingContext(EditCollectionKatalog).Position = Me.EditCollectionKatalog.IndexOf(Me.ObjektKatalog)
            Finally
                .ResumeBinding()
            End Try
        End With

        Me.UPanelPredajneCeny2?.RefreshCien()
        Me.ReInitPanels()
        Me.NastavNadpisOkna()

        Me.oUpanelKatalogZaklUdaje?.DesignSkupinaKatalog()

    End Sub

    ''' <summary>
    ''' Finds a catalog with the given number that can be introduced into the card's store. It must
    ''' have the same Charakter as the current catalog, match the variant criteria and have no card
    ''' yet in this store; inside the [&lt;tKarta&gt;] join, ^ refers to the outer catalog. Returns
    ''' Nothing when none matches.
    ''' </summary>
    Public Function VratKatalog(ByVal Cislo As String) As tKatalog
        Dim result As tKatalog = Nothing
        Dim sklad = DirectCast(EditObject, tKarta).Sklad

        Dim criteria = CriteriaOperator.Parse(
             "Not [<tKarta>][^.Oid = Katalog.Oid And Sklad.Oid = ?]", sklad.Oid)

        Dim charakterCriteria = CriteriaOperator.Parse($"{NameOf(tKatalog.Charakter)} = ?", ObjektKatalog.Charakter)

        Dim cisloCriteria = CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ?", Cislo)

        result = EditUnitOfWork.FindObject(Of tKatalog)(CriteriaOperator.And(criteria, charakterCriteria, cisloCriteria, tKatalog.VariantCriteria(AplikaciaData)))
        Return result
    End Function

    ''' <summary>
    ''' Uses the same filter as VratKatalog, but the user picks the catalog in a selection grid. The
    ''' chosen row is reloaded by key into EditUnitOfWork. Cancelling or selecting nothing returns
    ''' Nothing.
    ''' </summary>
    Public Function VratKatalogGrid() As tKatalog
        Dim result As tKatalog = Nothing
        Dim sklad = DirectCast(EditObject, tKarta).Sklad
        Dim GridKatalogPar As GridFormParametre = New GridFormParametre

        Dim criteria = CriteriaOperator.Parse(
             "Not [<tKarta>][^.Oid = Katalog.Oid And Sklad.Oid = ?]", sklad.Oid)

        Dim Charakter = CriteriaOperator.Parse($"{NameOf(tKatalog.Charakter)} = ?", ObjektKatalog.Charakter)


        GridKatalogPar.RezimFormu = 0
        GridKatalogPar.PanelRezim = ePanelRezim.PS_VYBER

        GridKatalogPar.Criteria = GroupOperator.Combine(GroupOperatorType.And, criteria, Charakter, tKatalog.VariantCriteria(AplikaciaData))

        Dim Vyber As GridKatalogVyber = New GridKatalogVyber(AplikaciaWin, GridKatalogPar)
        Vyber.Text = $"Katalóg - výberte kartu ktorá sa zavedie do skladu: {sklad.Cislo} - {sklad.Nazov}"

        Dim vysledok = Vyber.ShowDialog()
        If vysledok = DialogResult.OK And Not Vyber.GridPanel.VybranyObject Is Nothing Then
            result = EditUnitOfWork.GetObjectByKey(Of tKatalog)(Vyber.GridPanel.VybranyObject.Oid)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Asks about a duplicate EAN only when PovolitDuplicityEAN is on, and answering No stops the
    ''' save before base validation runs. With the option off, this override asks nothing. The
    ''' Tabulky argument is not passed on: base validation always receives Nothing.
    ''' </summary>
    Protected Overrides Function ValidaciaDat(Optional Tabulky() As Type = Nothing) As Boolean
        Dim otazkaText = DajOtazkuDuplicity(ObjektKatalog)

        If ADE.Nastavenia.GlobalOasis.PovolitDuplicityEAN Then
            If Not otazkaText Is String.Empty Then
                If Info.Yn({otazkaText & ", chcete ho aj napriek tomu uložiť?"}) Then
                    'Nothing, pokracuj
                Else
                    Return False
                End If
            End If
        End If

        Return MyBase.ValidaciaDat(Nothing)
    End Function

    ''' <summary>
    ''' Returns a message for the first duplicate found, or an empty string when the EAN is empty or
    ''' unique. Checks run in order: the main EAN of another catalog (own Oid excluded), then the
    ''' additional EAN table when ViacEAN is on, then the EANs of secondary units with Typ MJ.
    ''' </summary>
    Private Function DajOtazkuDuplicity(ByVal katalog As tKatalog) As String
        With katalog
            Dim uow = .Uow

            If .EAN.IsEmpty() Then Return String.Empty

            'Hlavne, vedlajšie EAN-y (v karte)
            Dim existujuceEAN = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse($"({NameOf(tKatalog.EAN)} = ?) And ({NameOf(tKatalog.Oid)} <> ?)", .EAN, .Oid))
            If existujuceEAN IsNot Nothing Then
                Return $"Duplicitný hlavný EAN (nájdené, katalóg: ""{existujuceEAN.CisloNazov}"")"
            End If

            'Hlavne, vedlajšie EAN-y (v dalsich_ean)
            If .oAplikaciaData.Nastavenia.GlobalOasis.ViacEAN Then
                Dim existujuceEANvDalsich = uow.FindObject(Of tEANKarty)(CriteriaOperator.Parse($"{NameOf(tEANKarty.Ean)} = ?", .EAN))
                If existujuceEANvDalsich IsNot Nothing Then
                    Return $"Duplicitný hlavný EAN (v ďalších EAN nájdené, katalóg: ""{existujuceEANvDalsich.Katalog.CisloNazov}"")"
                End If
            End If

            Dim existujuceMJ = katalog.Uow.FindObject(Of tMjPV)(CriteriaOperator.Parse($"{NameOf(tMjPV.Ean)} = ? And {NameOf(tMjPV.Typ)} = ?", katalog.EAN, eTypMJ.MJ))
            If existujuceMJ IsNot Nothing Then
                Return $"Duplicitný hlavný EAN (v EAN-och vedľajších merných jednotiek nájdená zhoda, katalóg: ""{existujuceMJ.Katalog.CisloNazov}"", balenie: ""{existujuceMJ.MJ.Kod}"")"
            End If

        End With
        Return String.Empty
    End Function

    ''' <summary>
    ''' Builds each tab's panel when the tab is first initialized, so unvisited tabs cost nothing
    ''' and their fields stay Nothing. After the tab-specific branch, all values are loaded for a
    ''' new catalog or a catalog record. The page's controls are also disabled when the catalog
    ''' forbids creating (new mode) or saving (edit mode).
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        If page Is BXtraTabPageZakladneUdaje Then
            page.AddUserControl(Me.oUpanelKatalogZaklUdaje, LayNew)
        ElseIf page Is Me.BXtraTabPageDoplnUdaj Then
            Me.oUpanelKatalogDoplUdaje = New uPanelKatalogDoplUdaje()
            Me.oUpanelKatalogDoplUdaje.Inicializuj(Me)
            page.AddUserControl(Me.oUpanelKatalogDoplUdaje, LayNew)

            'Modifikujem popis polja - pridavam key combination na sipku ( N )
            Me.oUpanelKatalogDoplUdaje.LayoutControlItem8.Text = Me.oUpanelKatalogDoplUdaje.LayoutControlItem8.Text.Replace(" N", "")
            ' The suffix is stripped first and added back only for an unbound store with unbound
            ' quantity discounts, so repeated initialization never doubles it. For a catalog,
            ' ObjektKarta is Nothing and the condition is false.
            If ADE.Nastavenia.GlobalOasis.NeviazaneMnozstevneZlavy AndAlso ObjektKarta?.Sklad.Neviazany Then
                Me.oUpanelKatalogDoplUdaje.LayoutControlItem8.Text = Me.oUpanelKatalogDoplUdaje.LayoutControlItem8.Text & " N"
            End If

        ElseIf page Is Me.BXtraTabPageOdpRecyPopl Then
            Me.oUpanelKatalogOdpRecPol = New uPanelKatalogOdpRecPol()
            Me.oUpanelKatalogOdpRecPol.Inicializuj(Me)
            page.AddUserControl(Me.oUpanelKatalogOdpRecPol, LayNew)
        ElseIf page Is Me.BXtraTabPageNetBiz Then
            Me.oUpanelKatalogNetBiz = New uPanelKatalogNetBiz()
            Me.oUpanelKatalogNetBiz.Inicializuj(Me)
            page.AddUserControl(Me.oUpanelKatalogNetBiz, LayNew)
        ElseIf page Is Me.BXtraTabPageEshopPopis Then
            Me.oUpanelKatalogEshopPopis = New uPanelKatalogRichEdit()
            Me.oUpanelKatalogEshopPopis.Inicializuj(Me)
            page.AddUserControl(Me.oUpanelKatalogEshopPopis, LayNew)
        ElseIf page Is Me.BXtraTabPagePredajCeny Then
            Me.UPanelPredajneCeny2 = New uPanelPredajneCeny()
            UPanelPredajneCeny2.Nabinduj(Me)
            Call NastavActiveControlPreCeny()

            ' One-time refresh requested by PrepniNaCeny; clearing the flag keeps later
            ' initializations from repeating it.
            If Me.prepniNaTabCeny Then
                Me.UPanelPredajneCeny2.RefreshCeny("9b")
                Me.prepniNaTabCeny = False
            End If

            page.AddUserControl(Me.UPanelPredajneCeny2, LayNew)
        ElseIf page Is Me.BXtraTabPageViacMJ Then
            oUpanelKatalogViacMj = New uPanelKatalogViacMj
            oUpanelKatalogViacMj.Inicializuj(Me)
            page.AddUserControl(oUpanelKatalogViacMj, LayNew)
        ElseIf page Is Me.BXtraTabPageVN Then
            oUpanelKatalogVykonNorm = New uPanelKatalogVykonNorm()
            oUpanelKatalogVykonNorm.Inicializuj(Me)
            page.AddUserControl(oUpanelKatalogVykonNorm, LayNew)
            oUpanelKatalogVykonNorm.UPanelGridVykonovaNorma1.oStlpceHelper.ZistiaZapniSumary()
        ElseIf page Is Me.BXtraTabPageVarianty Then

            uPanelGridKatalogVarianty = New uPanelGridKatalogVariant()
            uPanelGridKatalogVarianty.DC_Postfix = "VAR"

            ' Variants open in EditKatalogVariant unless LorreRex is set, then in this form.
            Dim x = GetType(EditKatalogVariant)
            If ADE.SpolocneAppData.LorreRex Then
                x = GetType(EditKatalogKarta)
            End If

            uPanelGridKatalogVarianty.InitAsChildEdit(Me.ObjektKatalog,
                                                      "Varianty",
                                                      x,
                                                      Me.AplikaciaWin,
                                                      True,
                                                      Nothing,
                                                      True)
            page.AddPanel(uPanelGridKatalogVarianty, LayNew)
        ElseIf page Is Me.BXtraTabPagePohyby Then

            Dim UpanelSklPohyby As New uPanelGridKartaPohyby With {
                .DC_Postfix = "SKL",
                .NechcemNovyDvojklik = True,
                .NieBaseGridDvojklik = True,
                .OpravaDisabled = True,
                .NechcemEditEnter = True
            }

            ' A form opened from the card grid lists the movements of this card; otherwise it
            ' lists the movements of the whole catalog.
            If TypeOf ParentPanel Is uPanelGridKarta Then
                '## Panel pohybov na karte
                UpanelSklPohyby.InitAsChildEdit(Me.ObjektKarta,
                                        "PolozkyFS",
                                        Nothing,
                                        Me.AplikaciaWin,
                                        True,
                                        Nothing,
                                        True)

            Else
                '## Panel Pohybov na katalógu
                UpanelSklPohyby.InitAsChildEdit(Me.ObjektKatalog,
                                                    "PolozkyFS",
                                                    Nothing,
                                                    Me.AplikaciaWin,
                                                    True,
                                                    Nothing,
                                                    True)
            End If


            UpanelSklPohyby.SchovajToolbar(False)
            UpanelSklPohyby.BarEditItemFA.Enabled = False
            page.AddPanel(UpanelSklPohyby, LayNew)
        ElseIf page Is BXtraTabPageCenniky Then
            Dim uPanelGrid As New uPanelGrid
            uPanelGrid.SkrytAZakazatEditTlacitka()
            page.AddPanel(uPanelGrid, LayNew)

            ' Same card-or-catalog choice as on the movements tab.
            If TypeOf ParentPanel Is uPanelGridKarta Then
                uPanelGrid.InitAsChildEdit(ObjektKarta,
                                           "Cenniky",
                                           Nothing,
                                           AplikaciaWin,
                                           True,
                                           Nothing,
                                           True)
            Else
                uPanelGrid.InitAsChildEdit(ObjektKatalog,
                                           "Cenniky",
                                           Nothing,
                                           AplikaciaWin,
                                           True,
                                           Nothing,
                                           True)
            End If

        ElseIf page Is TabPagePrilohy Then
            Dim PanelPrilohy = New uPanelGridFileSelneRix
            page.AddPanel(PanelPrilohy, LayNew)
            PanelPrilohy.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is Me.BXtraTabPageKomponenty Then
            ' Catalogs get no components panel; the postfix is set only for stock and non-stock
            ' cards.
            If TypeOf (Me.EditObject) Is tKatalog = False Then
                Me.uPanelGridKartaKomponent = New uPanelGridKartaKomponent()
                If Me.Charakter = eCharakter.Skladova Then
                    Me.uPanelGridKartaKomponent.DC_Postfix = "SKL"
                Else
                    If Me.Charakter = eCharakter.Neskladova Then
                        Me.uPanelGridKartaKomponent.DC_Postfix = "NESKL"
                    End If
                End If
                Me.uPanelGridKartaKomponent.InitAsChildEdit(CType(Me.EditObject, tKarta), "Komponenty", GetType(EditKartaKomponent), Me.AplikaciaWin, True, Nothing, True)
                page.AddPanel(Me.uPanelGridKartaKomponent, LayNew)
                Me.uPanelGridKartaKomponent.DovolKopirovat()
                Me.uPanelGridKartaKomponent.oStlpceHelper.ZistiaZapniSumary()

            End If
        ElseIf page Is Me.BXtraTabPageVyrobaSumar Then
            ' The panel is only created here; it is filled with data on each visit in
            ' SelectedPageChanged.
            If TypeOf EditObject Is tKarta Then
                oPanelVyrobaSumar = New uPanelKatalogVyrobaSumar()
                page.AddUserControl(oPanelVyrobaSumar, LayNew)
            End If
        ElseIf page Is Me.BXtraTabPagePoznamka Then
            RtFpanelPoznamka = New RTFpanel
            ' A card binds the note through its catalog path, so the note is always stored on the
            ' catalog.
            If TypeOf (Me.EditObject) Is tKatalog Then
                BindXpoRtfPanel(RtFpanelPoznamka, "Poznamka")
            Else
                BindXpoRtfPanel(RtFpanelPoznamka, "Katalog.Poznamka")
            End If
            page.AddUserControl(RtFpanelPoznamka, Nothing)
        ElseIf page Is Me.BXtraTabPagePopisy Then
            Me.oUpanelKatalogPopisy = New uPanelKatalogPopisy()
            Me.oUpanelKatalogPopisy.Inicializuj(Me)
            page.AddUserControl(Me.oUpanelKatalogPopisy, LayNew)
        ElseIf page Is Me.BXtraTabPageObrazky Then

            Dim TypOwnerStr As Type
            Dim OwnerName As String = String.Empty

            ' Every card kind stores images with owner type tKarta and differs only in the label;
            ' anything else, a catalog included, uses tKatalog.
            Select Case Me.EditObject.GetType
                Case GetType(tKarta), GetType(tKartaSkladova)
                    TypOwnerStr = GetType(tKarta)
                    OwnerName = "Skladová karta"
                Case GetType(tKartaNeskladova)
                    TypOwnerStr = GetType(tKarta)
                    OwnerName = "Neskladová karta"
                Case GetType(tKartaObal)
                    TypOwnerStr = GetType(tKarta)
                    OwnerName = "Obalová karta"
                Case GetType(tKartaKomis)
                    TypOwnerStr = GetType(tKarta)
                    OwnerName = "Komisná karta"
                Case Else
                    TypOwnerStr = GetType(tKatalog)
                    OwnerName = "Katalogová karta"
            End Select

            Dim obrazkovyHelper As FwObrazkovyHelper
            obrazkovyHelper = New ObrazkovyHelperKarty(AplikaciaWin, Me.ParentPanel, Me.EditObject, True, TypOwnerStr)
            oUpanelKatalogObrazky = New PanelPreObrazky()
            obrazkovyHelper.InitAsPanelObrazkov(oUpanelKatalogObrazky, "Karty", OwnerName, True, Me.AplikaciaWin.AplikaciaData.NastaveniaFw.Global.CestaPreObrazky, Me.ADE.Nastavenia.GlobalOasis.CestaPreEditorHTML, -1)
            obrazkovyHelper.ZapniVypniObrazky(True)
            page.AddUserControl(oUpanelKatalogObrazky, Nothing)
        ElseIf page Is Me.BXtraTabPageParametre Then
            Dim uPanelGridKartaParam = New uPanelGridParameterPolozka
            page.AddPanel(uPanelGridKartaParam, LayNew)
            uPanelGridKartaParam.InitAsChildEdit(Me.EditObject,
                                            "Parametre",
                                            Nothing,
                                            Me.AplikaciaWin,
                                            True,
                                            Nothing,
                                            True)
            uPanelGridKartaParam.InitColumns()
            If TypeOf uPanelGridKartaParam Is uPanelGridParameterPolozka Then
                uPanelGridKartaParam.JeVEditFormulari = True
            End If
        End If

        ' Runs after every tab initialization for a new catalog or a catalog record.
        If Me.NovyKatalog Or Me.LokalCharakter = eCharakter.Katalog Then
            Me.HodnotyNacitajVsetky()
        End If

        'Kontroly hromadneho zakazu.
        If EditMod = EditMod.Novy And Me.ObjektKatalog.ZakazanyNovy Then
            ZakazKatalogPrvky(page)
        End If
        If EditMod = EditMod.Oprava And Me.ObjektKatalog.ZakazanySave Then
            ZakazKatalogPrvky(page)
        End If
    End Sub

    ''' <summary>
    ''' Focuses the number field of the basic panel.
    ''' </summary>
    Private Sub NastavActiveControlPreZakladne()
        Me.oUpanelKatalogZaklUdaje.ActiveControl = Me.oUpanelKatalogZaklUdaje.BButtonEditCislo
    End Sub

    Private Sub NastavActiveControlPreCeny()
        If Not Me.UPanelPredajneCeny2 Is Nothing Then
            Me.UPanelPredajneCeny2.ActiveControl = Me.UPanelPredajneCeny2.BCalcEditPrirazka1
        End If
    End Sub

    ''' <summary>
    ''' Commits pending edits first so the newly shown panel reads current values. The production
    ''' summary is re-initialized on every visit so it reflects those values.
    ''' </summary>
    Private Sub BXtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles BXtraTabControl1.SelectedPageChanged
        PotvrdRozpisaneBindingy()
        If e.Page Is BXtraTabPageVyrobaSumar Then
            If oPanelVyrobaSumar IsNot Nothing Then
                oPanelVyrobaSumar.Inicializuj(EditObject, AplikaciaWin)
            End If
        ElseIf e.Page Is BXtraTabPageZakladneUdaje Then
            NastavActiveControlPreZakladne()
        ElseIf e.Page Is BXtraTabPagePredajCeny Then
            Me.UPanelPredajneCeny2.NastavNakupnyCennik()
            NastavActiveControlPreCeny()
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub


    ''' <summary>
    ''' The basic panel disables its own controls. On other pages, only the direct children of each
    ''' XtraUserControl are disabled, and nested controls follow their disabled parent. Controls on
    ''' the page that are not XtraUserControl are skipped.
    ''' </summary>
    Private Sub ZakazKatalogPrvky(ByVal pPage As bXtraTabPage)
        If pPage Is BXtraTabPageZakladneUdaje Then
            'Zakzam prvoe strany se vola sama
            Me.oUpanelKatalogZaklUdaje?.ZakazKatalogPrvky()
        Else
            For Each XTC As DevExpress.XtraEditors.XtraUserControl In pPage.Controls.OfType(Of DevExpress.XtraEditors.XtraUserControl)
                For Each C As Control In XTC.Controls.OfType(Of Control)()
                    C.Enabled = False
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies only a saved card. The copy opens in a new modal form in edit mode and commits on its
    ''' own save.
    ''' </summary>
    Private Sub BarButtonItemKopiaKarty_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKopiaKarty.ItemClick
        If Me.SaveStatus <> eSaveStatus.Saved Then
            Info.Vystraha({"Karta musí byť najprv uložená"})
        Else
            Dim newkarta As XPObjectObneDor = Me.EditObject.Kopia
            Dim EDP = New EditDetailParametre
            EDP.EditMod = EditMod.Oprava
            EDP.EditObjectType = newkarta.GetType()
            EDP.Commit = False
            EDP.AplikaciaWin = Me.AplikaciaWin
            EDP.EditObject = newkarta
            Dim EOK = New EditKatalogKarta(EDP)
            EOK.Commit = True
            EOK.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Example: a non-stock catalog whose group has PocitatPriemCenuNesklad shows the tab exactly
    ''' when ViacMJ is on; without a group or without that flag the tab stays hidden. Every other
    ''' kind follows ViacMJ alone.
    ''' </summary>
    Private Function ZobrazenieZalozkySPriemernymiCenami() As Boolean
        Dim Zobraz As Boolean = False

        If Me.ObjektKatalog.Charakter = eCharakterKarty.Neskladová Then
            If Not Me.ObjektKatalog.KartaSkupina Is Nothing AndAlso Me.ObjektKatalog.KartaSkupina.PocitatPriemCenuNesklad Then
                Zobraz = ADE.Nastavenia.GlobalOasis.ViacMJ
            Else
                Zobraz = False
            End If
        Else
            Zobraz = ADE.Nastavenia.GlobalOasis.ViacMJ
        End If

        Return Zobraz
    End Function

#Region "Presunute udalosti"
    ''' <summary>
    ''' Recalculates the multi-unit tab on every group change. Markups are carried over only after
    ''' load, so the initial binding does not trigger it. A group with markups asks first, and
    ''' answering No leaves prices unchanged. A card receives the markups on itself, a catalog on
    ''' the catalog.
    ''' </summary>
    Private Sub BLookUpEditKartaSkupina_EditValueChanged(sender As Object, e As System.EventArgs) Handles oUpanelKatalogZaklUdaje.ZmenaSkupiny
        Me.BXtraTabPageViacMJ.PageVisible = ZobrazenieZalozkySPriemernymiCenami()

        If Me.Loaded Then
            If Not Me.ObjektKatalog.KartaSkupina Is Nothing Then
                If Me.ObjektKatalog.KartaSkupina.MaPrirazky Then
                    If Not Info.Yn({"Preniesť na kartu prirážky z tovarovej skupiny a prepočítať predajné ceny?"}) Then
                        Exit Sub
                    End If
                End If
                If TypeOf Me.EditObject Is tKarta Then
                    Me.ObjektKatalog.KartaSkupina.PrelozPrirazky(CType(Me.EditObject, tKarta))
                Else
                    Me.ObjektKatalog.KartaSkupina.PrelozPrirazky(Me.ObjektKatalog)
                End If
            End If
        End If

    End Sub
#End Region

    ''' <summary>
    ''' For a new record with the Wood flag, asks for the EAN before the form appears and writes the
    ''' answer straight to the catalog's EAN; the temporary editor is disposed afterwards.
    ''' </summary>
    Private Sub ZobrazOknoEan()
        If EditMod = EditMod.Novy And AplikaciaData.SpolocneAppData.Wood Then
            Dim NewOptions As New XtraInputBoxArgs()
            NewOptions.Caption = "Vytvorenie novej karty - zadanie EAN"
            NewOptions.Prompt = "Zadajte EAN"
            NewOptions.DefaultButtonIndex = 0
            Dim TxtEdit As bTextEdit = New bTextEdit()
            NewOptions.Editor = TxtEdit
            Dim EanNew As String = XtraInputBox.Show(NewOptions)
            ObjektKatalog.EAN = EanNew
            TxtEdit.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Disposes the form-owned error provider, the catalog collection and the lazily created
    ''' panels. Setting the fields to Nothing lets the null-conditional calls elsewhere skip them.
    ''' </summary>
    Private Sub EditKatalogKarta_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed

        ErrorProvider?.Dispose()
        EditCollectionKatalog?.Dispose()

        oUpanelKatalogZaklUdaje?.Dispose()
        oUpanelKatalogDoplUdaje?.Dispose()
        oUpanelKatalogPopisy?.Dispose()
        UPanelPredajneCeny2?.Dispose()
        oUpanelKatalogOdpRecPol?.Dispose()
        oUpanelKatalogViacMj?.Dispose()
        oUpanelKatalogVykonNorm?.Dispose()
        RtFpanelPoznamka?.Dispose()
        uPanelGridKatalogVarianty?.Dispose()
        uPanelGridKartaKomponent?.Dispose()
        oPanelVyrobaSumar?.Dispose()

        ErrorProvider = Nothing
        EditCollectionKatalog = Nothing

        oUpanelKatalogZaklUdaje = Nothing
        oUpanelKatalogDoplUdaje = Nothing
        oUpanelKatalogPopisy = Nothing
        UPanelPredajneCeny2 = Nothing
        oUpanelKatalogOdpRecPol = Nothing
        oUpanelKatalogViacMj = Nothing
        oUpanelKatalogVykonNorm = Nothing
        RtFpanelPoznamka = Nothing
        uPanelGridKatalogVarianty = Nothing
        uPanelGridKartaKomponent = Nothing
        oPanelVyrobaSumar = Nothing

    End Sub

    ''' <summary>
    ''' Commits pending edits, then converts the e-shop RTF text to HTML on the catalog, but only if
    ''' that tab was opened and its panel exists.
    ''' </summary>
    Private Sub EditKatalogKarta_BeforeEditObjectSave() Handles MyBase.BeforeEditObjectSave

        PotvrdRozpisaneBindingy()

        If Me.oUpanelKatalogEshopPopis IsNot Nothing Then
            ObjektKatalog.ConvertRtfToHtml(Me.oUpanelKatalogEshopPopis.UPanelRichEdit1.RichEditControl.RtfText)
        End If

    End Sub

    ''' <summary>
    ''' Warns without cancelling the popup, and only for an existing catalog that already appears on
    ''' a stock document item whose DL flag is set.
    ''' </summary>
    Private Sub BLookUpEditColnySadzobnik_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs)
        If Me.ObjektKatalog Is Nothing Then Exit Sub

        If ObjektKatalog.NovyZaznam Then Exit Sub

        If Not KatalogMaSkladovyPohyb() Then Exit Sub

        Info.Vystraha("Pozor, meníte hodnotu poľa ""Colný sadzobník"". Karta je použitá na skladovom doklade, preto môže nastať zmena v DPH.")

    End Sub

    ''' <summary>
    ''' Queries the items of EditUnitOfWork for any line whose stock card belongs to this catalog,
    ''' on a document with DL set to True.
    ''' </summary>
    Private Function KatalogMaSkladovyPohyb() As Boolean

        Dim polQuery = New XPQuery(Of tPolFS)(EditUnitOfWork)

        Dim result As Boolean = polQuery.Any(Function(pol) pol.SkladKarta.Katalog.Oid = Me.ObjektKatalog.Oid AndAlso pol.DokladFS.DL = True)

        Return result

    End Function


    ''' <summary>
    ''' When the new card took its VAT rate and unit from the helper object, stores the final
    ''' choices back in that object as Oids; a missing value becomes Guid.Empty.
    ''' </summary>
    Private Sub EditKatalogKarta_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        Dim pomObj As PomocnyObjektKarty

        If NepouzitPamatanuHodnotu Then
            If TypeOf EDP.PomocnyObjekt Is PomocnyObjektKarty Then
                PotvrdRozpisaneBindingy()
                pomObj = DirectCast(EDP.PomocnyObjekt, PomocnyObjektKarty)

                pomObj.PoslednaDphSadzbaOid = If(ObjektKatalog.DphSadzba IsNot Nothing, ObjektKatalog.DphSadzba.Oid, Guid.Empty)
                pomObj.PoslednaMJOid = If(ObjektKatalog.MJ IsNot Nothing, ObjektKatalog.MJ.Oid, Guid.Empty)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Pushes values still held by controls into the objects. The form and each created panel
    ''' validate, then the catalog and card binding managers end their current edit. Called on tab
    ''' change, before both save hooks and on closing.
    ''' </summary>
    Private Sub PotvrdRozpisaneBindingy()
        Me.Validate()

        Me.oUpanelKatalogZaklUdaje?.ValidateChildren()
        Me.oUpanelKatalogDoplUdaje?.ValidateChildren()
        Me.oUpanelKatalogPopisy?.ValidateChildren()
        Me.UPanelPredajneCeny2?.ValidateChildren()
        Me.oUpanelKatalogOdpRecPol?.ValidateChildren()
        Me.oUpanelKatalogNetBiz?.ValidateChildren()
        Me.oUpanelKatalogEshopPopis?.ValidateChildren()
        Me.oUpanelKatalogViacMj?.ValidateChildren()
        Me.oUpanelKatalogVykonNorm?.ValidateChildren()
        Me.RtFpanelPoznamka?.ValidateChildren()
        Me.uPanelGridKatalogVarianty?.ValidateChildren()
        Me.uPanelGridKartaKomponent?.ValidateChildren()
        Me.oPanelVyrobaSumar?.ValidateChildren()
        Me.oUpanelKatalogObrazky?.ValidateChildren()

        If BindingKatalog IsNot Nothing Then
            Me.BindingContext(BindingKatalog).EndCurrentEdit()
        End If

        If BindingKarta IsNot Nothing Then
            Me.BindingContext(BindingKarta).EndCurrentEdit()
        End If

    End Sub

    ''' <summary>
    ''' Commits pending edits before the base save logic examines the objects.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
        PotvrdRozpisaneBindingy()
        Return MyBase.BeforeSave(TypSave)
    End Function

    ''' <summary>
    ''' A card is marked modified, saved and committed again, and the method ends. A catalog
    ''' continues only in new mode with FenrevelModulyBaseLinker on, and both the URL and the token
    ''' must be set or a warning appears. MinoVio chooses between sending only stock and sending all
    ''' properties. As an Async Sub, the handler returns to its caller at the first Await, so
    ''' sending finishes after the save flow has moved on; the Using block keeps BL alive until
    ''' then.
    ''' </summary>
    Private Async Sub EditKatalog_AfterSave() Handles MyBase.AfterSave

        If Not TypeOf Me.EditObject Is tKatalog Then
            DirectCast(Me.EditObject, tKarta).SetModified()
            DirectCast(Me.EditObject, tKarta).SaveAndCommit()
            Exit Sub
        End If

        If Not Me.EditMod = EditMod.Novy Then Exit Sub

        'BASE    
        If Not Me.ADE.Nastavenia.Global.FenrevelModulyBaseLinker Then Exit Sub

        Using BL = New BaseLinker(Me.ADE)

            BL.Log($"EditKatalog_AfterSave() - {Me.EditObject.Oid} ")

            If Not Me.ADE.Nastavenia.GlobalOasis.BaseLinkerUrl.IsEmpty() Then
                If Not Me.ADE.Nastavenia.GlobalOasis.BaseLinkerToken.IsEmpty() Then
                    Dim katalog As XPObjectObneDor = Me.EditObject
                    ' Always true here, because every non-catalog object returned above.
                    If TypeOf Me.EditObject Is tKatalog Then
                        If ADE.SpolocneAppData.MinoVio Then
                            Await BL.SpracujAOdsliStavKartyNaBase(DirectCast(katalog, tKatalog))

                        Else
                            Await BL.SpracujAOdsliVsetkyVlastnostiKartyNaBase(DirectCast(katalog, tKatalog))
                        End If

                        ' Commits whatever the sending changed on the catalog.
                        katalog.Uow.CommitChanges()
                    End If
                Else
                    Info.Vystraha("Token je prázdny! Prosím nastavte Token v 'Nastavenie aplikácie->Oasis->Base->Token'")
                End If
            Else
                Info.Vystraha("Base url je prázne! Prosím nastavte URL v 'Nastavenie aplikácie->Oasis->Base->Adresa'")
            End If

        End Using
    End Sub

End Class
End Namespace
