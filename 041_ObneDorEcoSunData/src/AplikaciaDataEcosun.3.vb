' Extends the XPO metadata dictionary when the application starts. It adds per-customer columns,
' aliases, display names and persistence changes, chosen by the SpolocneAppData flags.
' DoplnDictionary is the entry point. It adds a PomID alias to tUzivatel and then uses that alias
' to tell whether the dictionary was already extended. Most of the customer-specific steps run
' only on the first pass. VX-marked tables are registered through DoplnDictionaryVXkovy under keys
' in the shared VXkoveTabulky map. Yearly ones get their V column at once, and the others get it
' in the scan at the end of DoplnDictionary. The yearly table scan also re-adds the V column where
' needed.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base

Partial Public Class AplikaciaDataEcosun
    Inherits AplikaciaData


    ''' <summary>
    ''' For every persistent class, each reference property gets a twin Guid member named Name_Guid
    ''' that maps to the same database column. The reference itself becomes non-persistent. For
    ''' example, a reference "Sklad" stored in column "Sklad" gains "Sklad_Guid" of type Guid stored
    ''' in "Sklad", so the column is read as a raw key instead of a loaded object. References to
    ''' XPObjectType are left alone.
    ''' </summary>
    Private Sub ZmenDictionaryReferenceToGuid(dict As Metadata.XPDictionary)

        For Each ci As XPClassInfo In dict.Classes
            If ci.IsPersistent Then
                For Each mi As XPMemberInfo In ci.ObjectProperties
                    If mi.ReferenceType IsNot Nothing Then
                        ' XPObjectType references are skipped and keep their normal mapping.
                        If mi.ReferenceType.ClassType IsNot GetType(XPObjectType) Then
                            Dim G = ci.CreateMember(mi.Name & "_Guid", GetType(Guid))
                            ' The mapping reuses mi.MappingField, so the Guid twin and the old
                            ' reference point at the same physical column. Marking the reference
                            ' NonPersistent below keeps the two from both claiming it.
                            G.AddAttribute(New PersistentAttribute(mi.MappingField))

                            mi.AddAttribute(New NonPersistentAttribute)
                        End If

                    End If

                Next
            End If
        Next


    End Sub

    ''' <summary>
    ''' Reverses ZmenDictionaryReferenceToGuid. A Guid member whose name contains "_Guid" gives its
    ''' column mapping back to the member named without that suffix, and the Guid member is then
    ''' removed from the class.
    ''' </summary>
    Private Sub ZmenDictionaryGuidToReference(dict As Metadata.XPDictionary)

        For Each ci As XPClassInfo In dict.Classes
            If ci.IsPersistent Then
                For Each mi As XPMemberInfo In ci.ObjectProperties
                    If mi.ReferenceType.ClassType IsNot GetType(XPObjectType) Then
                        ' Both the Guid type and the "_Guid" text in the name are needed. A plain
                        ' Guid property without the suffix is left untouched.
                        If mi.MemberType Is GetType(Guid) And mi.Name.Contains("_Guid") Then
                            ' Replace strips every "_Guid" occurrence, so "Sklad_Guid" resolves to
                            ' "Sklad". The stripped name must match an existing member of the same
                            ' class.
                            Dim GmI = ci.GetMember(mi.Name.Replace("_Guid", String.Empty))
                            GmI.AddAttribute(New PersistentAttribute(mi.MappingField))

                            ' The member is removed only after its mapping has been copied to the
                            ' reference, so the column always stays mapped to one of the two
                            ' members.
                            XPClassRemoveMember(ci, mi)

                        End If
                    End If

                Next

            End If
        Next


    End Sub

    ''' <summary>
    ''' Registers a VX-marked table in VXkoveTabulky. Yearly tables are keyed with the "ROC__"
    ''' prefix and plain ones with the bare class name: class tKarta gives "ROC__tKarta" when
    ''' jeRocna is True and "tKarta" when it is False. A key that is already present is ignored, so
    ''' the counter and the map stay in step.
    ''' </summary>
    Public Overrides Sub DoplnDictionaryVXkovy(jeRocna As Boolean, dict As Metadata.XPDictionary, lTypTable As Type)
        Dim ci As XPClassInfo = dict.GetClassInfo(lTypTable)

        Dim lKey As String = IIf(jeRocna, "ROC__", String.Empty).ToString & ci.ClassType.Name
        If Not VXkoveTabulky.ContainsKey(lKey) Then
            ' Yearly tables get their V column here at once. Non-yearly ones wait for
            ' DoplnDictionaryVXkoveTabulkyScan at the end of DoplnDictionary.
            If jeRocna Then
                DoplnDictionaryVXkoveStlpce(ci)
            End If
            ' PocetVXkovychTabuliek is the count the two scans test before walking the map. It
            ' must rise exactly when an entry is added.
            PocetVXkovychTabuliek += 1
            VXkoveTabulky.Add(IIf(jeRocna, "ROC__", String.Empty).ToString & ci.ClassType.Name, lTypTable)

        End If

    End Sub
    ''' <summary>
    ''' Adds the computed V column to a class according to its VXOznacAttribute. Only the Binarny
    ''' marking type is handled, and any other value falls through the Select without changes.
    ''' </summary>
    Private Sub DoplnDictionaryVXkoveStlpce(ci As XPClassInfo)
        Dim lAttr As VXOznacAttribute = ci.GetAttributeInfo(GetType(VXOznacAttribute))
        Dim lTypVX As VXOznacAttribute.TypOznacovaniaVX = lAttr.VXkovy
        Dim m As XPCustomMemberInfo = Nothing
        Select Case lTypVX

            Case VXOznacAttribute.TypOznacovaniaVX.Binarny
                ' Both checks are needed. The source member OznacVx must exist for the expression
                ' to work, and a missing OznacV means the alias is created only once even when the
                ' yearly scan and registration both reach the same class.
                If ci.FindMember("OznacVx") IsNot Nothing Then
                    If ci.FindMember("OznacV") Is Nothing Then
                        'UID6d1ffd2e-ade5-4d68-98e8-ea68b4e0ae20

                        Dim m1 As XPAliasedMemberInfo = CreateAliasedMember(ci, "OznacV", GetType(String), "IIf(Contains([OznacVx],Custom('IdUzivatel')),'X','')")
                        ' The alias evaluates to 'X' when OznacVx contains the value of the custom
                        ' criteria function IdUzivatel, and to an empty string otherwise. The
                        ' display name is looked up in the EcoSunDataRes resources, with "V"
                        ' passed as the default.
                        m1.AddAttribute(New ComponentModel.DXDisplayNameAttribute(ci.ClassType, "EcoSunDataRes", "OznacV", "V"))
                        m1.AddAttribute(New GroupFieldAttribute("Príznaky"))


                    End If
                End If


        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds yearly table metadata from the entries already in RocneTabulky instead of
    ''' registering them again. DoplnDictionary uses it for a cloned application whose yearly map is
    ''' not empty.
    ''' </summary>
    Private Sub DoplnDictionaryRocneTabulkyScan(dict As Metadata.XPDictionary)

        If PocetRocnychTabuliek > 0 Then
            For Each de In RocneTabulky
                Dim lTypTable As Type = de.Value
                Dim ci = dict.GetClassInfo(lTypTable)
                ' Without a current application year, no per-year table name can be built, so that
                ' step is skipped. The VX check below still runs.
                If ROT.AppRok IsNot Nothing Then

                    ' The per-year name is the map key, an underscore and the year: key K with Rok
                    ' R gives "K_R". That name is handed to DoplnDictionaryPerAttrNew for the
                    ' class.
                    Dim lNazovRocnejTabulky As String = String.Format("{0}_{1}", de.Key, ROT.AppRok.Rok)
                    DoplnDictionaryPerAttrNew(ci, lNazovRocnejTabulky)
                End If

                ' UID4869ed68-26e7-4770-a653-7a11105d98b4
                If PocetVXkovychTabuliek > 0 Then
                    If VXkoveTabulky IsNot Nothing Then
                        If VXkoveTabulky.Count > 0 Then
                            ' The lookup uses the same "ROC__" prefix that DoplnDictionaryVXkovy
                            ' writes for yearly tables. The V column is re-added only for yearly
                            ' tables that were also registered as VX-marked.
                            If VXkoveTabulky.ContainsKey("ROC__" & de.Key) Then
                                DoplnDictionaryVXkoveStlpce(ci)

                            End If
                        End If

                    End If
                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' Adds the V column to every VX-marked table that is not yearly, since those were skipped at
    ''' registration.
    ''' </summary>
    Private Sub DoplnDictionaryVXkoveTabulkyScan(dict As Metadata.XPDictionary)
        If PocetVXkovychTabuliek > 0 Then
            For Each de In VXkoveTabulky
                ' Contains matches "ROC__" anywhere in the key. Keys written by
                ' DoplnDictionaryVXkovy carry it only as a prefix, so yearly entries are filtered
                ' out here.
                If Not de.Key.Contains("ROC__") Then
                    Dim lTypTable As Type = de.Value
                    Dim ci = dict.GetClassInfo(lTypTable)
                    DoplnDictionaryVXkoveStlpce(ci)

                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Extends the dictionary at startup. The PomID alias on tUzivatel also marks a dictionary that
    ''' has already been extended. When PomID exists, all steps behind Not lExistujePomID are
    ''' skipped. The event, the Welbenex columns and PrepocetKariet run on every call.
    ''' </summary>
    Protected Overrides Sub DoplnDictionary(dict As DevExpress.Xpo.Metadata.XPDictionary)
        Dim lExistujePomID As Boolean = False
        Dim m1, m2 As XPClassInfo
        m1 = dict.GetClassInfo(GetType(tUzivatel))
        Dim nn1 As XPAliasedMemberInfo
        ' A missing PomID means this is the first pass over this dictionary, so the alias is
        ' created and lExistujePomID stays False.
        If m1.FindMember("PomID") Is Nothing Then
            'UID2a346afc-9373-4c60-9141-59086c91b4c2   tuzivatel _id sa pouziva na viacere ucely, co sposobuje problem pri _useri,......  ucel: len na ucel vytvarani pomoci

            nn1 = CreateAliasedMember(m1, "PomID", GetType(String), String.Format("[{0}]", "Id"))
            ' The alias is the expression [Id], displayed as "PomID" and never shown in grids.
            nn1.AddAttribute(New ComponentModel.DXDisplayNameAttribute(m1.ClassType, "EcoSunDataRes", "PomID", "PomID"))
            nn1.AddAttribute(New ShowInGridAttribute(InGrid.Nikdy))
            lExistujePomID = False
        Else
            lExistujePomID = True
        End If


        ' Cloned applications handle yearly tables only on the first pass. With no yearly tables
        ' registered yet they are built from scratch, and otherwise the existing entries are
        ' rescanned.
        If ClonovaneApp Then
            If Not lExistujePomID Then
                If RocneTabulky.Count = 0 Then
                    DoplnDictionaryRocneTabulky(dict)
                Else
                    DoplnDictionaryRocneTabulkyScan(dict)

                End If
            End If
        Else
            ' In a non-cloned application the yearly tables are built again on every call, whether
            ' or not PomID already existed.
            DoplnDictionaryRocneTabulky(dict)
        End If



        ' Handlers receive the dictionary after PomID and the yearly tables are in place, but
        ' before the Welbenex, PrepocetKariet and customer-specific changes.
        RaiseEvent OnDoplnDictionary(dict)

        ' This branch runs on every call, so each created member is guarded by FindMember.
        If SpolocneAppData.Welbenex Then
            'OBRAT
            Dim m = dict.GetClassInfo(GetType(tOrganizacia))

            ' Turnover columns cover 2008 up to three years before the current year. For a current
            ' year Y that gives Y - 2010 columns, and none once Y - 3 falls below 2008.
            Dim rMakretingovyRok As Integer = Now.Year - 3

            For lRok As Integer = 2008 To rMakretingovyRok
                ' The column name comes from the Obrat_0 resource format filled with the year, so
                ' changing that resource changes the column names.
                Dim lNazov As String = String.Format(My.Resources.Obrat_0, lRok.ToString)

                If m.FindMember(lNazov) Is Nothing Then
                    Dim mm1 = m.CreateMember(lNazov, GetType(Decimal))
                    mm1.AddAttribute(New ShowInGridAttribute(InGrid.Immediately))
                End If
            Next
            UpravWelbenex(dict)
        Else
            m2 = dict.GetClassInfo(GetType(tPolFS))
            ' Outside Welbenex, the Zodpovedný member of tPolFS is not stored.
            MakeNonPersistent(m2, "Zodpovedný")
        End If

        'UIDa79aac87-8d20-4a22-96ce-e7dd291ae811

        If PrepocetKariet Then

            ' With PrepocetKariet, the listed reference properties of tKatalog and tKarta become
            ' non-persistent. This also runs on every call.
            ZmenObjektovePropsNaNonPresistent(dict, GetType(tKatalog), {"KartaSkupina"})
            ZmenObjektovePropsNaNonPresistent(dict, GetType(tKarta), {"Sklad", "Katalog", "KartaSkupina"})


        End If




        'UID25974a86-b1a0-4b9c-892d-d2d783b49179   lExistujePomID->nstava pri updatovani
        If Not lExistujePomID Then
            ' From here on, each flag is tested on its own, so several customer steps can apply to
            ' one dictionary in this fixed order. Later steps see the members created by earlier
            ' ones.
            If Systemove.VyvojarskyMod Then
                UpravDefaultDict(dict)

            End If

            If SpolocneAppData.AldeRix Then
                UpravAldeRixDict(dict)
            End If

            If SpolocneAppData.Cyreza Or SpolocneAppData.ES Then
                'UIDae1d5ce6-0386-4b8f-a793-6e70f56705bc
                Dim mm1 = dict.GetClassInfo(GetType(tPripad)).CreateMember("HodnotenieDodavatela", GetType(String))
                ' HodnotenieDodavatela is created without a FindMember check. It relies on this
                ' block running only once per dictionary, on the pass where PomID was missing.
                ' Cyreza also gets UpravCyrezaDict further down.
                mm1.AddAttribute(New ShowInGridAttribute(InGrid.Immediately))
                mm1.AddAttribute(New DisplayNameAttribute(My.Resources.Hodnotenie_dodavatela))
            End If


            If SpolocneAppData.Cyreza Then
                UpravCyrezaDict(dict)
            End If

            If SpolocneAppData.ElneNex Then
                UpravElneNexDict(dict)
            End If




            If SpolocneAppData.Brarotor Then
                UpravBrarotorDict(dict)
            End If


            If SpolocneAppData.Valretor Then
                UpravValretorDict(dict)
            End If

            If SpolocneAppData.Fibra Then
                UpravObdalioDict(dict)
            End If

            If SpolocneAppData.Belrelin Then
                UpravBelrelinDict(dict)
            End If
            If SpolocneAppData.Syreza Then
                UpravSyrezaDict(dict)
            End If

            If SpolocneAppData.RALRAREX Then
                Dim minfo As XPClassInfo = dict.GetClassInfo(GetType(tOrganizacia))
                Dim lProp As String = "OdoslanyStvrtrocnyPrehlad"
                ' The FindMember check keeps a dictionary that already has this member from
                ' getting a duplicate.
                If minfo.FindMember(lProp) Is Nothing Then
                    Dim nm1 As XPCustomMemberInfo = minfo.CreateMember(lProp, GetType(Boolean))
                    nm1.AddAttribute(New ShowInGridAttribute(InGrid.Immediately))
                    nm1.AddAttribute(New DisplayNameAttribute(My.Resources.OdoslanyStvrtrocnyPrehlad))
                End If


            End If

            ' As for RALRAREX, a new string member is created only when tKategoriaPripadu does not
            ' yet have FinalneSchvalenieMail.
            If SpolocneAppData.CC Then
                Dim minfo As XPClassInfo = dict.GetClassInfo(GetType(tKategoriaPripadu))
                Dim lProp As String = "FinalneSchvalenieMail"
                If minfo.FindMember(lProp) Is Nothing Then
                    Dim ttm As XPCustomMemberInfo = minfo.CreateMember(lProp, GetType(String))
                    ttm.AddAttribute(New ShowInGridAttribute(InGrid.Immediately))
                    ttm.AddAttribute(New DisplayNameAttribute(My.Resources.FinalneSchvalenieMail))
                End If

            End If
            If SpolocneAppData.Kaktus Then
                Dim lPropName As String = "VariantKapacita"
                CreatePersistentDecimal(dict, GetType(tKarta), lPropName, "Kapacita pre variant", "", Nothing)
            End If

            If SpolocneAppData.SG Then

                UpravSgDict(dict)

            End If

            If SpolocneAppData.Nortevik Then

                UpravNortevikDict(dict)

            End If

            If SpolocneAppData.Telvinor Then

                UpravTelvinorDict(dict)

            End If

            If SpolocneAppData.Pravnik Or SpolocneAppData.Welnedor Then
                UpravPravnikWelnedorDict(dict)
            End If
            If SpolocneAppData.Benzol Then
                UpravBenzolDict(dict)
            End If

            If SpolocneAppData.VeldeTro Then
                UpravVeldeTroDict(dict)
            End If


            If SpolocneAppData.Alsario Then
                UpravAlsario(dict)
            End If

            If SpolocneAppData.Miverio Then
                UpravMiverioDict(dict)

            End If

            If SpolocneAppData.Pelvino Then
                UpravPelvinoDict(dict)
            End If

            If SpolocneAppData.Rallevik Then
                UpravRallevikDict(dict)
            End If

            If SpolocneAppData.Renvinia Then
                UpravIxvevelDict(dict)
            End If

            If SpolocneAppData.Baz Then
                UpravBAZDict(dict)
            End If


            If SpolocneAppData.Abse Then
                UpravEvmeviaDict(dict)
            End If

            If SpolocneAppData.Obvofen Then
                UpravObvofenDict(dict)
            End If

            If SpolocneAppData.SOLLEREN Then
                UpravSollerenDict(dict)
            End If

            If SpolocneAppData.Tortatix Then
                UpravTortatixDict(dict)
            End If

            If SpolocneAppData.Roofing Then
                UpravRoofingDict(dict)
            End If

            If SpolocneAppData.Ellarel Then
                UpravEllarelDict(dict)
            End If
            If SpolocneAppData.Quavazo Then
                UpravQuavazoDict(dict)
            End If


            If SpolocneAppData.Wellalor Then
                UpravWellalorDict(dict)
            End If

            If SpolocneAppData.Duty Then
                UpravDutyDict(dict)
            End If

            If SpolocneAppData.Quatavia Then
                UpravQuataviaDict(dict)
            End If

            If SpolocneAppData.Lanrebex Then
                UpravLanrebexDict(dict)
            End If

            If SpolocneAppData.Velvovik Then
                UpravVelvovikDict(dict)
            End If

            If SpolocneAppData.Talbeto Then
                UpravTalbetoDict(dict)
            End If

            If SpolocneAppData.ZenvoLor Then
                UpravZenvoLorDict(dict)
            End If

            If SpolocneAppData.ZenleTix Then
                UpravZenleTixDict(dict)
            End If

            If SpolocneAppData.Alderio Then
                UpravAlderioDict(dict)
            End If

            If SpolocneAppData.Jaldebex Then
                UpravJaldebexDict(dict)
            End If

            If SpolocneAppData.LorleLor Then
                UpravLorleLorDict(dict)

            End If


            If SpolocneAppData.Zalletec Then
                UpravMasovyrobaZalletecDict(dict)
            End If

            If SpolocneAppData.Selranor Then
                UpravSelranorDict(dict)
            End If

            If SpolocneAppData.Pelmevex Then
                UpravPelmevexDict(dict)
            End If

            If SpolocneAppData.Prineren Then
                UpravPrineRenDict(dict)
            End If

            If SpolocneAppData.ElvaVio Then
                UpravElvaVioDict(dict)
            End If

            If SpolocneAppData.ObrarelCentrala Then
                UpravObrarelCentralaDict(dict)
            End If

            If SpolocneAppData.Daldavan Then
                UpravDaldavanDict(dict)
            End If

            If SpolocneAppData.Plastik Then
                UpravPlastikDict(dict)
            End If

            If SpolocneAppData.Torneria Then
                UpravTorneriaDict(dict)
            End If

            If SpolocneAppData.Obbelix Then
                UpravObbelixDict(dict)
            End If

            If SpolocneAppData.LorreRex Then
                UpravLorreRexDict(dict)
            End If

            If SpolocneAppData.AVM Then
                UpravAvmDict(dict)
            End If

            If SpolocneAppData.Torbevan Then
                UpravTorbevanDict(dict)
            End If

            If SpolocneAppData.Timber Then
                UpravTimberDict(dict)
            End If
            If SpolocneAppData.Welsalio Then
                UpravWelsalioDict(dict)
            End If

            If SpolocneAppData.AZ Then
                UpravAZDict(dict)
            End If

            ' The non-yearly VX scan runs last and only on the first pass. It covers whatever VX
            ' tables are registered in VXkoveTabulky by then.
            DoplnDictionaryVXkoveTabulkyScan(dict)

        End If


    End Sub

    ''' <summary>
    ''' Timber adds a persistent delivery date to tDokladVE.
    ''' </summary>
    Private Sub UpravTimberDict(dict As XPDictionary)
        CreatePersistentDate(dict, GetType(tDokladVE), "DatumDodania", "Dátum dodania", "", Nothing)
    End Sub

    ''' <summary>
    ''' Welsalio adds three Guid columns to tDokladVI that link related documents, a boolean
    ''' JeHlavny flag, and three 100-character text fields on tDokladFS.
    ''' </summary>
    Private Sub UpravWelsalioDict(dict As XPDictionary)

        CreatePersistentGuid(dict, GetType(tDokladVI), "DokladPoskodene", "Doklad poškodené", "", Nothing)
        CreatePersistentGuid(dict, GetType(tDokladVI), "DokladSrot", "Doklad šrot", "", Nothing)
        CreatePersistentGuid(dict, GetType(tDokladVI), "DokladSrot2", "Doklad šrot 2", "", Nothing)

        CreatePersistentBoolean(dict, GetType(tDokladVI), "JeHlavny", "Je hlavný", "", Nothing)

        CreatePersistentString(dict, GetType(tDokladFS), "Text1", "Text1", "", 100, Nothing)
        CreatePersistentString(dict, GetType(tDokladFS), "Text2", "Text2", "", 100, Nothing)
        CreatePersistentString(dict, GetType(tDokladFS), "Text3", "Text3", "", 100, Nothing)

    End Sub

    ''' <summary>
    ''' AZ adds one global boolean setting. Its description says that after catalogue price 2
    ''' changes, its cards whose warehouse has HS "20xx" assigned get the X flag.
    ''' </summary>
    Private Sub UpravAZDict(dict As XPDictionary)
        CreatePersistentBoolean(dict, GetType(tNastaveniaOasisGlobal), "EvidovatPrecenenenieNaMoSkladoch", "Evidovať precenenenie na MO skladoch", "Po zmene katalógovej ceny 2 sa na jej kartách, ktoré majú na sklade priradené HS ""20xx"" nastaví príznak X", Nothing)
    End Sub

    ''' <summary>
    ''' Torbevan only renames existing tKartaStavSarza members. No columns are added.
    ''' </summary>
    Private Sub UpravTorbevanDict(dict As XPDictionary)

        ZmenDisplayName(dict, GetType(tKartaStavSarza), "UDI", "Číslo UL")
        ZmenDisplayName(dict, GetType(tKartaStavSarza), "Text1", "% čistoty")
        ZmenDisplayName(dict, GetType(tKartaStavSarza), "Text2", "Klíčivosť")
        ZmenDisplayName(dict, GetType(tKartaStavSarza), "Text3", "MKS")

    End Sub


    ''' <summary>
    ''' AVM gives tDoklad.Priznak2 a new display name and leaves its storage unchanged.
    ''' </summary>
    Private Sub UpravAvmDict(dict As XPDictionary)

        ZmenDisplayName(dict, GetType(tDoklad), "Priznak2", "Zaradiť do bilancie")

    End Sub

    ''' <summary>
    ''' Schema changes for tDokladFS tables are delegated to IndexyDokladFS, which receives the
    ''' table list together with this instance.
    ''' </summary>
    Private Sub UpravDokladFSSchema(tabulky() As DevExpress.Xpo.DB.DBTable)

        IndexyDokladFS.UpravSchemu(tabulky, Me)

    End Sub


    ''' <summary>
    ''' LorreRex adds a driver text field to tDokladPEVE and renames several members of existing
    ''' classes. It also adds two tSkladovaPozicia references to tPolFS and makes
    ''' tKartaStavSarza.DeleniePol persistent.
    ''' </summary>
    Private Sub UpravLorreRexDict(dict As XPDictionary)

        CreatePersistentString(dict, GetType(tDokladPEVE), "COPVodica", "ČOP vodiča", "", 100, Nothing)

        ZmenDisplayName(dict, GetType(tKatalog), "Dopln_No1", "Tavba")
        ZmenDisplayName(dict, GetType(tDelenie), "SkladKarta", "Zvitok")
        ZmenDisplayName(dict, GetType(tDeleniePol), "PlanovaneMnozstvo", "Plán.hmotnosť")
        ZmenDisplayName(dict, GetType(tDeleniePol), "SkutocneMnozstvo", "Skut.hmotnosť")
        ZmenDisplayName(dict, GetType(tNastaveniaOasisGlobal), "TallatraSklad", "Sklad hotových výrobkov")
        ZmenDisplayName(dict, GetType(tNastaveniaOasisGlobal), "TallatraTypDokladu", "Notifikačné maily pre prepravu")

        ' The two references store the original and the new storage position of a line item,
        ' passed with 100 as the size argument.
        CreatePersistentXpo(dict, GetType(tPolFS), GetType(tSkladovaPozicia), "SkladovaPoziciaPovodna", "Pôvodná skl.pozícia", 100, Nothing)
        CreatePersistentXpo(dict, GetType(tPolFS), GetType(tSkladovaPozicia), "SkladovaPoziciaNova", "Nová skl.pozícia", 100, Nothing)

        ZmenNaPersistent(dict, GetType(tKartaStavSarza), "DeleniePol")

    End Sub

    ''' <summary>
    ''' Alderio adds persistent decimal columns to tDokladCP for the price, discount, margin, VAT
    ''' and commission breakdown, plus a set of cost defaults on tKartaSkladova.
    ''' </summary>
    Private Sub UpravAlderioDict(dict As XPDictionary)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "SposobPrepoctu", "Spôsob prepočtu", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "NakupZariadenia", "Cena za nákup zariadenia", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "ZlavaZNakupuZariadeniaPercento", "Zľava v % z nákupu zariadenia", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "NakupZariadeniaPoZlave", "Cena za nákup zariadenia po zľave", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "Sluzby", "Cena za služby", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "Naklady", "Súčet nákladov", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "HrubaMarzaPercenta", "Hrubá marža (%)", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "HrubaMarza", "Hrubá marža", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "ZlavaPMPercenta", "Zľava PM (%)", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "ZlavaPM", "Zľava (-)/Prirážka (+)", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "PredajnaCenaBezDPH", "Predajná cena bez DPH", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "FinalnaCenaBezDPH", "Finálna cena bez DPH", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "CiastkaDPH", "Čiastka DPH", "", Nothing)
        ' FinalnaCenaCiastkaDPH is given the same caption as CiastkaDPH, so the two columns are
        ' told apart only by member name.
        CreatePersistentDecimal(dict, GetType(tDokladCP), "FinalnaCenaCiastkaDPH", "Čiastka DPH", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "SadzbaDPH", "Sadzba DPH", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "PredajnaCenaSDPH", "Predajná cena s DPH", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "FinalnaCenaSDPH", "Finálna cena s DPH", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "ZakladnaProviziaOZPercenta", "Základná provízia OZ", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "SMNadacia", "SM, nadácia, n.o., appa", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "Sprostredkovanie", "Sprostredkovanie", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "ZrazkaBonus", "Zrážka/bonus", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "KonecnaProvizia", "Konečná provízia", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "NakladyNaMontaz", "Predpokladané náklady na montáž", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "DopravneNaklady", "Dopravné náklady od dodávateľa", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "DodatocneStavUpravy", "Dodatočné stavebné úpravy, pripravenosť", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "ZhotoveniePrudu", "Zhotovenie elektrického prúdu", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "InzPovolStatPozPos", "Inžiniering, povolenia, statika, požiarny posudok", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "ExtraDopravne", "Extra dopravné náklady ku klientovi", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "IneSubdodavky", "Iné subdodávky", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "VypocPredajnaCena", "Vypočítaná predajná cena", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tDokladCP), "Zaokruhlenie", "Zaokrúhlenie", "", Nothing)

        ' The tKartaSkladova columns repeat the cost and percentage names used on tDokladCP, so
        ' the same name refers to a card value in one class and a document value in the other.
        CreatePersistentDecimal(dict, GetType(tKartaSkladova), "HrubaMarzaPercenta", "Percentá hrubej marže", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tKartaSkladova), "ZakladnaProviziaOZPercenta", "Základná provízia OZ percentá", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tKartaSkladova), "NakladyNaMontaz", "Predpokladané náklady na montáž", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tKartaSkladova), "DopravneNaklady", "Dopravné náklady od dodávateľa", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tKartaSkladova), "DodatocneStavUpravy", "Dodatočné stavebné úpravy, pripravenosť", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tKartaSkladova), "ZhotoveniePrudu", "Zhotovenie elektrického prúdu", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tKartaSkladova), "InzPovolStatPozPos", "Inžiniering, povolenia, statika, požiarny posudok", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tKartaSkladova), "ExtraDopravne", "Extra dopravné náklady ku klientovi", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tKartaSkladova), "IneSubdodavky", "Iné subdodávky", "", Nothing)


    End Sub

End Class
