' Persistent header of a payment order, holding generation and print status, output file data,
' source account, contact person and a collection of tPrikazPolozka items. Any change to the item
' collection triggers VyratajSumuPoloziek, which rewrites the stored total and item count.
' PolozkyKumulovane builds unsaved items that merge amounts per target IBAN. On save, OnSaving
' records this header's items that are marked for deletion. OnSaved then recalculates Saldo for
' both the remaining and the deleted items, clears that list and commits the unit of work. Kopia
' clones the header with a fresh Oid and Cislo and re-parents copies of every item to the clone.
#Region "Imports"

Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


#End Region

<Aplikacia(eAplikaciaTyp.ucto)>
<Aplikacia(eAplikaciaTyp.banky)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Hybridny)>
<NazovTabulky("Príkaz na úhradu", "Príkazy na úhradu")>
Partial Public Class tPrikazHlavicka
    Inherits XpoEcoSun


#Region "Property"

    ''' <summary>
    ''' Backing fields for properties further down; each is written only through SetPropertyValue so
    ''' that XPO tracks the change.
    ''' </summary>
    Private _tlaceneOK As Boolean
    Private _generovaneOK As Boolean
    Private _typSuboruHB As Integer
    Private _pocetStranFDF As Integer
    Private _typSuboru As Integer
    Private _malChyby As Boolean
    Private _pocGenZle As Integer
    Private _pocGenOK As Integer
    Private _vMieste As String
    Private _pocetPoloziek As Integer
    Private _CelkovaCiastka As Decimal

    ''' <summary>
    ''' Shared and not stored, so one value serves every instance and is never saved with a record.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type


#End Region

#Region "Konštruktor"

    ''' <summary>
    ''' Passing any session other than a UnitOfWorkEcoSun throws on the cast; the validator is built
    ''' with that session's application data and registered globally before it is attached.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(DirectCast(session, UnitOfWorkEcoSun))
        InitValidator(ValidatorGlobal.PridajValidator(New tPrikazHlavickaValidator(DirectCast(session, UnitOfWorkEcoSun).AplikaciaData)))
    End Sub

#End Region

#Region "Property"

    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.PocGenOK), "Poč.gen.dobre")>
    Public Property PocGenOK() As Integer
        Get
            Return _pocGenOK
        End Get
        Set(ByVal value As Integer)
            ' XPO's SetPropertyValue stores the new value and raises change notification, which
            ' marks the object as modified for the next commit.
            SetPropertyValue(NameOf(PocGenOK), _pocGenOK, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", "Pro_tPrikazHlavicka_MalChyby_MalChyby_Caption", "Mal chyby")>
    Public Property MalChyby() As Boolean
        Get
            Return _malChyby
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(MalChyby), _malChyby, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.PocGenZle), "Poč.gen.zle")>
    Public Property PocGenZle() As Integer
        Get
            Return _pocGenZle
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(PocGenZle), _pocGenZle, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.LogString), "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' The log text is always empty for this type.
            Return String.Empty
        End Get
    End Property


    Private _popis As String

    <ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tCisHomeBank), "EcoSunDataRes", NameOf(tCisHomeBank.Popis), "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    Private _cislo As String

    <ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.Cislo), "Číslo")>
    Public Property Cislo() As String
        Get
            Return _cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Cislo), _cislo, value)
        End Set
    End Property

    Private _poznamka As String

    ''' <summary>
    ''' Unlimited size maps the note to a column without a length limit.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.Poznamka), "Poznámka")>
    Public Property Poznamka() As String
        Get
            Return _poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Poznamka), _poznamka, value)
        End Set
    End Property

    Private _datumGener As DateTime

    <ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.DatumGener), "Dátum gener.")>
    Public Property DatumGener() As DateTime
        Get
            Return _datumGener
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(NameOf(DatumGener), _datumGener, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.GenerovaneOK), "Generovane OK")>
    Public Property GenerovaneOK() As Boolean
        Get
            Return _generovaneOK
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(GenerovaneOK), _generovaneOK, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", "Pro_tPrikazHlavicka_TlaceneOK_TlaceneOK_Caption", "Tlačené OK")>
    Public Property TlaceneOK() As Boolean
        Get
            Return _tlaceneOK
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(TlaceneOK), _tlaceneOK, value)
        End Set
    End Property

    Private _datumTlaGener As DateTime

    <ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.datumTlaGener), "Dátum tlačenia")>
    Public Property datumTlaGener() As DateTime
        Get
            Return _datumTlaGener
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(NameOf(datumTlaGener), _datumTlaGener, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.PocetStranFDF), "Počet strán FDF")>
    Public Property PocetStranFDF() As Integer
        Get
            Return _pocetStranFDF
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(PocetStranFDF), _pocetStranFDF, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.typSuboruHB), "Typ súboru HB")>
    Public Property typSuboruHB() As Integer
        Get
            Return _typSuboruHB
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(typSuboruHB), _typSuboruHB, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.typSuboru), "Typ súboru")>
    Public Property typSuboru() As Integer
        Get
            Return _typSuboru
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(typSuboru), _typSuboru, value)
        End Set
    End Property

    Private _menoSuboru As String

    <ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.MenoSuboru), "Meno súboru")>
    Public Property MenoSuboru() As String
        Get
            Return _menoSuboru
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(MenoSuboru), _menoSuboru, value)
        End Set
    End Property

    Private _cestaSuboru As String

    <ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.CestaSuboru), "Cesta súboru")>
    Public Property CestaSuboru() As String
        Get
            Return _cestaSuboru
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CestaSuboru), _cestaSuboru, value)
        End Set
    End Property

    Private _VytUziv As tUzivatel

    <ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.VytUziv), "Vytv. užívateľ")>
    Public Property VytUziv() As tUzivatel
        Get
            Return _VytUziv
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue(NameOf(VytUziv), _VytUziv, value)
        End Set
    End Property

    Private _formaVystupu As eTypHbZapis

    <ShowInGrid(InGrid.Show)>
    <Size(2)>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.eFormaVystupu), "Forma výstupu")>
    Public Property eFormaVystupu() As eTypHbZapis
        Get
            Return _formaVystupu
        End Get
        Set(ByVal value As eTypHbZapis)
            SetPropertyValue(NameOf(eFormaVystupu), _formaVystupu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.vMieste), "V mieste")>
    Public Property vMieste() As String
        Get
            Return _vMieste
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(vMieste), _vMieste, value)
        End Set
    End Property

    Private _datumSplatnosti As Date

    <ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.DatumSplatnosti), "Dátum splatnosti")>
    Public Property DatumSplatnosti() As Date
        Get
            Return _datumSplatnosti
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumSplatnosti), _datumSplatnosti, value)
        End Set
    End Property

    Private _ParZahHB As tHomeBankZahParam

    <ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.ParZahHB), "Param.zahr.HB")>
    Public Property ParZahHB() As tHomeBankZahParam
        Get
            Return _ParZahHB
        End Get
        Set(ByVal value As tHomeBankZahParam)
            SetPropertyValue(NameOf(ParZahHB), _ParZahHB, value)
        End Set
    End Property

    Private _OdOsoby As tOsoba

    <ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.OdOsoby), "Kontak. osoba")>
    Public Property OdOsoby() As tOsoba
        Get
            Return _OdOsoby
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue(NameOf(OdOsoby), _OdOsoby, value)
        End Set
    End Property

    Private _BankovyUcetOdkial As tBankovyUcet

    <ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.BankovyUcetOdkial), "Bankový účet odkiaľ")>
    Public Property BankovyUcetOdkial() As tBankovyUcet
        Get
            Return _BankovyUcetOdkial
        End Get
        Set(ByVal value As tBankovyUcet)
            SetPropertyValue(NameOf(BankovyUcetOdkial), _BankovyUcetOdkial, value)
        End Set
    End Property

    Private _typHB As tCisHomeBank

    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.XTypHB), "XTypHB")>
    Public Property XTypHB() As tCisHomeBank
        Get
            Return _typHB
        End Get
        Set(ByVal value As tCisHomeBank)
            SetPropertyValue(NameOf(XTypHB), _typHB, value)
        End Set
    End Property

    Private _typFRX As tCisHomeBank

    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.XTypFRX), "XTypFRX")>
    Public Property XTypFRX() As tCisHomeBank
        Get
            Return _typFRX
        End Get
        Set(ByVal value As tCisHomeBank)
            SetPropertyValue(NameOf(XTypFRX), _typFRX, value)
        End Set
    End Property

    Private _OdkialZapis As eTypOdkialHbZapis

    <ShowInGrid(InGrid.Show)>
    <Size(10), Indexed>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", "Pro_tPrikazHlavicka_eOdkialZapis_OdkialZapis_Caption", "Odkiaľ zápis")>
    Public Property eOdkialZapis() As eTypOdkialHbZapis
        Get
            Return _OdkialZapis
        End Get
        Set(ByVal value As eTypOdkialHbZapis)
            SetPropertyValue(NameOf(eOdkialZapis), _OdkialZapis, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.CelkovaCiastka), "Celková čiastka")>
    Public Property CelkovaCiastka() As Decimal
        Get
            Return _CelkovaCiastka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CelkovaCiastka), _CelkovaCiastka, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.PocetPoloziek), "Počet položiek")>
    Public Property PocetPoloziek() As Integer
        Get
            Return _pocetPoloziek
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(PocetPoloziek), _pocetPoloziek, value)
        End Set
    End Property

    Private _inkasnyPrikaz As Boolean

    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.InkasnyPrikaz), "Inkasny Prikaz")>
    Public Property InkasnyPrikaz() As Boolean
        Get
            Return _inkasnyPrikaz
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(InkasnyPrikaz), _inkasnyPrikaz, value)
        End Set
    End Property

    <Association("PrikazHlavicka-PrikazPolozky", GetType(tPrikazPolozka))>
    <DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", NameOf(tPrikazHlavicka.Polozky), "Položky")>
    Public ReadOnly Property Polozky() As XPCollectionSun
        Get
            ' Items link back through the PrikazHlavicka association, so setting an item's
            ' PrikazHlavicka adds it to this collection.
            Return GetCollection(NameOf(Polozky))
        End Get
    End Property

    Public ReadOnly Property PolozkyOrg() As XPCollectionSun
        Get
            ' The filter is applied only when the unit of work's helper object holds a Guid. It
            ' restricts items to those whose target account belongs to the organization with that
            ' Oid. The criteria are set on the Polozky collection itself rather than on a copy.
            If TypeOf Uow.PomocnyObjekt Is Guid Then
                Polozky.FilterCriteria = CriteriaOperator.Parse("[BankovyUcetKam.Organizacia.Oid] = ?", CType(Uow.PomocnyObjekt, Guid))
            End If
            Return Polozky
        End Get
    End Property

    Public ReadOnly Property PolozkyKumulovane() As XPCollectionSun
        Get
            ' Every read creates a fresh unit of work, so the merged items are separate unsaved
            ' objects and nothing here changes the real items.
            Dim Uow As New UnitOfWorkEcoSun(AplikaciaDataEcoSun)
            Dim SlovnikCisel As New Dictionary(Of String, clsPrikazPolozkaCiastka)
            Dim Collect = New XPCollectionSun(Uow, GetType(tPrikazPolozka), False)

            For Each PP As tPrikazPolozka In Polozky
                ' Items without a target account or with an empty IBAN are left out of the merged
                ' result entirely.
                If PP.BankovyUcetKam IsNot Nothing AndAlso Not (PP.BankovyUcetKam.IBAN.IsEmpty) Then
                    If Not (SlovnikCisel.ContainsKey(PP.BankovyUcetKam.IBAN)) Then
                        ' The first item seen for an IBAN becomes the template whose other
                        ' properties the merged item copies.
                        SlovnikCisel.Add(PP.BankovyUcetKam.IBAN, New clsPrikazPolozkaCiastka With {.PrikazPolozka = PP})
                    End If
                    ' Amounts add up per IBAN; for example, items A 100, A 50 and B 20 give two
                    ' merged items, A 150 (copied from the first A item) and B 20.
                    SlovnikCisel(PP.BankovyUcetKam.IBAN).Ciastka += PP.Ciastka
                End If
            Next

            For Each KVP In SlovnikCisel
                Dim PO As New tPrikazPolozka(Uow)
                PO.ImportPropertyFrom(KVP.Value.PrikazPolozka, False)
                ' The copied amount is overwritten with the summed one, because ImportPropertyFrom
                ' brings over the template item's own amount.
                PO.Ciastka = KVP.Value.Ciastka
                Collect.Add(PO)
            Next

            Return Collect
        End Get
    End Property

    Private Sub ZmenaZretazenejKolekcieVP(ByVal sender As System.Object, ByVal e As DevExpress.Xpo.XPCollectionChangedEventArgs) Handles MyBase.ZmenaZretazenejKolekcie
        Dim Tz = e.ChangedObject.GetType
        ' Any add, remove or change in the chained item collection recomputes the stored totals.
        VyratajSumuPoloziek()
    End Sub

    Public Sub VyratajSumuPoloziek()
        ' Both totals are reset first, so an empty collection leaves 0 and 0 rather than stale
        ' values.
        CelkovaCiastka = 0
        PocetPoloziek = 0
        For Each PolozkaX As tPrikazPolozka In Polozky
            ' Each step goes through the property setters; for example, items of 10, 20.5 and 5
            ' give CelkovaCiastka 35.5 and PocetPoloziek 3.
            CelkovaCiastka += PolozkaX.Ciastka
            PocetPoloziek += 1
        Next
    End Sub
    ''' <summary>
    ''' Filled in OnSaving with this header's items marked for deletion, used in OnSaved to
    ''' recalculate their Saldo, then cleared; it stays Nothing when no existing record has been
    ''' saved.
    ''' </summary>
    Private PolozkyDel As List(Of tPrikazPolozka)

    ''' <summary>
    ''' Accumulator used by PolozkyKumulovane, pairing the template item for an IBAN with the
    ''' running sum of its amounts.
    ''' </summary>
    Private Class clsPrikazPolozkaCiastka
        Public PrikazPolozka As tPrikazPolozka
        Public Ciastka As Decimal
    End Class
#End Region

#Region "Zmazanie"

    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
        ' Deleting the header also marks all its items for deletion in the same unit of work.
        DirectCast(Session, UnitOfWorkEcoSun).Delete(Polozky)
    End Sub

#End Region

#Region "Ulož"

    Protected Overrides Sub OnSaving()
        ' With application logic switched off, the deleted-item bookkeeping is skipped and only
        ' the base save runs.
        If AplikacnaLogikaVypnuta Then MyBase.OnSaving() : Return 'pri kopirovani FH sa neriesi to co je nizsie
        ' Only existing headers can have previously saved items to delete, so new records skip the
        ' scan.
        If Not NovyZaznam Then
            PolozkyDel = New List(Of tPrikazPolozka)
            ' Every object waiting to be saved must be an XPObjectObneDor, otherwise the loop cast
            ' throws.
            For Each objX As XPObjectObneDor In Uow.GetObjectsToSave
                If TypeOf objX Is tPrikazPolozka Then
                    ' Deleted items are gathered here because after the commit they no longer
                    ' belong to Polozky, and OnSaved could not reach their Saldo otherwise.
                    If Uow.IsObjectMarkedDeleted(objX) Then
                        If DirectCast(objX, tPrikazPolozka).PrikazHlavicka Is Me Then
                            PolozkyDel.Add(objX)
                        End If
                    End If
                End If
            Next
        End If
        MyBase.OnSaving()
    End Sub

    Public Overrides Function Kopia() As XPObjectObneDor
        Dim Kopia1 As tPrikazHlavicka = MyBase.Kopia
        ' The copy gets its own key, and Cislo takes the next value from the existing numbers with
        ' an empty prefix.
        Kopia1.Oid = Guid.NewGuid
        Kopia1.Cislo = DataSpolFun.GetMaxStringByPrefix(GetType(tPrikazHlavicka), NameOf(tPrikazHlavicka.Cislo), NameOf(tPrikazHlavicka.Cislo), String.Empty, oAplikaciaData)
        If Polozky.Count > 0 Then
            Dim Zoznamm As New List(Of tPrikazPolozka)
            ' The loop runs over a snapshot list, so association changes made while items are
            ' copied cannot disturb the enumeration.
            Zoznamm.AddRange(Polozky.Cast(Of tPrikazPolozka))
            For Each RadoskX In Zoznamm
                Dim RSkopia As tPrikazPolozka = RadoskX.Kopia
                ' Assigning the header moves each copied item into the clone's collection, while
                ' the original items stay under this header.
                RSkopia.PrikazHlavicka = Kopia1
            Next
        End If
        Return Kopia1
    End Function

    Protected Overrides Sub OnSaved()
        ' With application logic switched off, the Saldo recalculation and the extra commit are
        ' skipped.
        If AplikacnaLogikaVypnuta Then MyBase.OnSaved() : Return 'pri kopirovani FH sa neriesi to co je nizsie
        MyBase.OnSaved()
        For Each PolozkaX As tPrikazPolozka In Polozky
            ' Items without a Saldo are skipped by the null-conditional call.
            PolozkaX.Saldo?.PrepocetPoslane(False)
        Next

        If PolozkyDel IsNot Nothing Then
            For Each Pol In PolozkyDel
                Pol.Saldo?.PrepocetPoslane(False)
            Next
            ' Clearing keeps a later save from recalculating the same deleted items again.
            PolozkyDel.Clear()
        End If

        ' Commits whatever the Saldo recalculations changed in this header's unit of work.
        Uow.CommitChanges()

    End Sub

#End Region

End Class
