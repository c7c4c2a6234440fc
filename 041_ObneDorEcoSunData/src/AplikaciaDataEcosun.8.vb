' Customizes the XPO metadata dictionary of this application data class for individual
' installations. Each private method takes an XPDictionary and changes it in place: it adds
' persistent or aliased members through the base class helpers, attaches display-name and
' description attributes to existing members, replaces persistent alias expressions or forces
' database column types. The methods share no state apart from the dictionary they are given.
' Several of them target the same members with different captions or expressions, such as the
' generic settings fields of tNastaveniaOasisGlobal, tPol.Popis and tAdresa.OsobaAleboAdresa.
' Metadata changes only affect code that reads the dictionary afterwards, so these methods have to
' run before the dictionary is used to open sessions or update the database schema.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Data
Imports LinqToDB
Imports System.IO
Imports ObneDor.Fw.Base
Imports System.ComponentModel


Partial Public Class AplikaciaDataEcosun
    Inherits ObneDor.Fw.Data.AplikaciaData


    ''' <summary>
    ''' Adds three columns to tPol and gives four generic settings fields warehouse-number and
    ''' document-type captions. FindMember returns Nothing for a name that is not on the class, so
    ''' every member relabeled here must exist on tNastaveniaOasisGlobal or the AddAttribute call
    ''' fails.
    ''' </summary>
    Private Sub UpravQuataviaDict(dict As XPDictionary)
        CreatePersistentBoolean(dict, GetType(tPol), "Komin", "Komín", "", Nothing)
        CreatePersistentInteger(dict, GetType(tPol), "Vyska", "Výška", "", Nothing)

        CreatePersistentXpo(dict, GetType(tPol), GetType(Guid), "SuvisiacaPol", "Súvisiaca položka", 100, Nothing)

        Dim tNastaveniaInfo As XPClassInfo = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
        Dim propInfo As XPMemberInfo

        ' Settings members of tNastaveniaOasisGlobal are reused per installation with different
        ' captions. The meaning of, for example, TallatraSklad or IcoPelvinoCZ depends on
        ' which of these methods ran.
        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.TallatraSklad))
        ' DXDisplayNameAttribute looks the caption up in the EcoSunDataRes resources with the
        ' member name as key, and the last argument is the caption shown when no resource entry
        ' exists. DescriptionAttribute adds the longer help text.
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.TallatraSklad), "Sklad zrenia"))
        propInfo.AddAttribute(New DescriptionAttribute("Číslo skladu zrenia"))

        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.ObsaliaSklad))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.ObsaliaSklad), "Sklad hotových výrobkov"))
        propInfo.AddAttribute(New DescriptionAttribute("Číslo skladu hotovýchých výrobkov"))

        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.TallatraTypDokladu))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.TallatraTypDokladu), "Typ dokladu pre prevod"))
        propInfo.AddAttribute(New DescriptionAttribute("Typ dokladu pre prevod výrobkov (253 Výdaj interný - prevod Do iného skladu)"))

        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.ObsaliaTypDokladu))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.ObsaliaTypDokladu), "Typ dokladu pre korekciu"))
        propInfo.AddAttribute(New DescriptionAttribute("DL s týmto typom je možné vyradiť zo skladu cez funkciu ""Generovať korekciu výroby"". DL s týmto typom sa nepočítajú Do zápočtov. Zadávajte ""Kód"" typu dokladu. Viac typov oddeľte bodkočiarkou ;"))
    End Sub


    ''' <summary>
    ''' Gives IcoPelvinoCZ a warehouse-number caption and adds two Boolean flags, one on tPol and
    ''' one on the settings class itself, so the new setting is stored next to the existing settings
    ''' fields.
    ''' </summary>
    Private Sub UpravEllarelDict(dict As XPDictionary)
        Dim tNastaveniaInfo As XPClassInfo = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
        Dim propInfo As XPMemberInfo
        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.IcoPelvinoCZ))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.IcoPelvinoCZ), "Číslo expedičného skladu"))

        CreatePersistentBoolean(dict, GetType(tPol), "NastavPartnerZlava", "Nastav zľavu partnera", "", Nothing)

        CreatePersistentBoolean(dict, GetType(tNastaveniaOasisGlobal), "DoEshopiPosielat4NoveTecDocStlpce", "Do eshopu posielať 4 nové TecDoc stĺpce", "", Nothing)
    End Sub


    ''' <summary>
    ''' Adds a Boolean flag to tOrganizacia and reuses TallatraSklad for the number of a non-stock
    ''' item, the same field that UpravQuataviaDict labels as a warehouse number.
    ''' </summary>
    Private Sub UpravQuavazoDict(dict As XPDictionary)

        CreatePersistentBoolean(dict, GetType(tOrganizacia), "GenerovatPenale", "Generovať penále", "", Nothing)

        Dim tNastaveniaInfo As XPClassInfo = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
        Dim propInfo As XPMemberInfo
        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.TallatraSklad))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.TallatraSklad), "Číslo neskladovej položky pre generovanie položky so zľavou"))
        propInfo.AddAttribute(New DescriptionAttribute("Číslo neskladovej položky pre generovanie položky so zľavou"))

    End Sub


    ''' <summary>
    ''' Only relabels two existing settings fields, as a service URL and an API key; only attributes
    ''' are added, so their stored values and types stay as they are.
    ''' </summary>
    Private Sub UpravWellalorDict(dict As XPDictionary)
        Dim tNastaveniaInfo As XPClassInfo = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
        Dim propInfo As XPMemberInfo
        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.ObrarelObneDorTestUrl))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.ObrarelObneDorTestUrl), "Helios URL"))

        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.SelvaVanKluc))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.SelvaVanKluc), "API klúč"))
    End Sub


    ''' <summary>
    ''' Relabels IcoPelvinoCZ as a document type and puts the operating site's identifier in front
    ''' of the address text that UpravDefaultDict builds.
    ''' </summary>
    Private Sub UpravTalbetoDict(dict As XPDictionary)
        Dim tNastaveniaInfo As XPClassInfo = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
        Dim propInfo As XPMemberInfo
        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.IcoPelvinoCZ))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.IcoPelvinoCZ), "Typ dokladu pre automatickú tlač"))

        ' String.Format puts the default expression in place of {0}, so the site identifier and a
        ' space are prefixed when Prevadzka is set. For example, IdPrevadzky P1, Nazov Shop and
        ' CelaAdresa Main 1 give 'P1 Shop, Main 1'. With no Prevadzka the prefix is '' and the
        ' output equals the default alias.
        Dim textPrev As String = String.Format("Concat(IIf(IsNullOrEmpty(Prevadzka), '', Prevadzka.IdPrevadzky + ' '), {0})", "IIf(IsNullOrEmpty(Prevadzka), IIf(IsNullOrEmpty(Osoba), CelaAdresa, Concat(Osoba.CeleMeno, ', ' , CelaAdresa)), Prevadzka.Nazov+', '+CelaAdresa)")
        Me.ChangePersistentAliasExpression(dict, GetType(tAdresa), "OsobaAleboAdresa", textPrev)

    End Sub


    ''' <summary>
    ''' Relabels IcoPelvinoCZ once more, here as tare values for a scale.
    ''' </summary>
    Private Sub UpravElvaVioDict(dict As XPDictionary)
        Dim tNastaveniaInfo As XPClassInfo = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
        Dim propInfo As XPMemberInfo
        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.IcoPelvinoCZ))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.IcoPelvinoCZ), "Tary pre váhu MartesNT"))
    End Sub

    ''' <summary>
    ''' Relabels six fields of tDoklad and four settings fields, adds a Boolean JeProtidoklad alias
    ''' to two document classes and replaces the overdue-days alias on tSaldo.
    ''' </summary>
    Private Sub UpravObrarelCentralaDict(dict As XPDictionary)
        Dim tNastaveniaInfo As XPClassInfo = dict.GetClassInfo(GetType(tDoklad))
        Dim propInfo As XPMemberInfo
        propInfo = tNastaveniaInfo.FindMember(NameOf(tDoklad.RozvozVarA))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tDoklad.RozvozVarA), "Kód cenovej hladiny"))
        propInfo = tNastaveniaInfo.FindMember(NameOf(tDoklad.LinkaVarA))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tDoklad.LinkaVarA), "Číslo akcie/zmluvy"))
        propInfo = tNastaveniaInfo.FindMember(NameOf(tDoklad.Prevzal))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tDoklad.Prevzal), "Vybavuje"))
        propInfo = tNastaveniaInfo.FindMember(NameOf(tDoklad.DopravcaMeno))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tDoklad.DopravcaMeno), "Kód dopravy"))
        propInfo = tNastaveniaInfo.FindMember(NameOf(tDoklad.PoradieVarA))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tDoklad.PoradieVarA), "Doba splatnosti"))
        propInfo = tNastaveniaInfo.FindMember(NameOf(tDoklad.Poznamka2))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tDoklad.Poznamka2), "Konečný príjemca"))

        ' The variable is reassigned from tDoklad to the settings class here, so the members below
        ' are looked up on tNastaveniaOasisGlobal.
        tNastaveniaInfo = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.TestovaciMail))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.TestovaciMail), "Maily pre notifikácie z API"))

        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.IcoPelvinoCZ))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.IcoPelvinoCZ), "Neskladová položka pre obstarávací náklad"))

        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.ZatazenkaCesta))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.ZatazenkaCesta), "Čísla neskladových kariet dopravy pre Intrastat (oddelené ;)"))

        ' JeProtidoklad is an alias, so XPO evaluates the comparison in the criteria string per
        ' object instead of storing a column. tDokladPEVE compares GeneratorFaOid, while
        ' tDokladOPF compares ProtidokladOid.
        Me.CreatePersistentAlias(dict, GetType(tDokladPEVE), "GeneratorFaOid != '00000000-0000-0000-0000-000000000000'", GetType(Boolean), "JeProtidoklad", "Je protidoklad")
        Me.CreatePersistentAlias(dict, GetType(tDokladOPF), "ProtidokladOid != '00000000-0000-0000-0000-000000000000'", GetType(Boolean), "JeProtidoklad", "Je protidoklad")

        ' Omeskanie counts overdue days beyond a 14-day grace period. When Rozdiel is 0 the end
        ' point is DatumPoslednejUhrady, otherwise today. With Rozdiel 0 and DatumPoslednejUhrady
        ' 19 days after DatumSplatnosti it gives 19 - 14 = 5. At 10 days it gives 0, because any
        ' difference up to 14 yields 0. With Rozdiel not 0 and 30 days past DatumSplatnosti it
        ' gives 16.
        Me.ChangePersistentAliasExpression(dict, GetType(tSaldo), "Omeskanie", "iif(Rozdiel=0,iif(DateDiffDay(DatumSplatnosti, DatumPoslednejUhrady)<=14, 0, DateDiffDay(DatumSplatnosti, DatumPoslednejUhrady)-14),iif(DateDiffDay(DatumSplatnosti, Now())<=14, 0, DateDiffDay(DatumSplatnosti, Now())-14))")

    End Sub

    ''' <summary>
    ''' Only relabels ApiPoslednaSynchronizaciaKatalogu as the date of the last order-status upload
    ''' to an e-shop.
    ''' </summary>
    Private Sub UpravDaldavanDict(dict As XPDictionary)
        Dim tNastaveniaInfo As XPClassInfo = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
        Dim propInfo As XPMemberInfo
        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.ApiPoslednaSynchronizaciaKatalogu))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.ApiPoslednaSynchronizaciaKatalogu), "Dátum posledného odoslania stavov OBJ do ClickEshop"))
    End Sub

    ''' <summary>
    ''' Adds four decimal amounts of lent goods, one per warehouse, to tPripad. It also adds a
    ''' decimal alias on tOrganizacia that totals them over that organization's tPripad records.
    ''' </summary>
    Private Sub UpravZenvoLorDict(dict As XPDictionary)
        CreatePersistentDecimal(dict, GetType(tPripad), "HodnotaZapoziciekSklad01", "Sklad 51 - ZENVOLOR hodnota požičaného tovaru", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tPripad), "HodnotaZapoziciekSklad02", "Sklad 52 - DOKA hodnota požičaného tovaru", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tPripad), "HodnotaZapoziciekSklad03", "Sklad 53 - Brivefen Brivefen hodnota požičaného tovaru", "", Nothing)
        CreatePersistentDecimal(dict, GetType(tPripad), "HodnotaZapoziciekSklad04", "Sklad 54 - WELBENEX hodnota požičaného tovaru", "", Nothing)
        Dim text As String = "HodnotaZapoziciekSklad01 + HodnotaZapoziciekSklad02 + HodnotaZapoziciekSklad03 + HodnotaZapoziciekSklad04"
        ' The criteria [<tPripad>][...] selects tPripad objects whose Organizacia is set and
        ' equals ^.Oid, which is the Oid of the tOrganizacia being evaluated. Sum then adds each
        ' record's four-field total. Two matching records with 10, 0, 5, 0 and 1, 1, 1, 1 give 15
        ' + 4 = 19.
        CreatePersistentAlias(dict, GetType(tOrganizacia), $"[<tPripad>][not isnull(Organizacia) and Organizacia = ^.Oid].Sum({text})", GetType(Decimal), "hodnotaZakaziek", "Hodnota zákaziek")
    End Sub


    ''' <summary>
    ''' Uses the same Popis expression as UpravDefaultDict but drops the date of the collecting
    ''' delivery note from the generated text.
    ''' </summary>
    Private Sub UpravZenleTixDict(dict As XPDictionary)

        Dim popisAlias As String = "iif(not IsNullOrEmpty(PoznamkaText) and CenaBezDph = 0 and CenaDph = 0 and CmCenaBezDph = 0 and CmCenaDph = 0 and isnull(SkladKarta), iif(not isnull(ZbernyDL) and contains(PoznamkaText, 'DL: '), '*** DL ' + ToStr(ZbernyDL.Cislo) + ' z '+ToStr(GetDay(ZbernyDL.Datum))+'.'+ToStr(GetMonth(ZbernyDL.Datum))+'.'+ToStr(GetYear(ZbernyDL.Datum)), PoznamkaText), Nazov)"
        ' Replace removes the ' z day.month.year' part and leaves '*** DL ' +
        ' ToStr(ZbernyDL.Cislo), so note 123 shows as '*** DL 123'. The search text must match the
        ' expression above character for character. If only one of them is edited, Replace finds
        ' nothing and the date stays in.
        popisAlias = popisAlias.Replace("+ ' z '+ToStr(GetDay(ZbernyDL.Datum))+'.'+ToStr(GetMonth(ZbernyDL.Datum))+'.'+ToStr(GetYear(ZbernyDL.Datum))", String.Empty)
        Me.ChangePersistentAliasExpression(dict, GetType(tPol), NameOf(tPol.Popis), popisAlias)
    End Sub

    ''' <summary>
    ''' Sets the baseline Popis expression for tPol and the OsobaAleboAdresa expression for tAdresa.
    ''' UpravZenleTixDict and UpravTalbetoDict build their variants from these same texts.
    ''' </summary>
    Private Sub UpravDefaultDict(dict As XPDictionary)
        ' Popis shows the note instead of Nazov only for a text line: PoznamkaText is not empty,
        ' all four prices are 0 and there is no SkladKarta. If such a line also has ZbernyDL and
        ' its note contains 'DL: ', it becomes '*** DL ' plus that note's number, ' z ' and its
        ' day.month.year. Every other line shows Nazov.
        Dim popisAlias As String = "iif(not IsNullOrEmpty(PoznamkaText) and CenaBezDph = 0 and CenaDph = 0 and CmCenaBezDph = 0 and CmCenaDph = 0 and isnull(SkladKarta), iif(not isnull(ZbernyDL) and contains(PoznamkaText, 'DL: '), '*** DL ' + ToStr(ZbernyDL.Cislo) + ' z '+ToStr(GetDay(ZbernyDL.Datum))+'.'+ToStr(GetMonth(ZbernyDL.Datum))+'.'+ToStr(GetYear(ZbernyDL.Datum)), PoznamkaText), Nazov)"
        Me.ChangePersistentAliasExpression(dict, GetType(tPol), NameOf(tPol.Popis), popisAlias)

        ' The result depends on which fields are filled. With Prevadzka it is the site's 'Nazov,
        ' CelaAdresa'. Without it but with Osoba it is 'CeleMeno, CelaAdresa'. With neither it is
        ' just CelaAdresa.
        Dim textPrev As String = "IIf(IsNullOrEmpty(Prevadzka), IIf(IsNullOrEmpty(Osoba), CelaAdresa, Concat(Osoba.CeleMeno, ', ' , CelaAdresa)), Prevadzka.Nazov+', '+CelaAdresa)"
        Me.ChangePersistentAliasExpression(dict, GetType(tAdresa), "OsobaAleboAdresa", textPrev)

    End Sub

    ''' <summary>
    ''' Relabels two settings fields and adds a reference member to tPolFS. It creates per-warehouse
    ''' stock columns on tSumarPoloziekZODPFV from a text file and adds three further persistent
    ''' members.
    ''' </summary>
    Private Sub UpravBAZDict(dict As XPDictionary)
        Dim tNastaveniaInfo As XPClassInfo = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
        Dim propInfo As XPMemberInfo

        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.IcoPelvinoCZ))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.IcoPelvinoCZ), "Číslo skladu baliarne"))

        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.TestovaciMail))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.TestovaciMail), "Čísla skladov, pre ktoré sa nebude kontrolovať množstvo na skladových pozíciách (oddelené bodkočiarkou)."))

        Dim polfs As XPClassInfo = dict.GetClassInfo(GetType(tPolFS))
        Dim mi_SkladPozicieProti As XPMemberInfo = polfs.FindMember("SkladPozicieProti")
        ' The member is created only when absent, so running this method again on the same
        ' dictionary adds no second SkladPozicieProti. It holds a reference to tSkladovaPozicia.
        If mi_SkladPozicieProti Is Nothing Then
            mi_SkladPozicieProti = polfs.CreateMember("SkladPozicieProti", GetType(tSkladovaPozicia))
        End If

        ' The warehouse list is read from ZoznamSkladov.txt in the folder given by
        ' SpolocneAppData.CestaZdrojaDLL. A missing or empty file adds no warehouse columns. The
        ' columns match only the warehouses listed when the dictionary is built.
        Dim zoznamSkladov As String = Path.Combine(SpolocneAppData.CestaZdrojaDLL, "ZoznamSkladov.txt")

        If File.Exists(zoznamSkladov) Then
            Dim txt = ObneDor.Fw.Base.Subory.FileToStr(zoznamSkladov)
            If txt.IsNotEmpty Then
                ' Any exception in parsing or member creation ends the file block. Members created
                ' before it stay in the dictionary, and the method goes on with the members after
                ' the block.
                Try
                    ' Entries are comma separated, and only the trimmed text before the first
                    ' semicolon of each entry names the warehouse. For example, ' 51, 52, 90;91'
                    ' gives Stav, Prevedene and Chybajuce columns for 51, 52 and 90.
                    For Each skladName As String In txt.Split(","c)
                        Dim cisloSkladu As String = Trim(skladName.Split(";"c)(0))
                        Me.CreatePersistentDecimal(dict, GetType(tSumarPoloziekZODPFV), "Stav" + cisloSkladu, "Stav na " + cisloSkladu, "", Nothing)
                        Me.CreatePersistentDecimal(dict, GetType(tSumarPoloziekZODPFV), "Prevedene" + cisloSkladu, "Prevedené z " + cisloSkladu, "", Nothing)
                        Me.CreatePersistentDecimal(dict, GetType(tSumarPoloziekZODPFV), "Chybajuce" + cisloSkladu, "Chýba na " + cisloSkladu, "", Nothing)
                    Next
                    ' A semicolon anywhere makes the last comma-separated entry the list of
                    ' warehouses to order on. In the example, ' 90;91' yields Objednane90 and
                    ' Objednane91, so 90 gets both stock and ordered columns. Because the check
                    ' looks at the whole text, '51;9, 52' also creates Objednane52 from the last
                    ' entry.
                    If txt.Contains(";") Then
                        Dim skladyNaObjednat As String = txt.Split(","c).Last

                        For Each skladName As String In skladyNaObjednat.Split(";"c)
                            Me.CreatePersistentDecimal(dict, GetType(tSumarPoloziekZODPFV), "Objednane" + Trim(skladName), "Objednané na fiktívny sklad " + Trim(skladName), "", Nothing)
                        Next

                    End If
                Catch ex As Exception

                End Try
            End If
        End If

        ' Adds a string member with 100 passed as its size to tDokladODPFV, plus two Boolean flags
        ' on the document type and mail template classes. These do not depend on the file above.
        Me.CreatePersistentString(dict, GetType(tDokladODPFV), "Balenia", "Kategórie pre balenia", "", 100, Nothing)

        Me.CreatePersistentBoolean(dict, GetType(tDokladTyp), "PreEshop", "Typ určený pre E-shop", "", Nothing)
        Me.CreatePersistentBoolean(dict, GetType(tSablonaMail), "TeloZTypu", "Telo šablóny z typu", "", Nothing)

    End Sub

    ''' <summary>
    ''' Relabels ObdobieZapozicky on tDokladVE and adds a computed string alias, SmeryRozvozov, to
    ''' the same class.
    ''' </summary>
    Private Sub UpravPelvinoDict(dict As XPDictionary)
        Dim tNastaveniaInfo As XPClassInfo = dict.GetClassInfo(GetType(tDokladVE))
        Dim propInfo As XPMemberInfo
        propInfo = tNastaveniaInfo.FindMember(NameOf(tDokladVE.ObdobieZapozicky))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tDokladVE), NameOf(EcoSunDataRes), NameOf(tDokladVE.ObdobieZapozicky), "Protidoklad"))

        ' The FindMember check makes sure the alias is created and captioned only once per
        ' dictionary.
        If tNastaveniaInfo.FindMember("SmeryRozvozov") Is Nothing Then
            ' Cinnosti comes from the delivery address's organization when there is one, otherwise
            ' from its operating site. It is '' when the address is missing or both the
            ' organization and the site are missing.
            propInfo = tNastaveniaInfo.CreateAliasedMember("SmeryRozvozov", GetType(String), "IIf(IsNullOrEmpty(AdresaDorucenia), '',IIf(IsNullOrEmpty(AdresaDorucenia.Organizacia),IIf(IsNullOrEmpty(AdresaDorucenia.Prevadzka),'',AdresaDorucenia.Prevadzka.Cinnosti),AdresaDorucenia.Organizacia.Cinnosti ))")
            propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tDokladVE), NameOf(EcoSunDataRes), "SmeryRozvozov", "Smery rozvozov"))
        End If
    End Sub

    ''' <summary>
    ''' Adds the price-origin string and an Integer member BolaUplatnenaOdberZlava to tPol.
    ''' </summary>
    Private Sub UpravEvmeviaDict(dict As XPDictionary)
        ' The same member with the same caption and length is also created in UpravSelranorDict.
        CreatePersistentString(dict, GetType(tPol), "PovodADruhCeny", "Pôvod a druh ceny", "", 100, Nothing)
        CreatePersistentInteger(dict, GetType(tPol), "BolaUplatnenaOdberZlava", "Bola uplatnená odberateľská zľava", "", Nothing)
    End Sub

    Private Sub UpravSelranorDict(dict As XPDictionary)
        CreatePersistentString(dict, GetType(tPol), "PovodADruhCeny", "Pôvod a druh ceny", "", 100, Nothing)
    End Sub

    ''' <summary>
    ''' Relabels IcoPelvinoCZ as a production server URL and adds a Boolean flag to tKatalog.
    ''' </summary>
    Private Sub UpravObvofenDict(dict As XPDictionary)

        Dim tNastaveniaInfo As XPClassInfo = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
        Dim propInfo As XPMemberInfo
        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.IcoPelvinoCZ))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.IcoPelvinoCZ), "URL adresa pre produkčný server Oasybri API"))


        ' The last argument carries extra attributes for the new member, here a
        ' HromadnaZmenaPovolenaAttribute, whereas the other CreatePersistent calls in this class
        ' pass Nothing.
        Me.CreatePersistentBoolean(dict, GetType(tKatalog), "PovoliDokladSNulovouDph", "Povoliť uložiť doklad s 0% DPH", "", New List(Of Attribute) From {
                New HromadnaZmenaPovolenaAttribute("", False, Nothing, Nothing, False, "Oid")
            })
    End Sub

    ''' <summary>
    ''' Sets the database column type of two existing price members of tZariadeniePocitadlo to
    ''' float. XPO reads DbTypeAttribute when it creates or updates the table, so this changes the
    ''' schema, not the property's .NET type.
    ''' </summary>
    Private Sub UpravSollerenDict(dict As XPDictionary)
        Dim tZariadeniePocitadloInfo As XPClassInfo = dict.GetClassInfo(GetType(tZariadeniePocitadlo))
        Dim propInfo As XPMemberInfo
        propInfo = tZariadeniePocitadloInfo.FindMember(NameOf(tZariadeniePocitadlo.Cena))
        propInfo.AddAttribute(New DevExpress.Xpo.DbTypeAttribute("float"))

        propInfo = tZariadeniePocitadloInfo.FindMember(NameOf(tZariadeniePocitadlo.CenaNakup))
        propInfo.AddAttribute(New DevExpress.Xpo.DbTypeAttribute("float"))
    End Sub

    ''' <summary>
    ''' Sets the Penale and PercentoPenale columns to decimal(17,7): 17 digits in total with 7 after
    ''' the point leaves 10 before it, so values up to 9999999999.9999999 fit.
    ''' </summary>
    Private Sub UpravTortatixDict(dict As XPDictionary)
        Dim tSaldoPenaleInfo As XPClassInfo = dict.GetClassInfo(GetType(tSaldoPenale))
        Dim propInfo As XPMemberInfo
        propInfo = tSaldoPenaleInfo.FindMember(NameOf(tSaldoPenale.Penale))
        propInfo.AddAttribute(New DevExpress.Xpo.DbTypeAttribute("decimal(17,7)"))

        propInfo = tSaldoPenaleInfo.FindMember(NameOf(tSaldoPenale.PercentoPenale))
        propInfo.AddAttribute(New DevExpress.Xpo.DbTypeAttribute("decimal(17,7)"))
    End Sub


    Private Sub UpravWelbenex(dict As XPDictionary)
        Dim tPolFsInfo As XPClassInfo = dict.GetClassInfo(GetType(tPolFS))

    End Sub

    ''' <summary>
    ''' Adds an integer member PoradoveCisloZaznamu to tPripad when it is absent. It also gives six
    ''' settings fields captions for notification templates and an e-mail address list.
    ''' </summary>
    Private Sub UpravAlsario(dict As XPDictionary)
        Dim tPripadInfo As XPClassInfo = dict.GetClassInfo(GetType(tPripad))
        ' The caption is attached only in the branch that creates the member. If
        ' PoradoveCisloZaznamu already exists, neither the member nor its caption is touched.
        If tPripadInfo.FindMember("PoradoveCisloZaznamu") Is Nothing Then
            Dim mi_PoradoveCislo As XPCustomMemberInfo = tPripadInfo.CreateMember("PoradoveCisloZaznamu", GetType(Integer))
            mi_PoradoveCislo.AddAttribute(New DXDisplayNameAttribute(GetType(tPripad), NameOf(EcoSunDataRes), "PoradoveCisloZaznamu", "Poradové číslo záznamu"))
        End If


        ' Each FindMember below must find its member, since AddAttribute is called on the result
        ' without a check.
        Dim tNastaveniaInfo As XPClassInfo = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
        Dim propInfo As XPMemberInfo

        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.NmvsHeaderLoginID))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.NmvsHeaderLoginID), "Šablóna pre novú objednávku"))

        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.NmvsHeaderUserID))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.NmvsHeaderUserID), "Šablóna pri zmene dátumu expedície"))

        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.NmvsHeaderPassword))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.NmvsHeaderPassword), "Šablóna pri zmene objednaného množstva"))

        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.NotifObjdPoznamka))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.NotifObjdPoznamka), "Šablóna pri zmene poznámky"))

        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.NotifObjdPopis))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.NotifObjdPopis), "Šablóna pri zmene popisu"))

        propInfo = tNastaveniaInfo.FindMember(NameOf(tNastaveniaOasisGlobal.NmvsCertificateFilePath))
        propInfo.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), NameOf(EcoSunDataRes), NameOf(tNastaveniaOasisGlobal.NmvsCertificateFilePath), "E-mail adresy notifikácie"))


    End Sub
End Class
