' Stores mail templates, each tied to an agenda, a name, a template file path, sender details and,
' for received orders, an order state. Shared helpers decide which template belongs to a document.
' VratSablonaInfo and the VratDokladAgenda overloads translate between agendas, merge template
' names, data types and event record types. Sending runs from SpracujDokladSablonaMail through
' VratTypDokladuSablonaMail and VratTypDokladuSablona, which fills the shared
' NastaveniaTypDokladuSablona list from TypDokladu-Sablona.cfg on first need.
' VratZaznamNastaveniaTypDokladuSablona then matches the document's type code with wildcard
' fallback, the template record is found by Nazov, and GenerovanieMailSablona sends it.
Imports System.IO
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<ObneDor.Fw.Data.Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.tSL_ECO_SUN)>
<ObneDor.Fw.Data.NazovTabulky("Šablóna emailu", "Šablóny emailov")>
<ObneDor.Fw.Data.TypTabulky(ObneDor.Fw.Data.TypTabulkyAttribute.Ciselnik.NIE)>
Public Class tSablonaMail
    Inherits XpoEcoSun

    ''' <summary>
    ''' Members without an explicit value count on from the previous one. FakturyVystavene through
    ''' Servis are 0 to 8, Projekt is 17, Schvaľovanie 9, Zákazka through ZakaznickeKarty 10 to 16,
    ''' the hidden members 18 to 26 and Mail 60, so each primary name has its own number.
    ''' </summary>
    Public Enum eAgenda
        <ComponentModel.Description("Faktúry vystavené")>
        FakturyVystavene
        <ComponentModel.Description("Faktúry došlé")>
        FakturyDosle
        <ComponentModel.Description("Objednávky došlé")>
        ObjednavkyDosle
        <ComponentModel.Description("Objednávky vystavené")>
        ObjednavkyVystavene
        <ComponentModel.Description("Skladové karty")>
        KartaSkladova
        <ComponentModel.Description("Organizácie")>
        Organizacie

        <ComponentModel.Description("Reklamácia")> Reklamácia
        <ComponentModel.Description("Obchod")> Obchod
        <ComponentModel.Description("Servis")> Servis
        ''' <summary>
        ''' XPO stores Agenda as this integer, so changing the explicit 17 or 9 would change what
        ''' already saved templates mean.
        ''' </summary>
        <ComponentModel.Description("Projekt")> Projekt = 17
        <ComponentModel.Description("Schvaľovanie")> Schvaľovanie = 9
        <ComponentModel.Description("Zákazka")> Zákazka

        <ComponentModel.Description("Žiadanka")> Ziadanka
        <ComponentModel.Description("Jednostranné zápočty")> JednostranneZapocty
        <ComponentModel.Description("Vzájomné zápočty")> VzajomneZapocty
        <ComponentModel.Description("Cenové ponuky")> CenovePonuky
        <ComponentModel.Description("Cenové dopyty")> CenoveDopyty
        <ComponentModel.Description("Zákaznícke karty")> ZakaznickeKarty

        ' Agendas EditSablonaMail has a data preview for but this version keeps no template for (VratSablonaInfo gives
        ' no table, so the form stops before their preview); not offered in the agenda picker.
        <ComponentModel.Browsable(False)> FakturaPoZaloh = 18
        <ComponentModel.Browsable(False)> PotvrdenieObjPrijate = 19
        <ComponentModel.Browsable(False)> KomunikacneCislo = 20
        <ComponentModel.Browsable(False)> DoklProvFin = 21
        <ComponentModel.Browsable(False)> Bank = 22
        <ComponentModel.Browsable(False)> Pokladna = 23
        <ComponentModel.Browsable(False)> Sklad = 24
        <ComponentModel.Browsable(False)> MzdSam = 25
        <ComponentModel.Browsable(False)> Zalohova = 26
        ' s18h: the agenda of the plain mail templates a delivery method (tDoprava.Sablona, 002 EditDoprava) offers
        <ComponentModel.Browsable(False)> <ComponentModel.Description("Mail")> Mail = 60
        ' r5c: names GenerovanieMailSablonaWin (014) uses for the members above
        Organizacia = Organizacie
        ''' <summary>
        ''' Like Organizacia above, these aliases share values (12 and 13) with the members they
        ''' name, so they compare equal, and Enum.ToString for such a value may give either name.
        ''' </summary>
        JednostrannyZapocet = JednostranneZapocty
        OboustrannyZapocet = VzajomneZapocty
    End Enum

    ''' <summary>
    ''' The config file's first column is read as this integer: 1 selects VznikDokladu, 131 selects
    ''' Pri_automatickej_fakturacii, and a non-numeric entry becomes 0, Nikdy.
    ''' </summary>
    Public Enum eKedySpracovanie
        Nikdy                         ' Neviaz žiadnu šablónu mailu ani generovanie dokladu.

        VznikDokladu = 1        ' Spracuj šablónu mailu pri vzniku dokladu.

        CislaBalikov = 2        ' Posielaj iba šablónu mailu. Číslo dodacieho listu (balíka) vzniklo a priradilo sa k dokladu.

        ObjednavkaImportWebObchod = 101 'Posielaj bez dodacieho listu.

        ObjednavkaZmenaDoprava = 111        ' posielaj dodací list.
        ObjednavkaZmenaStav = 121        ' posielaj dodací list.
        Pri_automatickej_fakturacii = 131        ' r5e: GLSImportStavu, when the invoice is made automatically.
        ' s14g002k: names of the other data version the document windows (002, issue 23) use
        Schvalen = 141
    End Enum

    ''' <summary>
    ''' Shared by all instances; nothing in this class assigns or reads these two fields.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As System.Type
    <NonPersistent()> Public Shared GridForm As System.Type

    ''' <summary>
    ''' Returns both results through ByRef parameters.
    ''' </summary>
    Public Shared Sub VratSablonaInfo(pAgenda As eAgenda, ByRef pSablonaNazov As String, ByRef pTypDat As Type)
        Select Case pAgenda
            Case eAgenda.FakturyVystavene
                pSablonaNazov = "MailyMerge_SM_FV"
                pTypDat = GetType(tDokladVE)
            Case eAgenda.FakturyDosle
                pSablonaNazov = "MailyMerge_SM_FD"
                pTypDat = GetType(tDokladPE)
            Case eAgenda.ObjednavkyDosle
                pSablonaNazov = "MailyMerge_SM_OD"
                pTypDat = GetType(tDokladODPFV)
            Case eAgenda.ObjednavkyVystavene
                pSablonaNazov = "MailyMerge_SM_OV"
                pTypDat = GetType(tDokladOVPFD)
            Case eAgenda.KartaSkladova
                pSablonaNazov = "MailyMerge_SM_KS"
                pTypDat = GetType(tKartaSkladova)
            Case eAgenda.Organizacie
                pSablonaNazov = "MailyMerge_SM_ORG"
                pTypDat = GetType(tOrganizacia)

            ' Six case agendas share one merge template and the tPripad data type;
            ' VratDokladAgenda tells them apart by the case's Typ.
            Case eAgenda.Reklamácia, eAgenda.Obchod, eAgenda.Servis, eAgenda.Projekt, eAgenda.Schvaľovanie, eAgenda.Zákazka
                pSablonaNazov = "MailyMerge_SM_Pripad"
                pTypDat = GetType(tPripad)
            Case eAgenda.Ziadanka
                pSablonaNazov = "MailyMerge_SM_Ziadanka"
                pTypDat = GetType(tZiadanka)
            Case eAgenda.JednostranneZapocty
                pSablonaNazov = "MailyMerge_SM_JednostranneZapocty"
                pTypDat = GetType(tJednostrannyZapocet)
            Case eAgenda.VzajomneZapocty
                pSablonaNazov = "MailyMerge_SM_VzajomneZapocty"
                pTypDat = GetType(tVzajomnyZapocet)
            Case eAgenda.CenovePonuky
                pSablonaNazov = "MailyMerge_SM_CenovePonuky"
                pTypDat = GetType(tDokladCP)
            Case eAgenda.CenoveDopyty
                pSablonaNazov = "MailyMerge_SM_CenoveDopyty"
                pTypDat = GetType(tDokladCD)
            Case eAgenda.ZakaznickeKarty
                pSablonaNazov = "MailyMerge_SM_ZakaznickeKarty"
                pTypDat = GetType(tZakaznickaKarta)

            ' This branch catches the hidden agendas 18 to 26 and Mail, giving an empty name and
            ' Nothing for the type, so callers must check both before use.
            Case Else
                pSablonaNazov = String.Empty
                pTypDat = Nothing
        End Select
    End Sub


    ''' <summary>
    ''' The checks run in order and the first match wins, so if one listed type derives from
    ''' another, the earlier check decides. Any other document type falls through to
    ''' FakturyVystavene, and so does Nothing, since TypeOf Nothing gives False.
    ''' </summary>
    Public Shared Function VratDokladAgenda(ByVal pDoklad As tDoklad) As eAgenda
        If TypeOf (pDoklad) Is tDokladVE Then Return eAgenda.FakturyVystavene
        If TypeOf (pDoklad) Is tDokladPE Then Return eAgenda.FakturyDosle
        If TypeOf (pDoklad) Is tDokladODPFV Then Return eAgenda.ObjednavkyDosle
        If TypeOf (pDoklad) Is tDokladOVPFD Then Return eAgenda.ObjednavkyVystavene
        If TypeOf (pDoklad) Is tDokladCP Then Return eAgenda.CenovePonuky
        If TypeOf (pDoklad) Is tDokladCD Then Return eAgenda.CenoveDopyty

        ' Ostatné zatial neporiešujem.
        Return eAgenda.FakturyVystavene
    End Function

    Public Shared Function VratDokladAgenda(ByVal pOrganizacia As tOrganizacia) As eAgenda
        Return eAgenda.Organizacie
    End Function

    ''' <summary>
    ''' Only the four document agendas map to event record types, and both invoice agendas map to
    ''' the same one. Every other agenda, including Organizacie and the case agendas, gives
    ''' NEDEFINOVANY.
    ''' </summary>
    Public Shared Function VratAgendaUdalostZaznamTyp(ByVal pAgenda As eAgenda) As ObneDor.Fw.Data.eUdalostZaznamuTyp
        Select Case pAgenda
            Case eAgenda.FakturyVystavene : Return Fw.Data.eUdalostZaznamuTyp.DokladVydajZaznam                  '101
            Case eAgenda.FakturyDosle : Return Fw.Data.eUdalostZaznamuTyp.DokladVydajZaznam                      '101
            Case eAgenda.ObjednavkyDosle : Return Fw.Data.eUdalostZaznamuTyp.DokladObjednavkaVydajZaznam        '107
            Case eAgenda.ObjednavkyVystavene : Return Fw.Data.eUdalostZaznamuTyp.DokladObjednavkaPrijemZaznam  '105
            Case Else : Return Fw.Data.eUdalostZaznamuTyp.NEDEFINOVANY
        End Select
    End Function

    ''' <summary>
    ''' When Typ matches none of the six case kinds, the function ends without Return and so yields
    ''' eAgenda's default 0, FakturyVystavene.
    ''' </summary>
    Public Shared Function VratDokladAgenda(ByVal pPripad As tPripad) As eAgenda
        If pPripad.Typ = eTypPripadu.Servis Then Return eAgenda.Servis
        If pPripad.Typ = eTypPripadu.Reklamácia Then Return eAgenda.Reklamácia
        If pPripad.Typ = eTypPripadu.Projekt Then Return eAgenda.Projekt
        If pPripad.Typ = eTypPripadu.Zákazka Then Return eAgenda.Zákazka
        If pPripad.Typ = eTypPripadu.Obchod Then Return eAgenda.Obchod
        If pPripad.Typ = eTypPripadu.Schvaľovanie Then Return eAgenda.Schvaľovanie
    End Function

    ''' <summary>
    ''' Chains the two mappings. For example, tDokladCP gives CenovePonuky, which has no event type,
    ''' so the result is NEDEFINOVANY.
    ''' </summary>
    Public Shared Function VratDokladUdalostZaznamTyp(ByVal pDoklad As tDoklad) As ObneDor.Fw.Data.eUdalostZaznamuTyp
        Return VratAgendaUdalostZaznamTyp(VratDokladAgenda(pDoklad))
    End Function

    ''' <summary>
    ''' An organization always maps to Organizacie, so this always returns NEDEFINOVANY.
    ''' </summary>
    Public Shared Function VratDokladUdalostZaznamTyp(ByVal pOrganizacia As tOrganizacia) As ObneDor.Fw.Data.eUdalostZaznamuTyp
        Return VratAgendaUdalostZaznamTyp(VratDokladAgenda(pOrganizacia))
    End Function

    ''' <summary>
    ''' Holds one line of TypDokladu-Sablona.cfg: when to act, the document type code, the template
    ''' name and the two optional condition values.
    ''' </summary>
    Private Class clsTypSablona
        Public Kedy As eKedySpracovanie
        Public TypDokladu As String
        Public Sablona As String
        Public PodmienkaHodnotaPred As String
        Public PodmienkaHodnota As String
    End Class

    ''' <summary>
    ''' Tries four passes, each requiring Kedy and TypDokladu to match exactly: both conditions
    ''' exact, then PodmienkaHodnotaPred as "*", then PodmienkaHodnota as "*", then both as "*".
    ''' With lines "1;FV;A;*;X" and "1;FV;B;*;*", the query (1, FV, "Nova", "X") misses pass one and
    ''' gets A in pass two, while (1, FV, "Nova", "Y") reaches pass four and gets B. Returns Nothing
    ''' when no pass matches.
    ''' </summary>
    Private Shared Function VratZaznamNastaveniaTypDokladuSablona(pKedy As eKedySpracovanie, pTypDokladu As String, pPodmienkaHodnotaPred As String, pPodmienkaHodnota As String) As clsTypSablona
        Dim nastavenie As clsTypSablona

        nastavenie = NastaveniaTypDokladuSablona.Where(Function(x As clsTypSablona)
                                                           Return x.Kedy = pKedy And x.TypDokladu = pTypDokladu And x.PodmienkaHodnotaPred = pPodmienkaHodnotaPred And x.PodmienkaHodnota = pPodmienkaHodnota
                                                       End Function).FirstOrDefault

        If nastavenie IsNot Nothing Then Return nastavenie
        ' ak je podmienka v konfigu zapisana ako *, plati pre kazdu hodnotu
        nastavenie = NastaveniaTypDokladuSablona.Where(Function(x As clsTypSablona)
                                                           Return x.Kedy = pKedy And x.TypDokladu = pTypDokladu And x.PodmienkaHodnotaPred = "*" And x.PodmienkaHodnota = pPodmienkaHodnota
                                                       End Function).FirstOrDefault

        If nastavenie IsNot Nothing Then Return nastavenie
        nastavenie = NastaveniaTypDokladuSablona.Where(Function(x As clsTypSablona)
                                                           Return x.Kedy = pKedy And x.TypDokladu = pTypDokladu And x.PodmienkaHodnotaPred = pPodmienkaHodnotaPred And x.PodmienkaHodnota = "*"
                                                       End Function).FirstOrDefault

        If nastavenie IsNot Nothing Then Return nastavenie
        nastavenie = NastaveniaTypDokladuSablona.Where(Function(x As clsTypSablona)
                                                           Return x.Kedy = pKedy And x.TypDokladu = pTypDokladu And x.PodmienkaHodnotaPred = "*" And x.PodmienkaHodnota = "*"
                                                       End Function).FirstOrDefault
        Return nastavenie
    End Function

    ''' <summary>
    ''' Shared by every caller and filled lazily. It is reloaded whenever it is Nothing or empty, so
    ''' a missing or empty config file makes each lookup read the disk again.
    ''' </summary>
    Private Shared NastaveniaTypDokladuSablona As List(Of clsTypSablona)

    ''' <summary>
    ''' Builds a fresh list before reading, so a missing or empty file leaves an empty list. Each
    ''' line has the form Kedy;TypDokladu;Sablona, optionally followed by two condition values.
    ''' </summary>
    Private Shared Sub NacitajNastaveniaTypDokladuSablona(pAplikaciaData As AplikaciaDataEcosun)
        NastaveniaTypDokladuSablona = New List(Of clsTypSablona)

        Dim f As New FileInfo(Path.Combine(pAplikaciaData.Cesty.Adresar, "TypDokladu-Sablona.cfg"))

        If Not f.Exists Then Exit Sub

        Dim s As String = ObneDor.Fw.Base.Subory.FileToStr(f.FullName)
        If s.IsEmpty Then Exit Sub

        ' Lines may end in CRLF, LF or CR; a CRLF pair counts as one break, and blank lines are
        ' dropped.
        Dim lines() As String = s.Split({vbCrLf, vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)
        For Each line As String In lines
            Dim p() As String = line.Split(";"c)
            If p.Length < 3 Then Continue For

            Dim kedyStr As String = p(0).Trim
            Dim kedy As Integer = If(IsNumeric(kedyStr), Convert.ToInt32(kedyStr), 0)
            ' The integer is converted without a range check, so a number with no named member is
            ' kept as is.
            Dim kedySpracovanie As eKedySpracovanie = kedy

            Dim typDokladu As String = p(1).Trim
            Dim sablona As String = p(2).Trim

            Dim podmienkaHodnotaPred As String = String.Empty
            Dim podmienkaHodnota As String = String.Empty
            ' Conditions are read only when five or more fields exist. With four fields the fourth
            ' is ignored and both conditions stay empty; fields past the fifth are never read.
            If p.Length >= 5 Then
                podmienkaHodnotaPred = p(3).Trim
                podmienkaHodnota = p(4).Trim
            End If

            ' A line is added only when the lookup, wildcards included, finds nothing for its key.
            ' The first line wins on duplicates, and a later specific line is dropped when an
            ' earlier "*" line already answers it, so specific lines must come first.
            Dim n As clsTypSablona = VratZaznamNastaveniaTypDokladuSablona(kedySpracovanie, typDokladu, podmienkaHodnotaPred, podmienkaHodnota)
            If n Is Nothing Then
                NastaveniaTypDokladuSablona.Add(New clsTypSablona With {
                                                .Kedy = kedySpracovanie, .TypDokladu = typDokladu, .Sablona = sablona,
                                                .PodmienkaHodnotaPred = podmienkaHodnotaPred, .PodmienkaHodnota = podmienkaHodnota})
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills the shared list on first need, using only the data directory of whichever caller
    ''' triggers the load. Returns the matched template name, or an empty string when nothing
    ''' matches.
    ''' </summary>
    Private Shared Function VratTypDokladuSablona(pAplikaciaData As AplikaciaDataEcosun, pKedy As eKedySpracovanie, pTypDokladu As String, pPodmienkaHodnotaPred As String, pPodmienkaHodnota As String) As String
        Dim sablonaNazov As String = String.Empty

        If NastaveniaTypDokladuSablona Is Nothing OrElse NastaveniaTypDokladuSablona.Count = 0 Then
            NacitajNastaveniaTypDokladuSablona(pAplikaciaData)
        End If

        Dim nastavenieSablona As clsTypSablona = VratZaznamNastaveniaTypDokladuSablona(pKedy, pTypDokladu, pPodmienkaHodnotaPred, pPodmienkaHodnota)
        If nastavenieSablona IsNot Nothing Then sablonaNazov = nastavenieSablona.Sablona

        Return sablonaNazov
    End Function

    ''' <summary>
    ''' Returns Nothing when the document or its Typ is missing, when no config line matches its
    ''' type code Kod, or when no tSablonaMail record with that name exists in the document's unit
    ''' of work.
    ''' </summary>
    Private Shared Function VratTypDokladuSablonaMail(pDoklad As tDoklad, pKedy As eKedySpracovanie, pPodmienkaHodnotaPred As String, pPodmienkaHodnota As String) As tSablonaMail
        If pDoklad?.Typ Is Nothing Then Return Nothing

        Dim sablonaNazov As String = VratTypDokladuSablona(pDoklad.AplikaciaDataEcoSun, pKedy, pDoklad.Typ.Kod, pPodmienkaHodnotaPred, pPodmienkaHodnota)
        If sablonaNazov.IsEmpty Then Return Nothing

        ' The name goes in as a query parameter, so quotes or operators in it are compared as text
        ' rather than parsed as criteria.
        Return CType(pDoklad.Uow, DevExpress.Xpo.Session).FindObject(Of tSablonaMail)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(Nazov)} = ?", sablonaNazov))
    End Function

    ''' <summary>
    ''' True only when a config line matches and a template record of that name also exists, so a
    ''' caller can check before anything is generated.
    ''' </summary>
    Public Shared Function TestDokladSablonaMail(pDoklad As tDoklad, pKedy As eKedySpracovanie, Optional pPodmienkaHodnotaPred As String = "", Optional pPodmienkaHodnota As String = "") As Boolean
        Return VratTypDokladuSablonaMail(pDoklad, pKedy, pPodmienkaHodnotaPred, pPodmienkaHodnota) IsNot Nothing
    End Function

    ''' <summary>
    ''' Does nothing when no template is found. Otherwise GenerovanieMailSablona builds and sends
    ''' the mail with the optional attachment, and this method returns no result to its caller.
    ''' </summary>
    Public Shared Sub SpracujDokladSablonaMail(pDoklad As tDoklad, pKedy As eKedySpracovanie, pPriloha As FileInfo, Optional pPodmienkaHodnotaPred As String = "", Optional pPodmienkaHodnota As String = "")
        Dim errMsg As String = String.Empty

        Dim sablonaMail As tSablonaMail = VratTypDokladuSablonaMail(pDoklad, pKedy, pPodmienkaHodnotaPred, pPodmienkaHodnota)
        If sablonaMail Is Nothing Then
            Exit Sub
        End If

        Dim msg As New GenerovanieMailSablona(pDoklad.AplikaciaDataEcoSun)
        msg.GenerujPosli(pDoklad, sablonaMail, pPriloha, errMsg)
    End Sub


    ''' <summary>
    ''' The session is passed on uncast and is cast to UnitOfWorkEcoSun only to reach AplikaciaData
    ''' for the validator. ValidatorGlobal.PridajValidator registers that validator, and
    ''' InitValidator attaches it to this instance.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
        Dim __tSablonaMailValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tSablonaMailValidator(CType(session, UnitOfWorkEcoSun).AplikaciaData))
        MyBase.InitValidator(__tSablonaMailValidator)
    End Sub

    Private _agenda As eAgenda

    <ObneDor.Fw.Data.ShowInGrid(ObneDor.Fw.Data.InGrid.AnoEdit)>
    <ComponentModel.DXDisplayName(GetType(tSablonaMail), "EcoSunDataRes", "Agenda", "Agenda")>
    Public Property Agenda() As eAgenda
        Get
            Return _agenda
        End Get
        Set(ByVal value As eAgenda)
            SetPropertyValue(NameOf(Agenda), _agenda, value)
        End Set
    End Property

    ''' <summary>
    ''' The third field of a config line must equal this name for VratTypDokladuSablonaMail to find
    ''' the template.
    ''' </summary>
    Private _nazov As String

    <ObneDor.Fw.Data.ShowInGrid(ObneDor.Fw.Data.InGrid.AnoEdit)>
    <ComponentModel.DXDisplayName(GetType(tSablonaMail), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    Private _cestaNazovSuboru As String

    <ObneDor.Fw.Data.ShowInGrid(ObneDor.Fw.Data.InGrid.Ano)>
    <ComponentModel.DXDisplayName(GetType(tSablonaMail), "EcoSunDataRes", "CestaNazovSuboru", "Súbor šablóny")>
    Public Property CestaNazovSuboru() As String
        Get
            Return _cestaNazovSuboru
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CestaNazovSuboru), _cestaNazovSuboru, value)
        End Set
    End Property

    Private _kategorieOid As String
    <ObneDor.Fw.Data.ShowInGrid(ObneDor.Fw.Data.InGrid.Automaticky)>
    <Size(SizeAttribute.Unlimited)>
    <ComponentModel.DXDisplayName(GetType(tSablonaMail), "EcoSunDataRes", "KategorieOid", "Kategórie Oid")>
    Public Property KategorieOid() As String
        Get
            Return _kategorieOid
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(KategorieOid), _kategorieOid, value)
        End Set
    End Property

    ''' <summary>
    ''' Kept only for the ObjednavkyDosle agenda; OnSaving clears it for any other agenda.
    ''' </summary>
    Private _stavOD As tStavOD
    <ComponentModel.DXDisplayName(GetType(tSablonaMail), "EcoSunDataRes", "StavOD", "Stav objednávky došlej")>
    Public Property StavOD() As tStavOD
        Get
            Return _stavOD
        End Get
        Set(ByVal value As tStavOD)
            SetPropertyValue(NameOf(StavOD), _stavOD, value)
        End Set
    End Property

    Private _odosielatelMeno As String
    <ComponentModel.DXDisplayName(GetType(tSablonaMail), "EcoSunDataRes", "OdosielatelMeno", "Meno odosielateľa")>
    Public Property OdosielatelMeno As String
        Get
            Return _odosielatelMeno
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(OdosielatelMeno), _odosielatelMeno, value)
        End Set
    End Property

    Private _odosielatelMail As String
    <ComponentModel.DXDisplayName(GetType(tSablonaMail), "EcoSunDataRes", "OdosielatelMail", "E-mail odosielateľa")>
    Public Property OdosielatelMail As String
        Get
            Return _odosielatelMail
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(OdosielatelMail), _odosielatelMail, value)
        End Set
    End Property

    ''' <summary>
    ''' Not saved; holds any XPObjectObneDor for this instance's lifetime, and nothing in this class
    ''' reads it.
    ''' </summary>
    <NonPersistent()>
    Public Property Data() As ObneDor.Fw.Data.XPObjectObneDor
        Get
            Return _data
        End Get
        Set(ByVal value As ObneDor.Fw.Data.XPObjectObneDor)
            SetPropertyValue(NameOf([Data]), _data, value)
        End Set
    End Property
    Private _data As ObneDor.Fw.Data.XPObjectObneDor


    Protected Overrides Sub OnSaving()
        ' With application logic switched off, the record is saved as is, StavOD included.
        If AplikacnaLogikaVypnuta Then MyBase.OnSaving() : Return


        ' For example, a template moved from ObjednavkyDosle to FakturyVystavene loses its StavOD
        ' on the next save.
        If Agenda <> eAgenda.ObjednavkyDosle Then
            StavOD = Nothing
        End If

        MyBase.OnSaving()
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns the template's name, which is Nothing for a record not yet named.
            Return Nazov
        End Get
    End Property

End Class
