' Defines a person's certificate record with number, kind, name, description, a validity range, a
' linked training definition, a plan-exclusion flag and RTF notes. The record is tied to a person
' and a device and owns collections of training kinds, permission groups and attachments. When
' application logic is on, OnSaving walks the owned training kinds. For each kind whose definition
' pairing and dates qualify, it finds or creates the open tSkolenieOpakovane record for the
' certificate's person, sets its due date and copies that kind's dates into the validity range.
' ClearReferences gives three related child types special handling before the base behaviour, and
' the nested FieldsClass supplies criteria operands.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations.Schema
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Trieda tOsvedcenieOsoba - Osvedčenie osoby
''' </summary>>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Osvedčenie osoby", "Osvedčenia osôb")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tOsvedcenieOsoba
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _cislo As String
    <Persistent, ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tOsvedcenieOsoba), "EcoSunDataRes", "Cislo", "Číslo osvedčenia")>
    Public Property Cislo() As String
        Get
            Return _cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Cislo", _cislo, value)
        End Set
    End Property

    Private _druhOsvedcenia As tDruhOsvedcenia
    <DXDisplayName(GetType(tOsvedcenieOsoba), "EcoSunDataRes", "DruhOsvedcenia", "Druh osvedčenia")>
    Public Property DruhOsvedcenia() As tDruhOsvedcenia
        Get
            Return _druhOsvedcenia
        End Get
        Set(ByVal value As tDruhOsvedcenia)
            SetPropertyValue(Of tDruhOsvedcenia)("DruhOsvedcenia", _druhOsvedcenia, value)
        End Set
    End Property

    Private _nazov As String
    <Persistent, ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tOsvedcenieOsoba), "EcoSunDataRes", "Nazov", "Názov osvedčenia")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    Private _popis As String
    <Persistent, ShowInGrid(InGrid.Default), Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tOsvedcenieOsoba), "EcoSunDataRes", "Popis", "Popis osvedčenia")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Popis", _popis, value)
        End Set
    End Property

    Private _platnostOd As Date
    ''' <summary>
    ''' OnSaving overwrites PlatnostOd and PlatnostDo from the training-kind dates whenever a
    ''' qualifying item exists, so values entered by hand do not survive such a save.
    ''' </summary>
    <Persistent(), ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tOsvedcenieOsoba), "EcoSunDataRes", "PlatnostOd", "Platnosť Od")>
    Public Property PlatnostOd() As Date
        Get
            Return _platnostOd
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("PlatnostOd", _platnostOd, value)
        End Set
    End Property

    Private _platnostDo As Date
    <Persistent(), ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tOsvedcenieOsoba), "EcoSunDataRes", "PlatnostDo", "Platnosť Do")>
    Public Property PlatnostDo() As Date
        Get
            Return _platnostDo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("PlatnostDo", _platnostDo, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving creates or updates tSkolenieOpakovane records only when this reference is set, and
    ''' its Oid selects the tCisDefSkoleniaDruh pairings.
    ''' </summary>
    Private _opakovaneSkolenie As tCisDefiniciaSkolenia
    <DXDisplayName(GetType(tOsvedcenieOsoba), "EcoSunDataRes", "OpakovaneSkolenie", "Definícia školenia")>
    Public Property OpakovaneSkolenie() As tCisDefiniciaSkolenia
        Get
            Return _opakovaneSkolenie
        End Get
        Set(ByVal value As tCisDefiniciaSkolenia)
            SetPropertyValue(Of tCisDefiniciaSkolenia)("OpakovaneSkolenie", _opakovaneSkolenie, value)
        End Set
    End Property

    ''' <summary>
    ''' When True, OnSaving marks every tSkolenieOpakovane it updates as Dokoncene.
    ''' </summary>
    Private _nezahrnatDoPlanuSkol As Boolean
    <DXDisplayName(GetType(tCisDefiniciaSkolenia), "EcoSunDataRes", "NezahrnatDoPlanuSkol", "Nezahŕňať do plánu školenia"), ShowInGrid()>
    Public Property NezahrnatDoPlanuSkol() As Boolean
        Get
            Return _nezahrnatDoPlanuSkol
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("NezahrnatDoPlanuSkol", _nezahrnatDoPlanuSkol, value)
        End Set
    End Property

    Private _Poznamky As String
    ''' <summary>
    ''' Poznámky v RTF formáte
    ''' </summary>>
    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Poznamky", "Poznámky")>
    <RtfObsah()>
    Public Property Poznamky() As String
        Get
            Return _Poznamky
        End Get
        Set(ByVal value As String)
            ' After storing the RTF, the same value goes to SetRtfText with the name PoznamkyText,
            ' so every assignment of Poznamky also writes that companion property.
            SetPropertyValue(Of String)("Poznamky", _Poznamky, value)
            SetRtfText("PoznamkyText", value)
        End Set
    End Property

    ''' <summary>
    ''' The value lives in the XPDelayedProperty field named in the Delayed attribute and is loaded
    ''' from the database only on first read, so the field name PoznamkyDataText must match the
    ''' attribute text.
    ''' </summary>
    <Delayed("PoznamkyDataText"), Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "PoznamkyText", "Poznámky text")>
    Public Property PoznamkyText() As String
        Get
            Return CType(PoznamkyDataText.Value, String)
        End Get
        Set(ByVal value As String)
            PoznamkyDataText.Value = value
        End Set
    End Property
    Private PoznamkyDataText As New DevExpress.Xpo.XPDelayedProperty()

    ''' <summary>
    ''' Uses Nazov as the record's text, which is Nothing until a name is assigned.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Me.Nazov
        End Get
    End Property

    ''' <summary>
    ''' OnSaving needs this set whenever a qualifying training item exists, because it reads the
    ''' person's Oid, Organizacia and CeleMenoBezFunkcie.
    ''' </summary>
    <Association("Osoba-OsvedcenieOsoba", GetType(tOsoba))>
    Public Property Osoba() As tOsoba
        Get
            Return _osoba
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue(Of tOsoba)("Osoba", _osoba, value)
        End Set
    End Property
    Private _osoba As tOsoba

    ''' <summary>
    ''' This association name differs from the one tMeranie uses for its device reference, so the
    ''' two references form separate relations to tZariadenie.
    ''' </summary>
    <Association("Zariadenie-ObsluhaZariadenia", GetType(tZariadenie)), DXDisplayName(GetType(tOsvedcenieOsoba), "EcoSunDataRes", "Zariadenie", "Zariadenie obsluhy")>
    Public Property Zariadenie() As tZariadenie
        Get
            Return _zariadenie
        End Get
        Set(ByVal value As tZariadenie)
            SetPropertyValue(Of tZariadenie)("Zariadenie", _zariadenie, value)
        End Set
    End Property
    Private _zariadenie As tZariadenie


    ''' <summary>
    ''' Aggregated makes these children part of the certificate, so XPO deletes them together with
    ''' it; GetCollection is keyed by the string passed in, which must stay equal to the property
    ''' name.
    ''' </summary>
    <Aggregated>
    <Association("OsvedcenieOsoba-DruhSkoleniaOsoba", GetType(tDruhSkoleniaOsoba)), DXDisplayName(GetType(tOsvedcenieOsoba), "EcoSunDataRes", "DruhySkoleniaOsoba", "Druhy školenia pre osobu")>
    Public ReadOnly Property DruhySkoleniaOsoba() As XPCollectionSun
        Get
            Return CType(GetCollection("DruhySkoleniaOsoba"), XPCollectionSun)
        End Get
    End Property

    <Aggregated>
    <Association("OsvedcenieOsoba-SkupinaOpravneniaOsoba", GetType(tSkupinaOpravneniaOsoba)), DXDisplayName(GetType(tOsvedcenieOsoba), "EcoSunDataRes", "Skupiny", "Skupiny školenia pre osobu")>
    Public ReadOnly Property Skupiny() As XPCollectionSun
        Get
            Return CType(GetCollection("Skupiny"), XPCollectionSun)
        End Get
    End Property

    <Aggregated>
    <Association("OsvedcenieOsoba-Prilohy", GetType(tPriloha)), DXDisplayName(GetType(tOsvedcenieOsoba), "EcoSunDataRes", "Prilohy", "Prílohy")>
    Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property

    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass


    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Collection members return the child class's FieldsClass prefixed with the collection
        ''' name, giving paths such as Skupiny.&lt;member&gt; for criteria over the owned objects.
        ''' </summary>
        Public ReadOnly Property Skupiny() As tSkupinaOpravneniaOsoba.FieldsClass
            Get
                Return New tSkupinaOpravneniaOsoba.FieldsClass(GetNestedName(SkupinyFieldName))
            End Get
        End Property

        Public Const SkupinyFieldName As String = "Skupiny"

        Public ReadOnly Property DruhySkoleniaOsoba() As tDruhSkoleniaOsoba.FieldsClass
            Get
                Return New tDruhSkoleniaOsoba.FieldsClass(GetNestedName(DruhySkoleniaOsobaFieldName))
            End Get
        End Property

        Public Const DruhySkoleniaOsobaFieldName As String = "DruhySkoleniaOsoba"


        Public ReadOnly Property Osoba() As tOsoba.FieldsClass
            Get
                Return New tOsoba.FieldsClass(GetNestedName(OsobaFieldName))
            End Get
        End Property

        Public Const OsobaFieldName As String = "Osoba"

        Public ReadOnly Property OpakovaneSkolenie() As tCisDefiniciaSkolenia.FieldsClass
            Get
                Return New tCisDefiniciaSkolenia.FieldsClass(GetNestedName(OpakovaneSkolenieFieldName))
            End Get
        End Property

        Public Const OpakovaneSkolenieFieldName As String = "OpakovaneSkolenie"

        Public ReadOnly Property Popis() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PopisFieldName))
            End Get
        End Property

        Public Const PopisFieldName As String = "Popis"

        Public ReadOnly Property Nazov() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property

        Public Const NazovFieldName As String = "Nazov"
        Public ReadOnly Property Cislo() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(CisloFieldName))
            End Get
        End Property

        Public ReadOnly Property DefiniciaSkolenia() As tCisDefiniciaSkolenia.FieldsClass
            Get
                Return New tCisDefiniciaSkolenia.FieldsClass(GetNestedName("DefiniciaSkolenia"))
            End Get
        End Property

        Public Const CisloFieldName As String = "Cislo"

        Public ReadOnly Property NezahrnatDoPlanuSkol() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NezahrnatDoPlanuSkolFieldName))
            End Get
        End Property

        Public Const NezahrnatDoPlanuSkolFieldName As String = "NezahrnatDoPlanuSkol"

    End Class

    ''' <summary>
    ''' Runs before XPO writes the certificate; when the inherited AplikacnaLogikaVypnuta flag is
    ''' on, all of its own work is skipped and only the base runs.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        ' No training is scheduled unless a training definition is chosen and at least one
        ' training kind is attached.
        If Not ReferenceEquals(OpakovaneSkolenie, Nothing) Then
            If DruhySkoleniaOsoba.Count > 0 Then
                Dim typSkoleniaPocet As Integer = 0
                Dim typSkoleniaOid As New Guid()
                Dim definiciaOid As New Guid()
                Dim definiciaSkoleniaDruhSkoleniaOsoba As tCisDefSkoleniaDruh = Nothing
                Dim osobaSkolena As tOsoba = Osoba
                Dim skolenieOpakovane As tSkolenieOpakovane = Nothing
                Dim planAktivita As tTypAktivity = Nothing

                ' Looks up the activity type named "Školenie" once per save and, if it is absent,
                ' creates it in the same unit of work, so all records updated in this pass share
                ' one activity; a new one is persisted when that unit of work commits.
                planAktivita = Uow.FindObject(Of tTypAktivity)(CriteriaOperator.Parse("Nazov=?", "Školenie"))
                If ReferenceEquals(planAktivita, Nothing) Then
                    planAktivita = New tTypAktivity(Uow)
                    planAktivita.Nazov = "Školenie"
                End If

                ' Each attached training kind is handled independently, and each one needs its
                ' DruhSkolenia set because that Oid is read.
                For Each druhSkoleniaOsoba As tDruhSkoleniaOsoba In DruhySkoleniaOsoba
                    typSkoleniaOid = druhSkoleniaOsoba.DruhSkolenia.Oid
                    definiciaOid = OpakovaneSkolenie.Oid
                    ' Finds the pairing of the chosen definition with this training kind; the last
                    ' condition excludes kinds whose NeuvadzatDatNaslSkol is set, so for them no
                    ' pairing is found and the item is skipped.
                    definiciaSkoleniaDruhSkoleniaOsoba = Uow.FindObject(Of tCisDefSkoleniaDruh)(CriteriaOperator.Parse("DefiniciaSkolenia.Oid=? And DruhSkolenia.Oid=? And DruhSkolenia.NeuvadzatDatNaslSkol = 0", definiciaOid, typSkoleniaOid))
                    If Not ReferenceEquals(definiciaSkoleniaDruhSkoleniaOsoba, Nothing) Then
                        ' VB binds And tighter than Or, so this reads (Interval > 0 And last date
                        ' set) Or (Interval = 0 And next date set), with Date.MinValue counting as
                        ' unset; a negative Interval satisfies neither side, and both sides are
                        ' always evaluated.
                        If definiciaSkoleniaDruhSkoleniaOsoba.Interval > 0 And druhSkoleniaOsoba.DatumPoslednehoSkolenia > Date.MinValue Or definiciaSkoleniaDruhSkoleniaOsoba.Interval = 0 And druhSkoleniaOsoba.DatumNasledujucehoSkolenia > Date.MinValue Then

                            ' Reuses the open record for this pairing and person, matched by
                            ' Dokoncene = False; only when none exists is a new one built, so its
                            ' descriptive texts, calendar flags and certificate link are set once
                            ' and not refreshed later.
                            skolenieOpakovane = Uow.FindObject(Of tSkolenieOpakovane)(CriteriaOperator.Parse("DefDruhuSkolenia=? And Dokoncene=? And OsobaSkolena.Oid=?", definiciaSkoleniaDruhSkoleniaOsoba, False, osobaSkolena.Oid))
                            If ReferenceEquals(skolenieOpakovane, Nothing) Then
                                skolenieOpakovane = New tSkolenieOpakovane(Uow)
                                skolenieOpakovane.DefDruhuSkolenia = definiciaSkoleniaDruhSkoleniaOsoba
                                skolenieOpakovane.OsobaSkolena = osobaSkolena
                                skolenieOpakovane.PopisUlohy = definiciaSkoleniaDruhSkoleniaOsoba.DruhSkolenia.Nazov & " - " & osobaSkolena.CeleMenoBezFunkcie
                                skolenieOpakovane.Zadanie = OpakovaneSkolenie.Nazov & " (" & osobaSkolena.CeleMenoBezFunkcie & ")"
                                skolenieOpakovane.Kalendar = True
                                skolenieOpakovane.CelyDen = True
                                ' =============================================
                                ' Identifikácia skolenia v rámci osvedčenia osoby
                                ' =============================================
                                skolenieOpakovane.OsvedcenieOsoba = Me
                            End If

                            ' These fields are refreshed on every qualifying save, whether the
                            ' record is new or reused.
                            skolenieOpakovane.Skolenie = OpakovaneSkolenie
                            skolenieOpakovane.Organizacia = osobaSkolena.Organizacia
                            skolenieOpakovane.PlanAktivita = planAktivita
                            ' With Interval 0 the next date becomes the due date; otherwise the
                            ' due date is the last training plus Interval months, e.g. 12 moves it
                            ' one year on, and AddMonths clamps the day, so the 31st plus 1 month
                            ' becomes the last day of a 30-day month.
                            If definiciaSkoleniaDruhSkoleniaOsoba.Interval = 0 Then
                                skolenieOpakovane.Termin = druhSkoleniaOsoba.DatumNasledujucehoSkolenia
                            Else
                                skolenieOpakovane.Termin = druhSkoleniaOsoba.DatumPoslednehoSkolenia.AddMonths(definiciaSkoleniaDruhSkoleniaOsoba.Interval)
                            End If

                            ' A record marked completed no longer matches the open-record search
                            ' above, so the next qualifying save builds a new one.
                            If NezahrnatDoPlanuSkol Then
                                skolenieOpakovane.Dokoncene = True
                            End If

                            ' Queues the record in the same unit of work as the certificate.
                            skolenieOpakovane.Save()
                            ' Validity is copied from the current item on each qualifying pass, so
                            ' with several qualifying kinds the last one in collection order wins.
                            PlatnostOd = druhSkoleniaOsoba.DatumPoslednehoSkolenia
                            PlatnostDo = druhSkoleniaOsoba.DatumNasledujucehoSkolenia

                        End If
                    End If
                Next
            End If
        End If

        ' Reached on every path except the early exit above, so the base saving logic always runs
        ' exactly once.
        MyBase.OnSaving()
    End Sub

    ' Metóda na vyčistenie akýchkoľvek referencií na zadaný objekt (základný prepis funkcionality XPObjectSun)
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As XPMemberInfo) As Object
        ' Only for tDruhSkoleniaOsoba, tSkolenieOpakovane and tSkupinaOpravneniaOsoba objects, the
        ' given member is cleared and KontrolovatReferencie switched off before the base runs;
        ' theObject is typed Object, so that flag is set through late binding at run time, and
        ' other types go straight to the base.
        If tryCast(theObject, tDruhSkoleniaOsoba) IsNot Nothing OrElse tryCast(theObject, tSkolenieOpakovane) IsNot Nothing OrElse tryCast(theObject, tSkupinaOpravneniaOsoba) IsNot Nothing Then
            ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

End Class
