' Defines a persistent XPO record for a mail item and two validators for other record types. The
' mail record holds its sender or recipient, category, state, dates and numbering fields, and owns
' its attachments and activities through aggregated collections. It can copy status, responsible
' user and activity date from its newest activity. A Datum change can regenerate the Znacka number
' from the record's year. Each validator registers its rules in Init, fills defaults for a new
' record in NovyZaznam, and reports missing values, duplicate identifiers or invalid bank accounts
' as a warning or a critical error.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The attributes tie the class to the EcoSun application, mark it as not a code list, and give its
''' table a display name.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.NieCiselnik), NazovTabulky("Pošta", "Pošta")> _
Public Class tPosta
    Inherits XpoEcoSun
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        'In contrast to the corresponding Visual Studio template the InitValidator call is added because the default values are 
        'set in this class then they are correctly reflected in OnChanged (otherwise the validators OnChanged is not called).
        MyBase.InitValidator(ValidatorGlobal.PridajValidator(New tPostaValidator))
    End Sub

    ''' <summary>
    ''' The record's log text is its subject, so it is empty whenever Predmet is.
    ''' </summary>
    <DXDisplayName(GetType(tPosta), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Predmet
        End Get
    End Property

#Region "Generovana"
    ''' <summary>
    ''' These are the backing fields for DorucenkaPrijata and DorucenkaPodana, which are declared
    ''' further down.
    ''' </summary>
    Private _dorucenkaPrijata As Boolean
    Private _dorucenkaPodana As Boolean
    ''' <summary>
    ''' Every setter in this region goes through SetPropertyValue, so the change reaches the
    ''' OnChanged override below. Assigning a field directly would skip the Datum handling there.
    ''' </summary>
    <ShowInGrid(InGrid.Column)> <DXDisplayNameAttribute(GetType(tPosta), "EcoSunDataRes", "OdKohoKomu", "Od koho/komu")> Public Property OdKohoKomu() As tOrganizacia
        Get
            Return _OdKohoKomu
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue("OdKohoKomu", _OdKohoKomu, value)
        End Set
    End Property
    Private _OdKohoKomu As tOrganizacia
    <DXDisplayNameAttribute(GetType(tPosta), "EcoSunDataRes", "PostovaAdresa", "Adresa")> _
    Public Property PostovaAdresa() As tAdresa
        Get
            Return _PostovaAdresa
        End Get
        Set(ByVal value As tAdresa)
            SetPropertyValue("PostovaAdresa", _PostovaAdresa, value)
        End Set
    End Property
    Private _PostovaAdresa As tAdresa

    ''' <summary>
    ''' This is the tPosta side of the Posta-Uloha association. XPO fills the collection from tUloha
    ''' objects that point back to this record.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPosta), "EcoSunDataRes", "PostaUlohy", "Pošta úlohy")> <Association("Posta-Uloha", GetType(tUloha))> Public ReadOnly Property PostaUlohy() As XPCollectionSun
        Get
            Return GetCollection("PostaUlohy")
        End Get
    End Property

    ''' <summary>
    ''' The value is stored in the Organizacia column and forms one end of the Organizacia-Posta
    ''' association. The related organization's collection therefore tracks this reference.
    ''' </summary>
    <ShowInGrid(InGrid.Column)> <Persistent("Organizacia"), Association("Organizacia-Posta")> <DXDisplayNameAttribute(GetType(tPosta), "EcoSunDataRes", "Organizacia", "Organizácia")> Public Property Organizacia() As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue("Organizacia", _Organizacia, value)
        End Set
    End Property
    Private _Organizacia As tOrganizacia
    <DXDisplayNameAttribute(GetType(tPosta), "EcoSunDataRes", "Poznamka", "Poznámka"), ShowInGrid(InGrid.All)> Public Property Poznamka() As String
        Get
            Return _Poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Poznamka", _Poznamka, value)
        End Set
    End Property
    Private _Poznamka As String
    <DXDisplayName(GetType(tPosta), "EcoSunDataRes", "KategoriaPosty", "Kategória pošty"), GroupField("Kategorizácia")> Public Property KategoriaPosty() As tKategoriaPosty
        Get
            Return _KategoriaPosty
        End Get
        Set(ByVal value As tKategoriaPosty)
            SetPropertyValue("KategoriaPosty", _KategoriaPosty, value)
        End Set
    End Property
    Private _KategoriaPosty As tKategoriaPosty
    <DXDisplayName(GetType(tPosta), "EcoSunDataRes", "PodKategoriaPosty", "Podkategória pošty"), GroupField("Kategorizácia")> Public Property PodKategoriaPosty() As tPodKategoriaPosty
        Get
            Return _PodKategoriaPosty
        End Get
        Set(ByVal value As tPodKategoriaPosty)
            SetPropertyValue("PodKategoriaPosty", _PodKategoriaPosty, value)
        End Set
    End Property
    Private _PodKategoriaPosty As tPodKategoriaPosty

    <DXDisplayName(GetType(tPosta), "EcoSunDataRes", "TypPosty", "Typ pošty"), GroupField("Kategorizácia")> Public Property TypPosty() As eTypPosty
        Get
            Return _TypPosty
        End Get
        Set(ByVal value As eTypPosty)
            SetPropertyValue("TypPosty", _TypPosty, value)
        End Set
    End Property
    Private _TypPosty As eTypPosty
    <DXDisplayName(GetType(tPosta), "EcoSunDataRes", "TypDorucovatel", "Typ doručovateľa pošty"), GroupField("Kategorizácia")> Public Property TypDorucovatel() As tPostaDorucovatel
        Get
            Return _TypDorucovatel
        End Get
        Set(ByVal value As tPostaDorucovatel)
            SetPropertyValue("TypDorucovatel", _TypDorucovatel, value)
        End Set
    End Property
    Private _TypDorucovatel As tPostaDorucovatel

    <ShowInGrid(InGrid.All)> <DXDisplayName(GetType(tPosta), "EcoSunDataRes", "Precitane", "Prečítané")> Public Property Precitane() As Boolean
        Get
            Return _Precitane
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Precitane", _Precitane, value)
        End Set
    End Property
    ''' <summary>
    ''' The newest activity is found by sorting Datum in descending order and taking the first item.
    ''' When there are no matches the result stays Nothing and nothing is written.
    ''' </summary>
    Private _Precitane As Boolean = False
    '''<summary> Vráti najnovšiu aktivitu pošty. Ak nemá pošta žiadnu aktivitu, tak vráti Nothing. </summary>
    Public Function DajMaxAktivituPosty(ByVal lPosta As tPosta, ByVal Zapisuj As Boolean) As tPostaAktivita
        Dim lkAktPos As tPostaAktivita = Nothing
        ' The query runs in a new unit of work rather than in this object's Session. The Posta
        ' written below is that session's copy of the record, not the lPosta instance passed in.
        Using session As New UnitOfWorkEcoSun(oAplikaciaData)
            Using Xkol As New XPCollectionSun(session, GetType(tPostaAktivita))
                ' Activities are matched by the Oid of the lPosta parameter, not Me.
                Xkol.Criteria = CriteriaOperator.Parse("[Posta.Oid]=?", lPosta.Oid)
                Dim sort As New SortingCollection
                sort.Add(New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Descending))
                'Zoradenie do kolekcie
                Xkol.Sorting = sort
                If Xkol.Count = 0 Then
                    lkAktPos = Nothing
                Else
                    lkAktPos = Xkol(0)
                End If
            End Using
            If Zapisuj = True Then
                If lkAktPos IsNot Nothing Then
                    ' When Zapisuj is True, the newest activity's Stav, Zodpovedny and Datum are
                    ' copied onto the mail record. The copy is then committed at once in the
                    ' private session.
                    lkAktPos.Posta.Stav = lkAktPos.Stav
                    lkAktPos.Posta.Zodpovedny = lkAktPos.Zodpovedny
                    lkAktPos.Posta.DatumAktivity = lkAktPos.Datum
                    ' The private UpravujemRodica flag is set only for the span of the save and
                    ' commit, then cleared again.
                    lkAktPos.Posta.UpravujemRodica = True
                    lkAktPos.Posta.Save()
                    session.CommitChanges()
                    lkAktPos.Posta.UpravujemRodica = False
                End If
            End If
        End Using
        Return lkAktPos
    End Function
    <DXDisplayName(GetType(tPosta), "EcoSunDataRes", "Stav", "Stav"), GroupField("Kategorizácia")> Public Property Stav() As tStavPosty
        Get
            Return _Stav
        End Get
        Set(ByVal value As tStavPosty)
            SetPropertyValue("Stav", _Stav, value)
        End Set
    End Property
    Private _Stav As tStavPosty
    <DXDisplayName(GetType(tPosta), "EcoSunDataRes", "DorucenkaPrijata", "Doručenka prijatá"), GroupField("Doplnkové polia")> Public Property DorucenkaPrijata As Boolean
        Get
            Return _dorucenkaPrijata
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("DorucenkaPrijata", _dorucenkaPrijata, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPosta), "EcoSunDataRes", "DorucenkaPodana", "Doručenka podaná"), GroupField("Doplnkové polia")> Public Property DorucenkaPodana As Boolean
        Get
            Return _dorucenkaPodana
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("DorucenkaPodana", _dorucenkaPodana, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Column)> <DXDisplayNameAttribute(GetType(tPosta), "EcoSunDataRes", "Datum", "Dátum")> Public Property Datum() As Date
        Get
            Return _Datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("Datum", _Datum, value)
        End Set
    End Property
    Private _Datum As Date
    <ShowInGrid(InGrid.Column), DXDisplayNameAttribute(GetType(tPosta), "EcoSunDataRes", "DatumAktivity", "Dátum akt."), GroupField("Doplnkové polia")> Public Property DatumAktivity() As Date
        Get
            Return _DatumAktivity
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumAktivity", _DatumAktivity, value)
        End Set
    End Property
    Private _DatumAktivity As Date

    <ShowInGrid(InGrid.Column)> <DXDisplayNameAttribute(GetType(tPosta), "EcoSunDataRes", "EvidencneCislo", "Evid.číslo")> Public Property EvidencneCislo() As Integer
        Get
            Return _EvidencneCislo
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("EvidencneCislo", _EvidencneCislo, value)
        End Set
    End Property
    Private _EvidencneCislo As Integer
    <ShowInGrid(InGrid.Column), DXDisplayNameAttribute(GetType(tPosta), "EcoSunDataRes", "PocetListov", "Počet listov"), GroupField("Doplnkové polia")> Public Property PocetListov() As Integer
        Get
            Return _PocetListov
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PocetListov", _PocetListov, value)
        End Set
    End Property
    Private _PocetListov As Integer
    <ShowInGrid(InGrid.Column), DXDisplayNameAttribute(GetType(tPosta), "EcoSunDataRes", "PocetPriloh", "Počet príloh"), GroupField("Doplnkové polia")> Public Property PocetPriloh() As Integer
        Get
            Return _PocetPriloh
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PocetPriloh", _PocetPriloh, value)
        End Set
    End Property
    Private _PocetPriloh As Integer
    <ShowInGrid(InGrid.Column), Size(10), DXDisplayNameAttribute(GetType(tPosta), "EcoSunDataRes", "Pro_tPosta_ZnackaRoku_ZnackaRoku_Caption", "Značka roku"), GroupField("Doplnkové polia")> Public Property ZnackaRoku() As String
        Get
            Return _ZnackaRoku
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ZnackaRoku", _ZnackaRoku, value)
        End Set
    End Property
    Private _ZnackaRoku As String
    <ShowInGrid(InGrid.Column), Size(20), DXDisplayNameAttribute(GetType(tPosta), "EcoSunDataRes", "ArchivneCislo", "Archívne číslo"), GroupField("Doplnkové polia")> Public Property ArchivneCislo() As String
        Get
            Return _ArchivneCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ArchivneCislo", _ArchivneCislo, value)
        End Set
    End Property
    Private _ArchivneCislo As String
    <DXDisplayName(GetType(tPosta), "EcoSunDataRes", "Vytvoril", "Vytvoril")> _
    Public Property Vytvoril() As tUzivatel
        Get
            Return _Vytvoril
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue("Vytvoril", _Vytvoril, value)
        End Set
    End Property
    Private _Vytvoril As tUzivatel
    <ShowInGrid(InGrid.Column), DXDisplayNameAttribute(GetType(tPosta), "EcoSunDataRes", "Predmet", "Predmet")> _
    Public Property Predmet() As String
        Get
            Return _Predmet
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Predmet", _Predmet, value)
        End Set
    End Property
    Private _Predmet As String
    <ShowInGrid(InGrid.Column), DXDisplayNameAttribute(GetType(tPosta), "EcoSunDataRes", "Znacka", "Značka")> _
    Public Property Znacka() As String
        Get
            Return _Znacka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Znacka", _Znacka, value)
        End Set
    End Property
    Private _Znacka As String
    <ShowInGrid(InGrid.All), DXDisplayNameAttribute(GetType(tPosta), "EcoSunDataRes", "Zalozena", "Založená")> _
    Public Property Zalozena() As String
        Get
            Return _zalozena
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Zalozena", _zalozena, value)
        End Set
    End Property
    Private _zalozena As String
    <DXDisplayName(GetType(tPosta), "EcoSunDataRes", "Zodpovedny", "Zodpovedný")> _
    Public Property Zodpovedny() As tUzivatel
        Get
            Return _Zodpovedny
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue("Zodpovedny", _Zodpovedny, value)
        End Set
    End Property
    Private _Zodpovedny As tUzivatel

    ''' <summary>
    ''' This is one end of the Pripad-Posta association. Setting it also moves the record into the
    ''' case's collection.
    ''' </summary>
    <DXDisplayName(GetType(tPosta), "EcoSunDataRes", "Pripad", "Prípad"), GroupField("Kategorizácia"), Association("Pripad-Posta")> _
    Public Property Pripad() As tPripad
        Get
            Return _pripad
        End Get
        Set(ByVal value As tPripad)
            SetPropertyValue("Pripad", _pripad, value)
        End Set
    End Property
    Private _pripad As tPripad

    ''' <summary>
    ''' These are shared Type holders, not per-record data. NonPersistent keeps XPO from mapping
    ''' them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    ''' <summary>
    ''' Aggregated means XPO treats the attachments as owned, so they are deleted together with the
    ''' mail record.
    ''' </summary>
    <Aggregated, Association("Posta-Prilohy", GetType(tPriloha)), DXDisplayName(GetType(tPosta), "EcoSunDataRes", "Pro_tPosta_Prilohy_Prilohy_Caption", "Prílohy")> _
    Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return GetCollection("Prilohy")
        End Get
    End Property

    ''' <summary>
    ''' Activities are owned in the same way. DajMaxAktivituPosty queries these same tPostaAktivita
    ''' rows by Posta.Oid instead of reading this collection.
    ''' </summary>
    <Aggregated, Association("Posta-Aktivita", GetType(tPostaAktivita)), DXDisplayName(GetType(tPosta), "EcoSunDataRes", "PostaAktivity", "Pošta aktivity")> _
    Public ReadOnly Property PostaAktivity() As XPCollectionSun
        Get
            Return GetCollection("PostaAktivity")
        End Get
    End Property

#End Region

    ''' <summary>
    ''' MazemRodica is public and non-persistent. It is set by OnDeleting, so other code can tell
    ''' that this record is being deleted.
    ''' </summary>
    <NonPersistent>
    Public MazemRodica As Boolean = False
    <NonPersistent>
    Private UpravujemRodica As Boolean = False

    Public Function DajStavPosty() As tStavPosty
        ' This looks up the state with TypID 1 in this object's own session and returns Nothing if
        ' there is none.
        Return Session.FindObject(GetType(tStavPosty), CriteriaOperator.Parse("[TypID]=?", 1))
    End Function

    ''' <summary>Prepisanie metódy, ktorá sa používa pri mazaní a to preto, aby sme čo najmenej zaťažovali databázu, keď mazanie pôjde cez odkaz rodica tak sa už nemusí overovať vzťah ku rodičovy od počiatku, lebo sme už odkaz na rodica vymazali</summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        ' The member is cleared only for attachment objects, and their reference check is then
        ' turned off. Any other type falls straight through to the base handling.
        If TypeOf theObject Is tPriloha Then
            ClearMemberValue(theObject, member)
            ' This is a late-bound member access on an Object, so it resolves at run time against
            ' the attachment's KontrolovatReferencie member.
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

    Protected Overrides Sub OnDeleting()
        ' The flag is set before the base call, so it is already True while XPO processes the
        ' aggregated attachments and activities.
        MazemRodica = True
        MyBase.OnDeleting()
    End Sub
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        ' With application logic switched off, only the base notification runs and no Znacka
        ' renumbering or EndEdit happens.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Return
        ElseIf propertyName = "Datum" Then
            ' Znacka is renumbered on a Datum change only when Weltavia is on. The next value is
            ' taken from existing Znacka values that start with this record's year and a slash.
            If oAplikaciaData.SpolocneAppData.Weltavia Then
                'Nastavenie Znacka podľa dátumu
                Me.Znacka = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPosta), "Znacka", Me.Datum.Year & "/", oAplikaciaData, 4, 0, Nothing, "")
                ' If no Znacka was stored before, the generated value is kept as it is.
                If Not String.IsNullOrEmpty(GetOldValue("Znacka", Nothing)) Then
                    'ak pri rovnakom roku zmením dátum, aby sa nemenilo poradie
                    If Me.Znacka.Substring(0, 4) = CStr(GetOldValue("Znacka", Nothing)).Substring(0, 4) Then
                        ' Substring(0, 4) compares the leading year digits. Moving Datum within
                        ' the same year restores the old number, keeping the record's order.
                        ' Moving it to another year keeps the newly generated number with the new
                        ' prefix.
                        Znacka = GetOldValue("Znacka", Nothing)
                    End If
                End If
            End If
            ' EndEdit runs for every Datum change, including when Weltavia is off and Znacka is
            ' untouched.
            EndEdit()
        End If
        ' Every path except the switched-off one ends here, so the base OnChanged runs for all
        ' properties, including Datum.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub


End Class


#Region "Validator"
''' <summary>
''' This validator works on tPrikazHlavicka records. Its nested ValidaciaIdParHb checks Cislo. The
''' class of the same name inside tHomeBankZahParamValidator is a separate type that checks IdHB.
''' </summary>
Public Class tPrikazHlavickaValidator
    Inherits ValidatorBase
    Public Overrides Sub Init()
        MyBase.Init()
        ' The rules are registered on each Init call. The nested ValidaciaIdParHb here resolves to
        ' this class's own nested type.
        PridajPravidlo(New ValidaciaIdParHb, Me)
        PridajPravidlo(New ValidaciaBankUcetOdkial, Me)
    End Sub
    ''' <summary>
    ''' For a new record, Cislo gets the next value from DataSpolFun.GetMaxStringByPrefix and
    ''' DatumSplatnosti is set to the current time. Only then does the base NovyZaznam run.
    ''' </summary>
    Public Overloads Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Dim tempHS As tPrikazHlavicka = BussinessObjekt
        tempHS.Cislo = DataSpolFun.GetMaxStringByPrefix(GetType(tPrikazHlavicka), "Cislo", "Cislo", String.Empty, BussinessObjekt.oAplikaciaData)
        tempHS.DatumSplatnosti = Now
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' The application data is kept in oAplikaciaData. The base NovyZaznam and the rules may read
    ''' it later.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New()
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Class ValidaciaBankUcetOdkial
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "BankovyUcetOdkial!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tPrikazHlavickaValidator_IBANMusiBytZadany
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub
        ''' <summary>
        ''' Every call first resets the message and severity to the defaults, so nothing carries
        ''' over from the previous result.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj As tPrikazHlavicka = BussinessObjekt
            ' With no account at all, the default message is kept but raised to Critical.
            If obj.BankovyUcetOdkial Is Nothing Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If
            Dim lOldValue As tBankovyUcet = obj.GetOldValue("BankovyUcetOdkial", Nothing)
            ' Comparing with Is checks whether the same account object is still selected. An
            ' account that was already stored and has since become invalid is only a warning,
            ' while choosing an invalid account now is critical.
            If lOldValue Is obj.BankovyUcetOdkial Then
                If obj.BankovyUcetOdkial.Neplatny Then
                    Sprava = My.Resources.Pro_tPrikazHlavickaValidator_UcetJeUzNeplatny
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                    Return False
                End If
            Else
                If obj.BankovyUcetOdkial.Neplatny Then
                    Sprava = My.Resources.Pro_tPrikazHlavickaValidator_UcetJeOznacenyAkoNeplatny
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If
            End If
            ' Success clears the severity to None.
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class


    Public Class ValidaciaIdParHb
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Cislo"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tPrikazHlavickaValidator_CisloPrikazuHMMusiBytZadane
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning

        End Sub
        ''' <summary>
        ''' An empty Cislo fails with the default warning. The duplicate check runs only in EditMod,
        ''' and outside it the rule returns True right away.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj As tPrikazHlavicka = BussinessObjekt
            If String.IsNullOrEmpty(obj.Cislo) Then
                Return False
            End If
            If BussinessObjekt.EditMod Then
                ' ValidaciaDuplicityStlpca returning False means another record shares this Cislo,
                ' which is treated as a critical duplicate.
                If BussinessObjekt.ValidaciaDuplicityStlpca("Cislo", Nothing, False, Nothing) = False Then
                    Sprava = My.Resources.Pro_tPrikazHlavickaValidator_DuplicitneCisloPrikazuHB
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If
            Else
                Return True
            End If
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class
End Class
#Region "Stvoritele"
''' <summary>
''' This validator works on tHomeBankZahParam records and pairs an identifier rule with a bank rule.
''' </summary>
Public Class tHomeBankZahParamValidator
    Inherits ValidatorBase
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaIdParHb, Me)
        PridajPravidlo(New ValidaciaBankUstav, Me)
    End Sub
    Public Overloads Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Dim tempT As tHomeBankZahParam = BussinessObjekt
        ' The next IdHB comes from GetMaxStringByPrefix with IdHBSort as the sorting field.
        tempT.IdHB = DataSpolFun.GetMaxStringByPrefix(GetType(tHomeBankZahParam), "IdHB", "IdHBSort", String.Empty, BussinessObjekt.oAplikaciaData)
        ' PadLeft fills the identifier with zeros to at least three characters: "7" becomes "007",
        ' giving the description "HB zahr. parametre 007". A value like "1234" is left unchanged.
        Dim lPom As String = tempT.IdHB.ToString.PadLeft(3, "0"c)
        tempT.Popis = "HB zahr. parametre " & lPom
        ' The currency is looked up by KodMeny "Eur" in the record's own session. If no such
        ' currency exists, Mena becomes Nothing.
        tempT.Mena = tempT.Session.FindObject(GetType(tMena), CriteriaOperator.Parse("KodMeny = ?", "Eur"))
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New()
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Class ValidaciaBankUstav
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "BankUstav!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tCisHomeBankValidator_KodBankyByMalBytZadany
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub
        ''' <summary>
        ''' A missing bank institution turns the default warning into a critical failure. Any value
        ''' passes with the severity cleared to None.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj As tHomeBankZahParam = BussinessObjekt
            If obj.BankUstav Is Nothing Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class


    Public Class ValidaciaIdParHb
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "IdHB"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tCisHomeBankValidator_IdHomebankinguByMaloBytZadane
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub
        ''' <summary>
        ''' This follows the same pattern as the Cislo rule above, applied to IdHB. An empty value
        ''' is a warning, and a duplicate is critical only in EditMod.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj As tHomeBankZahParam = BussinessObjekt
            If String.IsNullOrEmpty(obj.IdHB) Then
                Return False
            End If
            If BussinessObjekt.EditMod Then
                ' The duplicate search is on the IdHB column. A False result means the identifier
                ' is already taken.
                If BussinessObjekt.ValidaciaDuplicityStlpca("IdHB", Nothing, False, Nothing) = False Then
                    Sprava = My.Resources.Pro_tCisHomeBankValidator_DuplicitneIDHB
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If
            Else
                Return True
            End If
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class
End Class
#End Region
#End Region
