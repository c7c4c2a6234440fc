' Configures an edit form for a tPamPracovnyPomer record. It binds the form's editors to the
' record and to its nested Parametre object, loads the lookup lists, and fills the NCZD period
' combos. InitProperties first makes sure the period list exists and sets up the NCZD combos. It
' then binds every control and finishes by calling InitPanels. InitPanels links the record to its
' tPamKmen employee and decides whether the employee lookup stays editable. The bank-account list
' and the union check box both depend on which employee the form is working with.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam

Partial Public Class EditPracovnyPomer2
    Inherits _frmEditDetail

#Region " InitProperties "
    ''' <summary>
    ''' Binding order matters. The period list must exist before the NCZD combos are built, and
    ''' InitPanels runs last, after all bindings, so the employee value it sets goes into an already
    ''' bound lookup.
    ''' </summary>
    Private Sub InitProperties()
        ' Loads the periods only when the list is missing or empty, so a list that is already
        ' filled is reused without another query.
        If ObdobiaRRRRMM Is Nothing OrElse ObdobiaRRRRMM.Count = 0 Then ObdobiaRRRRMM = FunkciePamSelnerix.DajObdobiaRRRRMM(EditUnitOfWork)

        ' Must run after the period list is loaded, because it reads ObdobiaRRRRMM and fills the
        ' combos from it.
        NastavitObdobiaPreNCZD()

        BindXpoTextEdit(BTextEditKod, NameOf(tPamPracovnyPomer.Cislo))
        BindXpoTextEdit(BTextEditICPV, NameOf(tPamPracovnyPomer.ICPVznec))
        ' Paths of the form "Parametre.member" bind through the nested parameters object rather
        ' than a property of the record itself. Many of the bindings below use this pattern.
        BindXpoTextEdit(BTextEditUvazokHodin, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.UvazokHodin)}")
        BindXpoTextEdit(BComboBoxEditUvazokHodZP, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.UvazokHodinZP)}")
        BindXpoTextEdit(StupenNarocnosti, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.StupenNarocnosti)}")
        BindXpoTextEdit(BTextEditPriplatokStazeneSadzba, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.PripStazeneProstredieSadzba)}")
        BindXpoTextEdit(BCalcEditVyplatneMiesto, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.VyplatneMiesto)}")

        ' The reasons list only offers entries whose PlatnostOd is on or before the first day of
        ' the month after the current ROT period. For period 12 of year Y this rolls over to year
        ' Y+1, month 1. For period 5 of year Y it gives year Y, month 6, day 1.
        BindXpoLookup(BLookUpEditXpcDovodUkoncenia, "Popis",
                      New XPCollectionSun(EditUnitOfWork, GetType(tDovodSkonceniaPP),
                                          CriteriaOperator.Parse("PlatnostOd<=?", New Date(IIf(AplikaciaData.ROT.Obdobie = 12, AplikaciaData.ROT.AppRok.Rok.ToInteger + 1, AplikaciaData.ROT.AppRok.Rok.ToInteger), IIf(AplikaciaData.ROT.Obdobie = 12, 1, AplikaciaData.ROT.Obdobie + 1), 1))),
                      $"{tPamPracovnyPomer.Fields.DovodSkoncenia.PropertyName}!", NameOf(tDovodSkonceniaPP.Popis))

        BindXpoDateEdit(BDateEditZaciatok, NameOf(tPamPracovnyPomer.Zaciatok))
        BindXpoDateEdit(bDateEditKoniecPP, NameOf(tPamPracovnyPomer.Koniec))
        BindXpoDateEdit(BDateEditDobaUrcitaDo, NameOf(tPamPracovnyPomer.DobaUrcitaDo))
        BindXpoDateEdit(BDateEditSkusobnaDobaDo, NameOf(tPamPracovnyPomer.SkusobnaDobaDo))
        BindXpoTextEdit(BTextEditNazovPracPozicie, NameOf(tPamPracovnyPomer.StatisNazovPracPozicie))
        BindXpoTextEdit(BTextEditM1_090, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.M1_090)}")
        BindXpoTextEdit(BTextEditGastraKartaCislo, NameOf(tPamPracovnyPomer.GastroKartaCislo))
        BindXpoTextEdit(BTextEditMiestoVykonuPrace, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.MiestoVykonuPrace)}")
        BindXpoDateEdit(BDateEditOznUplatnenieOOP, NameOf(tPamPracovnyPomer.OznUplatnenieOOP))
        BindXpoDateEdit(BDateEditOznUkoncUplatnenieOOP, NameOf(tPamPracovnyPomer.OznUkoncUplatnenieOOP))
        BindXpoCheckEdit(BCheckEditVynimkaStudent, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.VynimkaStudent)}")
        BindXpoDateEdit(BDateEditZacOOPRodic, NameOf(tPamPracovnyPomer.OznZacOOPRodic))
        BindXpoDateEdit(BDateEditKonOOPRodic, NameOf(tPamPracovnyPomer.OznKonOOPRodic))
        BindXpoCheckEdit(BCheckEditOOPRodic, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.OOPRodica)}")
        BindXpoCheckEdit(BCheckEditUplatnitMinimum, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.UplatnitNezdanitelneMinimum)}")
        BindXpoCheckEdit(BCheckEditNepravidelnyPrijem, NameOf(tPamPracovnyPomer.NepravidelnyPrijem))
        BindXpoCheckEdit(BCheckEditKontoPracovnehoCasu, NameOf(tPamPracovnyPomer.SledovatKontoPracCasu))
        BindXpoCheckEdit(BCheckEditNeodhlasovatZP, NameOf(tPamPracovnyPomer.NeodhlasovatZPDohoda))
        BindXpoCheckEdit(BCheckEditObecPolicajt, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.ObecPolicajt)}")
        BindXpoCheckEdit(BCheckEditZdravotne, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.Zdravotne)}")
        BindXpoCheckEdit(BCheckEditNemocenske, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.Nemocenske)}")
        BindXpoCheckEdit(BCheckEditStarobne, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.Starobne)}")
        BindXpoCheckEdit(BCheckEditInvalidne, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.Invalidne)}")
        BindXpoCheckEdit(BCheckEditPoistenieVNezamestnanosti, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.VNezamestnanosti)}")
        BindXpoCheckEdit(BCheckEditPoistenieFinPodpory, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.PfPodpory)}")
        BindXpoCheckEdit(BCheckEditUrazove, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.Urazove)}")
        BindXpoCheckEdit(BCheckEditGarancne, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.Garancne)}")
        BindXpoCheckEdit(BCheckEditRezervnyFond, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.RezervnyFond)}")
        BindXpoCheckEdit(BCheckEditFondPevne, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.FondyPevneNastavenie)}")
        BindXpoCheckEdit(BCheckEditUplatnitBonus, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.UplatnitBonus)}")
        BindXpoCheckEdit(BCheckEditNaUcet, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.NaUcet)}")
        BindXpoCheckEdit(BCheckEditZalohaNaUcet, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.ZalohaNaUcet)}")
        BindXpoCheckEdit(BCheckEditNepocitajSF, NameOf(tPamPracovnyPomer.NepocitajSocialnyFond))
        BindXpoCheckEdit(BCheckEditPrispevokOdbory, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.PrispevokOdbody)}")
        BindXpoCheckEdit(BCheckEditUplatnitOPpreZP, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.UplatOdpocPolozkaZP)}")
        BindXpoCheckEdit(BCheckEditZahranicnaLegislativa, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.PodlaZahrLegislativy)}")
        BindXpoCheckEdit(BCheckEditFinancnyPrispNaStravu, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.PoberaFinancnyPrispevok)}")
        BindXpoCheckEdit(BCheckEditNeplatitNevycDov, NameOf(tPamPracovnyPomer.NeplatitNevycerpanuDov))
        BindXpoCheckEdit(BCheckEditPozastavenyPredcasDoch, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.PozastavPredcasDoch)}")
        BindXpoCheckEdit(BCheckEditKratenieNCZD, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.KratenieNCZD)}")
        BindXpoCheckEdit(BCheckEditOsamelyRodic, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.OsamelyRodic)}")

        BindXpoCheckEdit(BCheckEditInfoMiestoVykonuPrace, NameOf(tPamPracovnyPomer.InfoMiestoVykonuPrace))
        BindXpoCheckEdit(BCheckEditInfoPracovnyCas, NameOf(tPamPracovnyPomer.InfoPracovnyCas))
        BindXpoCheckEdit(BCheckEditInfoVymeraDovolenky, NameOf(tPamPracovnyPomer.InfoVymeraDovolenky))
        BindXpoCheckEdit(BCheckEditInfoSplatnostMzdy, NameOf(tPamPracovnyPomer.InfoSplatnostMzdy))
        BindXpoCheckEdit(BCheckEditInfoSkonceniePP, NameOf(tPamPracovnyPomer.InfoSkonceniePP))
        BindXpoCheckEdit(BCheckEditInfoOstatne, NameOf(tPamPracovnyPomer.InfoOstatne))
        BindXpoCheckEdit(BCheckEditTrenerRFO, NameOf(tPamPracovnyPomer.TrenerRFO))

        BindXpoTextEdit(BMemoEditInfoTextMiestoVykonuPrace, NameOf(tPamPracovnyPomer.InfoTextMiestoVykPrace))
        BindXpoTextEdit(BMemoEditInfoTextPracovnyCas, NameOf(tPamPracovnyPomer.InfoTextPracovnyCas))
        BindXpoTextEdit(BMemoEditInfoTextVymeraDovolenky, NameOf(tPamPracovnyPomer.InfoTextVymeraDovolenky))
        BindXpoTextEdit(BMemoEditInfoTextSplatnostMzdy, NameOf(tPamPracovnyPomer.InfoTextSplatnostMzdy))
        BindXpoTextEdit(BMemoEditInfoTextSkonceniePP, NameOf(tPamPracovnyPomer.InfoTextSkonceniePP))
        BindXpoTextEdit(BMemoEditInfoTextOstatne, NameOf(tPamPracovnyPomer.InfoTextOstatne))

        ' Enum-backed editors list the values of the given enum type and store the chosen value at
        ' the bound path.
        BindImageComboBoxEditEnum(BEnumGridLookUpEditDruhPracPomeru, GetType(enumDruhPracovnehoPomeru), $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.DruhPracovnehoPomeru)}", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditOdmenovanieDohody, GetType(enumDruhOdmenovaniaDohody), $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.OdmenovanieDohody)}", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditDoplnkovyKod, GetType(enumStatistObecUrad), $"{NameOf(tPamPracovnyPomer.StatisDoplnkovyKod)}", False)
        BindImageComboBoxEditEnum(BEnumGridLookUpEditTypPracPomeru, GetType(EnumPracovnyPomerTyp), $"{NameOf(tPamPracovnyPomer.TypPracovnehoPomeru)}", False)
        BindImageComboBoxEditEnum(BEnumGridLookUpEditNaDobu, GetType(EnumPracovnyPomerNaDobu), $"{NameOf(tPamPracovnyPomer.PracPomerNaDobu)}", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditSposobStravovania, GetType(enumSposobStravovania), $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.PrispevokNaStravuSposob)}", False)

        ' A binding path ending in "!" is the XPO form for binding to the referenced object
        ' itself, so the lookup stores the whole object and not one of its fields.
        BindXpoLookup(BLookUpEditPlanovaciKalendar, "PopisKalendara",
                      New XPCollectionSun(EditUnitOfWork, GetType(tPlanovacieKalendare)),
                      $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.PlanovaciKalendar)}!",
                      NameOf(tPlanovacieKalendare.PopisKalendara))

        BindXpoLookup(BLookUpEditDruhZamestnania, "CelyDruhZamestnania",
                      New XPCollectionSun(EditUnitOfWork, GetType(tcisDruhZamestnania)),
                      $"{NameOf(tcisDruhZamestnania.DruhZamestnania)}!",
                      NameOf(tcisDruhZamestnania.DruhZamestnania), NameOf(tcisDruhZamestnania.Popis))

        ' The items are sorted ascending by Triedenie before display, and the four listed members
        ' are the columns the lookup shows.
        BindXpoLookup(BLookUpEditDruhRLFO, "TypPopis",
                      New XPCollectionSun(EditUnitOfWork, GetType(tcisDruhRLFO), Nothing, New SortProperty($"{tcisDruhRLFO.Fields.Triedenie.PropertyName}", DevExpress.Xpo.DB.SortingDirection.Ascending)),
                      $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.DruhRLFO)}!",
                      {NameOf(tcisDruhRLFO.TypZamestnancaSPcislo), NameOf(tcisDruhRLFO.TypZamestnancaSP), NameOf(tcisDruhRLFO.Popis), NameOf(tcisDruhRLFO.Triedenie)}, 3)

        ' Search lookups use a server-mode collection source, so the records are queried from the
        ' database as the user searches instead of being loaded up front.
        BindSearchLookUpEdit(BSearchLookUpKodISCO08, NameOf(tSKISCO08.Popis),
                             New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tSKISCO08)),
                             $"{NameOf(tPamPracovnyPomer.StatisISCO08)}!",
                             {NameOf(tSKISCO08.Kod), NameOf(tSKISCO08.Popis)}, 0)
        BSearchLookUpKodISCO08.PamEnter = True

        BindSearchLookUpEdit(BSearchLookUpEditObecPracoviska, NameOf(tObce.NazovObce),
                  New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tObce)),
                             $"{NameOf(tPamPracovnyPomer.StatisObecPracoviska)}!",
                             {NameOf(tObce.KodObce), NameOf(tObce.NazovObce), NameOf(tObce.KodObce_New)}, 0)

        ' The employee lookup shows the name, the postal address without the state and OSC. Its
        ' editability is decided later, in InitPanels.
        BindSearchLookUpEdit(BSearchLookUpEditXnoZamestnanec, NameOf(tPamKmen.CeleMenoBezFunkcie),
                 New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPamKmen)),
                             $"{NameOf(tPamPracovnyPomer.Zamestnanec)}!",
                             {NameOf(tPamKmen.PriezviskoMenoTitul),
                             $"{tPamKmen.Fields.PostovaAdresa.PropertyName}.{NameOf(tAdresaPersonalistika.CelaAdresabezStatu)}",
                             NameOf(tPamKmen.OSC)}, 0)
        BSearchLookUpEditObecPracoviska.PamEnter = True
        BindImageComboBoxEditEnum(BEnumGridLookUpEditPPPodlaZakona, GetType(EnumPracovnyPomerPodlaZakona), $"{NameOf(tPamPracovnyPomer.PracovnyPomerPodlaZakona)}", False)
        ' The union-contribution check box is enabled only when the parent employee's parameters
        ' have a union set. If there is no parent object or it has no parameters, the control
        ' keeps its designer state. The cast assumes ParentObject is a tPamKmen.
        If ParentObject IsNot Nothing AndAlso CType(ParentObject, tPamKmen).PamKmenParametre IsNot Nothing Then
            BCheckEditPrispevokOdbory.Enabled = Not IsNothing(CType(ParentObject, tPamKmen).PamKmenParametre.OdborovyZvaz)
        End If
        BindXpoLookup(BLookUpEditXpcPamSOLLATRA, NameOf(tSOLLATRA.Nazov),
                  New XPCollectionSun(EditUnitOfWork, GetType(tSOLLATRA)),
                             $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.PamSOLLATRA)}!",
                             NameOf(tSOLLATRA.Nazov))

        BindXpoLookup(BLookUpHospodarskeStredisko, NameOf(tHS.Nazov),
                  New XPCollectionSun(EditUnitOfWork, GetType(tHS)),
                             $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.HS)}!",
                             NameOf(tHS.Cislo), NameOf(tHS.Nazov))

        BindXpoLookup(BLookUpEditXpcPracovnaFunkcia, NameOf(tCisPracFunkciaPam.Nazov),
                      New XPCollectionSun(EditUnitOfWork, GetType(tCisPracFunkciaPam)),
                      $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.PracovnaFunkcia)}!",
                      NameOf(tCisPracFunkciaPam.Kod), NameOf(tCisPracFunkciaPam.Nazov), NameOf(tCisPracFunkciaPam.Kategoria))

        BindXpoTextEdit(BTextEditPamSOLLATRAZmluva, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.PamSOLLATRACisloZmluvy)}")
        BindXpoTextEdit(BTextEditPamSOLLATRAPrispevok, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.PamSOLLATRAVyskaPrispevku)}")
        BindXpoTextEdit(BCalcEditPredchRoky, NameOf(tPamPracovnyPomer.PredchRoky))
        BindXpoTextEdit(BCalcEditPredchdni, NameOf(tPamPracovnyPomer.PredchDni))
        BindXpoTextEdit(BCalcEditZapocitaneRoky, NameOf(tPamPracovnyPomer.ZapocitaneRoky))
        BindXpoTextEdit(BCalcEditZapocitaneMesiace, NameOf(tPamPracovnyPomer.ZapocitaneMesiace))

        BindXpoTextEdit(BTextEditPracObuv, NameOf(tPamPracovnyPomer.PracObuv))
        BindXpoTextEdit(BTextEditPracOblek, NameOf(tPamPracovnyPomer.PracOdev))

        BindXpoTextEdit(BCalcEditCipID, NameOf(tPamPracovnyPomer.CisID))
        BindXpoTextEdit(BTextEditCipInterneID, NameOf(tPamPracovnyPomer.CipInterneID))
        BindXpoTextEdit(BTextEditCipInterneID2, NameOf(tPamPracovnyPomer.CipInterneID2))
        BindXpoTextEdit(BCalcEditSkupinaStravnika, NameOf(tPamPracovnyPomer.SkupinaStravnika))
        BindXpoTextEdit(BCalcEditSadzbaZaPriechod, NameOf(tPamPracovnyPomer.SadzbaZaPriechod))
        BindXpoTextEdit(BCalcEditPrispevokZPtel, NameOf(tPamPracovnyPomer.PrispevokZPtel))
        BindXpoTextEdit(BCalcEditPercentoZPztel, NameOf(tPamPracovnyPomer.PrispevokZPtelPerc))
        BindXpoTextEdit(BTextEditBankovyUcetVS, $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.BankovyUcetVS)}")

        ' The bank-account list is limited to accounts whose Kmen matches the employee's Oid. The
        ' employee comes from the parent object when one exists, otherwise from the record's
        ' Zamestnanec. If neither exists, the lookup is not bound at all. This list uses the
        ' edited object's Session rather than EditUnitOfWork.
        If ParentObject IsNot Nothing Then
            BindXpoLookup(BLookUpEditXnoBankovyUcet, NameOf(tBankovyUcet.IBANformat),
                          New XPServerCollectionSourceSun(EditObjectPP.Session, GetType(tBankovyUcet), CriteriaOperator.Parse($"{NameOf(tBankovyUcet.Kmen)}=?", CType(ParentObject, tPamKmen).Oid), False),
                          $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.BankovyUcet)}!",
                          NameOf(tBankovyUcet.IBANformat), $"{tBankovyUcet.Fields.BankUstav.PropertyName}.{NameOf(tBankUstav.Nazov)}")
        Else
            If EditObjectPP.Zamestnanec IsNot Nothing Then
                BindXpoLookup(BLookUpEditXnoBankovyUcet, NameOf(tBankovyUcet.IBANformat),
                  New XPServerCollectionSourceSun(EditObjectPP.Session, GetType(tBankovyUcet), CriteriaOperator.Parse($"{NameOf(tBankovyUcet.Kmen)}=?", CType(EditObjectPP.Zamestnanec, tPamKmen).Oid), False),
                  $"{tPamPracovnyPomer.Fields.Parametre.PropertyName}.{NameOf(tParametrePracovnyPomer.BankovyUcet)}!",
                  NameOf(tBankovyUcet.IBANformat), $"{tBankovyUcet.Fields.BankUstav.PropertyName}.{NameOf(tBankUstav.Nazov)}")
            End If
        End If

        ' When the edited object's EditMod is 1, PovolDatumNaDobuUrcitu runs before the panels are
        ' initialised.
        If EditObjectPP.EditMod = 1 Then PovolDatumNaDobuUrcitu()
        InitPanels()

    End Sub

    ''' <summary>
    ''' Enables the NCZD from/to layout items only when periods are available and the parameters
    ''' apply the minimum. In that case it fills both combos with "Mesiac / Rok" texts and
    ''' preselects the stored values. If the list exists but is empty, the items are enabled with no
    ''' choices.
    ''' </summary>
    Private Sub NastavitObdobiaPreNCZD()
        ' The enabled state is decided once here from the current parameter value. Nothing in this
        ' method reacts to later changes of the check box.
        If ObdobiaRRRRMM Is Nothing OrElse EditObjectPP.Parametre.UplatnitNezdanitelneMinimum = False Then
            bLciNczdOd.Enabled = False
            bLciNczdDo.Enabled = False
        Else
            bLciNczdOd.Enabled = True
            bLciNczdDo.Enabled = True
            ' Both combos are filled together, so checking only the "from" combo stops a second
            ' call from adding duplicate items to either of them.
            If BComboBoxEditNczdOd.Properties.Items.Count = 0 Then
                For Each o In ObdobiaRRRRMM
                    BComboBoxEditNczdOd.Properties.Items.Add(o.Mesiac & " / " & o.Rok)
                    BComboBoxEditNczdDo.Properties.Items.Add(o.Mesiac & " / " & o.Rok)
                Next
            End If
            ' Stored values are six-character year-month strings and are converted into the same
            ' "month / year" shape as the items. An empty stored value leaves the combo unchanged.
            If Not String.IsNullOrEmpty(EditObjectPP.NczdPlatiOd) Then BComboBoxEditNczdOd.EditValue = DajStrinfPreCombo(EditObjectPP.NczdPlatiOd)
            If Not String.IsNullOrEmpty(EditObjectPP.NczdPlatiDo) Then BComboBoxEditNczdDo.EditValue = DajStrinfPreCombo(EditObjectPP.NczdPlatiDo)
        End If
    End Sub

    ''' <summary>
    ''' Turns a six-character string laid out as four year characters followed by two month
    ''' characters into "month / year" text. For example, "123456" becomes "56 / 1234". Null, empty
    ''' or any other length returns an empty string.
    ''' </summary>
    Private Function DajStrinfPreCombo(ByVal in_obdobie As String) As String
        If String.IsNullOrEmpty(in_obdobie) Then Return ""

        If in_obdobie.Length <> 6 Then Return ""

        Return in_obdobie.Substring(4, 2) & " / " & in_obdobie.Substring(0, 4)
    End Function
#End Region

#Region " InitPanels "
    ''' <summary>
    ''' The base initialisation runs first, and the employee link and defaults are then applied on
    ''' top of it.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()

        ' Zaradenie do Zamestnanca
        If ParentObject IsNot Nothing Then
            ' When inserting, the parent employee is assigned directly. In other modes the same
            ' employee is fetched by Oid from the record's own unit of work. XPO requires a
            ' referenced object to belong to the same session as the object that refers to it.
            If EditMod = EditMod.vloz Then
                EditObjectPP.Zamestnanec = ParentObject
            Else
                EditObjectPP.Zamestnanec = EditObjectPP.Uow.FindObject(GetType(tPamKmen), CriteriaOperator.Parse($"{NameOf(tPamKmen.Oid)}=?", CType(ParentObject, tPamKmen).Oid))
            End If
        End If

        ' Shows the linked employee in the lookup. If there is no employee, the lookup keeps
        ' whatever value it already has.
        If EditObjectPP.Zamestnanec IsNot Nothing Then BSearchLookUpEditXnoZamestnanec.EditValue = EditObjectPP.Zamestnanec
        ' The employee can be chosen only when inserting a record that has no employee yet. An
        ' existing record, or one opened from an employee, keeps its employee fixed.
        If EditMod = EditMod.vloz AndAlso EditObjectPP.Zamestnanec Is Nothing Then
            BSearchLookUpEditXnoZamestnanec.ReadOnly = False
        Else
            BSearchLookUpEditXnoZamestnanec.ReadOnly = True
        End If
        ' New records start with StupenNarocnosti set to 1. Existing records keep their stored
        ' value.
        If EditObjectPP.NovyZaznam Then EditObjectPP.Parametre.StupenNarocnosti = 1
        ' ObdobieRokMesiac compares as a year-month integer. For any application period before the
        ' threshold in the comparison, the _80_NemocOsetSVPCud option is removed from the
        ' employment-kind list.
        If EditUnitOfWork.AplikaciaData.ROT.ObdobieRokMesiac < 202301 Then BEnumGridLookUpEditDruhPracPomeru.OdstranItem(enumDruhPracovnehoPomeru._80_NemocOsetSVPCud)

    End Sub
#End Region

End Class
End Namespace
