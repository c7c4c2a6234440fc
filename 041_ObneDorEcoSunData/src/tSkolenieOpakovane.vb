' Keeps a recurring training record, built on tUloha, that on save schedules the next training and
' writes the training dates into the trained person's certificate records. OnSaving drives
' everything. When Dokoncene is set and the training kind has a nonzero Interval, it creates or
' reschedules a follow-up record, with the two records linked through the PredoslyZaznam and
' NasledujuciZaznam Guids. It then finds the person's tOsvedcenieOsoba and matching
' tDruhSkoleniaOsoba, updates their last and next dates, and passes the changes to replaced kinds
' (NahradSkolenia) and to permission groups (AktualizujSkupiny). Clearing Dokoncene undoes the
' organization and deletes the follow-up.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Školenie opakované", "Školenia opakované"), TypTabulky(TypTabulkyAttribute.Ciselnik.Bezny)>
Public Class tSkolenieOpakovane
    Inherits tUloha
    ''' <summary>
    ''' Shared Type slots marked NonPersistent so XPO does not map them as columns; nothing in this
    ''' class assigns them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    ''' <summary>
    ''' Extends the tUloha field paths, so criteria built from Fields can use both inherited and
    ''' training-specific properties.
    ''' </summary>
    Public Class FieldsClass
        Inherits tUloha.FieldsClass
        ''' <summary>
        ''' These strings must match the property names exactly, because criteria paths are built
        ''' from them.
        ''' </summary>
        Public Const OsobaSkolenaFieldName = "OsobaSkolena", PredoslyZaznamFieldName = "PredoslyZaznam", NasledujuciZaznamFieldName = "NasledujuciZaznam"
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The propertyName prefix lets a nested FieldsClass produce dotted paths such as
        ''' OsobaSkolena followed by a tOsoba property.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Uses a string literal rather than a constant, so renaming Skolenie or DefDruhuSkolenia
        ''' also requires editing these getters.
        ''' </summary>
        Public ReadOnly Property Skolenie As tCisDefiniciaSkolenia.FieldsClass
            Get
                Return New tCisDefiniciaSkolenia.FieldsClass(GetNestedName("Skolenie"))
            End Get
        End Property
        Public ReadOnly Property DefDruhuSkolenia As tCisDefSkoleniaDruh.FieldsClass
            Get
                Return New tCisDefSkoleniaDruh.FieldsClass(GetNestedName("DefDruhuSkolenia"))
            End Get
        End Property
        Public ReadOnly Property OsobaSkolena As tOsoba.FieldsClass
            Get
                Return New tOsoba.FieldsClass(GetNestedName(OsobaSkolenaFieldName))
            End Get
        End Property
        Public ReadOnly Property PredoslyZaznam As tSkolenieOpakovane.FieldsClass
            Get
                Return New tSkolenieOpakovane.FieldsClass(GetNestedName(PredoslyZaznamFieldName))
            End Get
        End Property
        Public ReadOnly Property NasledujuciZaznam As tSkolenieOpakovane.FieldsClass
            Get
                Return New tSkolenieOpakovane.FieldsClass(GetNestedName(NasledujuciZaznamFieldName))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The records are linked by Oid Guids rather than object references, and Guid.Empty means no
    ''' linked record.
    ''' </summary>
    <ShowInGrid(InGrid.False)>
    Public Property PredoslyZaznam As Guid
    ''' <summary>
    ''' VytvorNasledujuceSkolenie sets this. OnSaving uses it to find the follow-up, either to
    ''' reschedule it or to delete it.
    ''' </summary>
    <ShowInGrid(InGrid.False)>
    Public Property NasledujuciZaznam As Guid
    ''' <summary>
    ''' Supplies the Interval in months and the DruhSkolenia used to locate and update the person's
    ''' training-kind record.
    ''' </summary>
    <DXDisplayName(GetType(tSkolenieOpakovane), "EcoSunDataRes", NameOf(DefDruhuSkolenia), "Druh školenia")>
    Public Property DefDruhuSkolenia As tCisDefSkoleniaDruh
    <DXDisplayName(GetType(tSkolenieOpakovane), "EcoSunDataRes", NameOf(Skolenie), "Školenie")>
    Public Property Skolenie As tCisDefiniciaSkolenia

    ''' <summary>
    ''' Filled from the person's current organization when the training is completed and empty, and
    ''' set back to Nothing when completion is undone.
    ''' </summary>
    <DXDisplayName(GetType(tSkolenieOpakovane), "EcoSunDataRes", NameOf(AktualnaOrganizacia), "Organizácia v čase školenia")>
    Public Property AktualnaOrganizacia As tOrganizacia
    <DXDisplayName(GetType(tSkolenieOpakovane), "EcoSunDataRes", NameOf(OsvedcenieOsoba), "Osvedčenie osoby z ktorého vzniklo opak. školenie")>
    Public Property OsvedcenieOsoba As tOsvedcenieOsoba

    <Association("Osoba-SkolenieOpakovane", GetType(tOsoba))>
    Public Property OsobaSkolena As tOsoba
    ''' <summary>
    ''' Created on first access and then reused for every later call.
    ''' </summary>
    Public Shared ReadOnly Property Fields As tSkolenieOpakovane.FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here or place it only when the IsLoading property is false.
    End Sub

    Protected Overrides Sub OnSaving()
        ' With application logic switched off, only the base save runs and none of the linking or
        ' date propagation happens.
        If AplikacnaLogikaVypnuta Then MyBase.OnSaving() : Exit Sub
        If Dokoncene Then
            'Vytvor nove skolenie opakovane podla definicie skolenia
            If DefDruhuSkolenia.Interval <> 0 Then ' Ak nechcem vytvaranie alalebo definícia nemá interval, preskakujem toto vytváranie.
                ' No follow-up is linked yet, so a new one is created.
                If NasledujuciZaznam = Guid.Empty Then
                    VytvorNasledujuceSkolenie()
                Else
                    Dim rOpakSkol As tSkolenieOpakovane
                    ' Looks the follow-up up by Oid. If it no longer exists, a fresh follow-up is
                    ' created instead.
                    rOpakSkol = Session.FindObject(Of tSkolenieOpakovane)(CriteriaOperator.Parse("Oid=?", NasledujuciZaznam))
                    If Not rOpakSkol Is Nothing Then  ' Aktualizovanie už nahodou existujúceho náslendého školenia
                        ' Re-saving a completed record with a changed Datum moves the follow-up.
                        ' For example, with an Interval of 12, Termin lands one year after Datum.
                        rOpakSkol.Termin = Datum.AddMonths(DefDruhuSkolenia.Interval)
                    Else
                        VytvorNasledujuceSkolenie()
                    End If
                End If
            End If

            'Zoberiem aktualnu organizaciu zo samotneho skolenia porovnat ma s Organizaciou pridanou v prehliadke pre garanta potom aj koncipienta
            If AktualnaOrganizacia Is Nothing Then
                ' Takes the organization the person belongs to at save time, so later moves of the
                ' person do not change this record.
                AktualnaOrganizacia = OsobaSkolena.Organizacia
            End If

            'Zapisem spravne udaje do osvedcenia k organizacii na ktorej bgol.
            Dim rOsoba As tOsoba
            Dim rOsvedcenie As tOsvedcenieOsoba
            rOsoba = OsobaSkolena
            ' Finds the person's certificate whose OpakovaneSkolenie is this record's Skolenie.
            ' The result may be Nothing.
            rOsvedcenie = Uow.FindObject(Of tOsvedcenieOsoba)(CriteriaOperator.Parse("Osoba=? And OpakovaneSkolenie=?", rOsoba, Skolenie))

            Dim rCisDefSkoleniaDruh As tCisDefSkoleniaDruh = DefDruhuSkolenia
            Dim rDruhSkolenia As tDruhSkolenia = rCisDefSkoleniaDruh.DruhSkolenia
            Dim rDruhSkoleniaOsoba As tDruhSkoleniaOsoba

            ' Selects the person's record for this training kind on that certificate. All date
            ' updates below depend on finding it.
            rDruhSkoleniaOsoba = Uow.FindObject(Of tDruhSkoleniaOsoba)(
            CriteriaOperator.Parse("DruhSkolenia=? And OsvedcenieOsoba=?", rDruhSkolenia, rOsvedcenie))

            If Not rDruhSkoleniaOsoba Is Nothing Then

                ' Resets the expiry-mail flag, so a notice can be sent again for the new validity
                ' period.
                rDruhSkoleniaOsoba.OdoslanyMailKoniecPlatnosti = False
                rDruhSkoleniaOsoba.DatumPoslednehoSkolenia = Datum
                ' A kind flagged NeuvadzatDatNaslSkol never gets a next date. A zero Interval also
                ' leaves the next date empty.
                If Not rDruhSkolenia.NeuvadzatDatNaslSkol Then
                    If DefDruhuSkolenia.Interval <> 0 Then
                        ' For example, an Interval of 24 sets the next date to 24 months after
                        ' Datum; AddMonths clamps the day, so the 31st moves to the last day of a
                        ' shorter month.
                        rDruhSkoleniaOsoba.DatumNasledujucehoSkolenia = Datum.AddMonths(DefDruhuSkolenia.Interval)
                    Else
                        rDruhSkoleniaOsoba.DatumNasledujucehoSkolenia = Nothing
                    End If
                Else
                    rDruhSkoleniaOsoba.DatumNasledujucehoSkolenia = Nothing
                End If
                rDruhSkoleniaOsoba.OrganizaciaVCaseSkolenia = OsobaSkolena.Organizacia
                ' Nahradzanie zaznamov skoleni.
                NahradSkolenia(Uow, Me, rOsvedcenie)
            End If
            'Aktualizujem skupiny podla kriterii
            AktualizujSkupiny(rOsvedcenie)
        Else
            ' Undoing completion removes the organization recorded for the training.
            AktualnaOrganizacia = Nothing ' Ak  sa skolenie odznaci, vymaze sa organizácia na ktorej bolo uskutocnene.
            ' Only the directly linked follow-up is deleted. The stored NasledujuciZaznam Guid is
            ' not reset here.
            If NasledujuciZaznam <> Guid.Empty Then
                Dim r As tSkolenieOpakovane = Session.FindObject(Of tSkolenieOpakovane)(CriteriaOperator.Parse("Oid=?", NasledujuciZaznam))
                If Not r Is Nothing Then
                    r.Delete()
                End If
            End If
        End If
        ' The base save runs last, so every change made above belongs to the same save.
        MyBase.OnSaving()
    End Sub
    ''' <summary>
    ''' Copies the current record into the same unit of work, links the copy back through
    ''' PredoslyZaznam, links forward through NasledujuciZaznam, marks the copy not completed and
    ''' schedules it Interval months after Datum.
    ''' </summary>
    Private Sub VytvorNasledujuceSkolenie()
        Dim aktualne As tSkolenieOpakovane = Me
        Dim r As New CopyXPOHelper(aktualne.Uow, aktualne.Uow)
        Dim novejSkolOpakovane = r.Copy(Of tSkolenieOpakovane)(aktualne)
        novejSkolOpakovane.PredoslyZaznam = Oid
        ' The Oid is assigned before it is stored in NasledujuciZaznam, so the forward link holds
        ' the copy's final key.
        novejSkolOpakovane.Oid = Guid.NewGuid  'Musim vygenerovat kvoli tomu, keby aj nahodou
        NasledujuciZaznam = novejSkolOpakovane.Oid
        novejSkolOpakovane.Dokoncene = False    ' Nastavim Dokoncene = False
        novejSkolOpakovane.Termin = Datum.AddMonths(aktualne.DefDruhuSkolenia.Interval)
    End Sub
    ''' <summary>
    ''' Stamps every permission group on the certificate: a group the person holds gets this
    ''' training's Datum, and any other group is cleared. Does nothing when no certificate was
    ''' found.
    ''' </summary>
    Private Sub AktualizujSkupiny(lOsvedcenieOsoba As tOsvedcenieOsoba)
        If Not lOsvedcenieOsoba Is Nothing Then
            For Each r As tSkupinaOpravneniaOsoba In lOsvedcenieOsoba.Skupiny
                If r.MaOpravnenie Then
                    r.Datum = Datum
                Else
                    r.Datum = Nothing
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Nahrádzanie skoleni. (také skoleni, ktoré sa po tomto skoleni nepotrebuju organizátorovy posielat v dennom hlaseni, Napr. ved.sm.org. = šfef sm.org., odpadla napr)
    ''' </summary>
    ''' <param name="lSkolenieOpakovane">Opakované školenie, ktore je nahrdazajuce starsie</param>
    ''' <param name="lOsvedcenieOsoba"> Osvedčenie osoby</param>
    Public Shared Sub NahradSkolenia(UowSkolenie As UnitOfWorkEcoSun, lSkolenieOpakovane As tSkolenieOpakovane, lOsvedcenieOsoba As tOsvedcenieOsoba)
        ' Applies the replacement rules of this training's kind to the person's records for the
        ' replaced kinds on the same certificate. Exits when the kind has no DruhSkolenia.
        Dim lDefSkoleniaDruh As tCisDefSkoleniaDruh = lSkolenieOpakovane.DefDruhuSkolenia
        Dim rDruhSkolenia As tDruhSkolenia = lDefSkoleniaDruh.DruhSkolenia ' Nahrdany druh
        If rDruhSkolenia Is Nothing Then Exit Sub
        Dim rNahradeneSkolenia As XPCollectionSun = rDruhSkolenia.NahradeneSkolenia ' nahradzane skolenia
        Dim rDruhSkoleniaOsoba As tDruhSkoleniaOsoba
        Dim lCisDefSkoleniaDruh As tCisDefSkoleniaDruh
        For Each rNahradenia As tNahradeniaSkoleni In rNahradeneSkolenia
            ' Rules are skipped when the person has no record for the replaced kind on this
            ' certificate.
            rDruhSkoleniaOsoba = UowSkolenie.FindObject(Of tDruhSkoleniaOsoba)(CriteriaOperator.Parse("DruhSkolenia=? And OsvedcenieOsoba=?", rNahradenia.NahradeneSkolenie, lOsvedcenieOsoba))
            If Not rDruhSkoleniaOsoba Is Nothing Then
                rDruhSkoleniaOsoba.OdoslanyMailKoniecPlatnosti = False
                ' Copies the last training date. The next date comes from the replaced kind's own
                ' definition, found by that kind together with this training's DefiniciaSkolenia.
                If rNahradenia.NahradzaDatPoslSkol Then
                    rDruhSkoleniaOsoba.DatumPoslednehoSkolenia = lSkolenieOpakovane.Datum
                    If Not rNahradenia.NahradeneSkolenie.NeuvadzatDatNaslSkol Then
                        lCisDefSkoleniaDruh = UowSkolenie.FindObject(Of tCisDefSkoleniaDruh)(CriteriaOperator.Parse("DruhSkolenia=? And DefiniciaSkolenia=?", rNahradenia.NahradeneSkolenie, lSkolenieOpakovane.DefDruhuSkolenia.DefiniciaSkolenia))
                        If lCisDefSkoleniaDruh.Interval <> 0 Then
                            rDruhSkoleniaOsoba.DatumNasledujucehoSkolenia = lSkolenieOpakovane.Datum.AddMonths(lCisDefSkoleniaDruh.Interval)
                        Else
                            rDruhSkoleniaOsoba.DatumNasledujucehoSkolenia = Nothing
                        End If
                    Else
                        rDruhSkoleniaOsoba.DatumNasledujucehoSkolenia = Nothing
                    End If
                End If
                ' Runs after the block above, so when both flags are set, this training's Interval
                ' wins. For example, with the replaced kind at 36 months and this kind at 24, the
                ' next date is Datum plus 24 months.
                If rNahradenia.NahradzaDatNaslSkol Then
                    If lSkolenieOpakovane.DefDruhuSkolenia.Interval <> 0 Then
                        rDruhSkoleniaOsoba.DatumNasledujucehoSkolenia = lSkolenieOpakovane.Datum.AddMonths(lSkolenieOpakovane.DefDruhuSkolenia.Interval)
                    Else
                        rDruhSkoleniaOsoba.DatumNasledujucehoSkolenia = Nothing
                    End If

                End If
                rDruhSkoleniaOsoba.OrganizaciaVCaseSkolenia = lSkolenieOpakovane.OsobaSkolena.Organizacia
            End If
        Next
    End Sub
End Class
