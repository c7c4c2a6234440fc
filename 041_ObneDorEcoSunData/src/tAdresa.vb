' Defines a persisted address record that can be linked to an organization, an establishment and a
' person, and that holds a country and a GPS coordinate. Display texts such as the full address
' are built from persistent-alias criteria, so they can be used in queries as well as evaluated in
' memory. When an owner reference changes, OnChanged fills that owner's empty default-address
' slots with this record. PriradGpsSuradniceAsync geocodes the full address through the public
' Nominatim service and writes the result into a linked coordinate object. A shared semaphore and
' a shared timestamp space out those calls across all instances.
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo

''' <summary>
''' tAdresa
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulkyAttribute("Adresa", "Adresy")>
<AspEditPageAttribute("DetailAdresa")>
<ObrazokTabulkyAttribute("BO_Address")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Standard)>
<KeyPropertyForImport("Ulica", "Mesto")>
Public Class tAdresa
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared, non-persisted form type: one value for all addresses, never stored in the database.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun; CType on any other session type throws
    ''' InvalidCastException before the validator is attached.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))

        ' Hands a new tAdresaValidator to the global validator registry and attaches the validator
        ' it returns to this record.
        Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New Data.tAdresaValidator)
        Me.InitValidator(validator)
    End Sub

    ''' <summary>
    ''' Ak adresa obsahuje obec, nastavi stat podla obce, ak ma nastaveny kodStatu
    ''' </summary>
    ''' <param name="pObec"></param>
    Public Sub NastavStatPodlaObce(pObec As ObneDor.Fw.Data.tObce)
        ' With no municipality there is nothing to derive, so the current Stat stays unchanged.
        If pObec Is Nothing Then Return
        Dim lKodStatu As String = pObec.StatObce

        ' The fallback code is used only when the municipality has no country code and its region
        ' parses as an integer from 1 to 8. For example, KrajObce "3" gives "703"; "9", "abc" or
        ' an empty value returns without touching Stat.
        If String.IsNullOrWhiteSpace(lKodStatu) Then
            ' KrajObce wins when it is filled; otherwise the code of the linked Kraj object is
            ' used, and the ?. yields Nothing when that object is missing.
            Dim lKraj As String = If(String.IsNullOrWhiteSpace(pObec.KrajObce), pObec.Kraj?.KrajKod, pObec.KrajObce)

            ' TryParse with a throwaway New Integer only tests whether the text is numeric;
            ' Integer.Parse then supplies the value for the inclusive range check.
            If Not (Integer.TryParse(lKraj, New Integer) AndAlso Integer.Parse(lKraj) >= 1 AndAlso Integer.Parse(lKraj) <= 8) Then Return

            lKodStatu = "703"
        End If

        ' Looks up the country by StatKod in this record's unit of work, using the trimmed code,
        ' so " 703 " matches "703".
        Dim lStat As tStat = Me.Uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tStat.StatKod)), lKodStatu.Trim))

        ' An unknown code leaves the existing Stat in place instead of clearing it.
        If lStat IsNot Nothing Then
            Me.Stat = lStat
        End If
    End Sub


    ''' <summary>
    ''' Vrati adresu vo formate pre hladanie zem, mesto, ulica,...
    ''' </summary>
    ''' <param name="Adresa"></param>
    ''' <returns></returns>
    Public Shared Function VratAdresuPreHladanie(Adresa As tAdresa) As String
        ' Parts are appended in a fixed order (street, supisne, orientacne, city), and each is
        ' trimmed first. Ulica "Lipova", Supisne "12", Orientacne "3", Mesto "Mesto" gives "Lipova
        ' 12 3, Mesto".
        Dim lAdresa As String = String.Empty

        ' A Nothing address yields an empty string rather than an exception.
        If Adresa Is Nothing Then Return lAdresa

        If Not String.IsNullOrEmpty(Adresa.Ulica) Then
            lAdresa = String.Format("{0} {1}", lAdresa, Adresa.Ulica.Trim)
        End If

        If Not String.IsNullOrEmpty(Adresa.Supisne) Then
            lAdresa = String.Format("{0} {1}", lAdresa, Adresa.Supisne.Trim)
        End If

        If Not String.IsNullOrEmpty(Adresa.Orientacne) Then
            lAdresa = String.Format("{0} {1}", lAdresa, Adresa.Orientacne.Trim)
        End If

        If Not String.IsNullOrEmpty(Adresa.Mesto) Then
            ' The city always gets a ", " prefix, so an address with only Mesto filled returns ",
            ' Mesto", because the final Trim removes only whitespace.
            lAdresa = String.Format("{0}, {1}", lAdresa, Adresa.Mesto.Trim)
        End If

        Return lAdresa.Trim
    End Function

    <NonPersistent>
    <ShowInGrid(True)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "GPS", "GPS súradnice")>
    Public ReadOnly Property GPS As String
        Get
            Dim lGPS As String = String.Empty

            If Me.Suradnica IsNot Nothing Then
                ' Formats with 20 fixed decimals in invariant culture and then strips trailing
                ' zeros. 48.5 becomes "48.5", and a whole value such as 48 becomes "48." because
                ' the dot is kept.
                lGPS = Me.Suradnica.Latitude.ToString("F20", System.Globalization.CultureInfo.InvariantCulture).TrimEnd("0"c) & ", " & Me.Suradnica.Longitude.ToString("F20", System.Globalization.CultureInfo.InvariantCulture).TrimEnd("0"c)
            End If

            Return lGPS
        End Get
    End Property

    Private _Organizacia As tOrganizacia
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "Organizacia", "Organizacia")>
    <Association("Organizacia-Adresa")>
    Public Property Organizacia() As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(value As tOrganizacia)
            ' SetPropertyValue stores the value and raises the change notification that OnChanged
            ' below reacts to.
            SetPropertyValue(NameOf(Organizacia), _Organizacia, value)
        End Set
    End Property

    Private _Prevadzka As tPrevadzka
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "Prevadzka", "Prevadzka")>
    <Association("Prevadzka-Adresa")>
    Public Property Prevadzka() As tPrevadzka
        Get
            Return _Prevadzka
        End Get
        Set(value As tPrevadzka)
            SetPropertyValue(NameOf(Prevadzka), _Prevadzka, value)
        End Set
    End Property

    Private _Osoba As tOsoba
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "Osoba", "Osoba")>
    <Association("Osoba-Adresa")>
    Public Property Osoba() As tOsoba
        Get
            Return _Osoba
        End Get
        Set(value As tOsoba)
            SetPropertyValue(NameOf(Osoba), _Osoba, value)
        End Set
    End Property

    Private _Ulica As String
    <Size(150)>
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "Ulica", "Ulica")>
    Public Property Ulica() As String
        Get
            Return _Ulica
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Ulica), _Ulica, value)
        End Set
    End Property

    Private _supisne As String
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "Supisne", "Supisne")>
    Public Property Supisne() As String
        Get
            Return _supisne
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Supisne), _supisne, value)
        End Set
    End Property

    Private _orientacne As String
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "Orientacne", "Orientacne")>
    Public Property Orientacne() As String
        Get
            Return _orientacne
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Orientacne), _orientacne, value)
        End Set
    End Property

    Private _Mesto As String
    <Size(150)>
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "Mesto", "Mesto")>
    Public Property Mesto() As String
        Get
            Return _Mesto
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Mesto), _Mesto, value)
        End Set
    End Property

    Private _Popis As String
    <Size(100)>
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis), _Popis, value)
        End Set
    End Property

    Private _Okres As String
    <Size(100)>
    <ShowInGrid(True)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "Okres", "Okres")>
    Public Property Okres() As String
        Get
            Return _Okres
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Okres), _Okres, value)
        End Set
    End Property

    Private _Kraj As String
    <Size(100)>
    <ShowInGrid(True)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "Kraj", "Kraj")>
    Public Property Kraj() As String
        Get
            Return _Kraj
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Kraj), _Kraj, value)
        End Set
    End Property

    Private _PSC As String
    <Size(16)>
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "PSC", "PSČ")>
    Public Property PSC() As String
        Get
            Return _PSC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PSC), _PSC, value)
        End Set
    End Property

    Private _Stat As tStat
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "Stat", "Štat")>
    Public Property Stat() As tStat
        Get
            Return _Stat
        End Get
        Set(value As tStat)
            SetPropertyValue(NameOf(Stat), _Stat, value)
        End Set
    End Property

    Private _suradnica As tSuradnica
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "Suradnica", "Súradnice")>
    Public Property Suradnica() As tSuradnica
        Get
            Return _suradnica
        End Get
        Set(value As tSuradnica)
            SetPropertyValue(NameOf(Suradnica), _suradnica, value)
        End Set
    End Property

    ''' <summary>
    ''' Example: Ulica "Lipova", Supisne "12", Orientacne "3", PSC "12345", Mesto "Mesto", Stat.Stat
    ''' "S" gives "Lipova 12/3, 12345 Mesto, S". The slash appears only when both numbers exist, and
    ''' with only Orientacne a space is used. House numbers are dropped when Ulica is empty, and
    ''' Mesto is not trimmed.
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Ulica),'',concat(concat(trim(Ulica),IIf(IsNullOrEmpty(Supisne),'',concat(' ',trim(Supisne),IIf(IsNullOrEmpty(Orientacne),'','/'))),IIf(IsNullOrEmpty(Orientacne),'',concat(IIf(IsNullOrempty(Supisne),' ',''),trim(IsNull(Orientacne,''))))),', ')), IIf(IsNullOrEmpty(PSC),'',concat(trim(PSC),' ')), IIf(IsNullOrEmpty(Mesto),'',Mesto), IIf(IsNullOrEmpty(Stat.Stat),'',concat(', ',Stat.Stat)))")>
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "CelaAdresa", "Celá adresa")>
    Public ReadOnly Property CelaAdresa As String
        Get
            Return EvaluateAlias("CelaAdresa")
        End Get
    End Property

    ''' <summary>
    ''' Same street, PSC and city expression as CelaAdresa, but without the trailing country
    ''' segment.
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Ulica),'',concat(concat(trim(Ulica),IIf(IsNullOrEmpty(Supisne),'',concat(' ',trim(Supisne),IIf(IsNullOrEmpty(Orientacne),'','/'))),IIf(IsNullOrEmpty(Orientacne),'',concat(IIf(IsNullOrempty(Supisne),' ',''),trim(IsNull(Orientacne,''))))),', ')), IIf(IsNullOrEmpty(PSC),'',concat(trim(PSC),' ')), IIf(IsNullOrEmpty(Mesto),'',Mesto))")>
    <ShowInGrid(InGrid.Skryt)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "CelaAdresabezStatu", "Celá adresa bez štátu")>
    Public ReadOnly Property CelaAdresabezStatu As String
        Get
            Return EvaluateAlias("CelaAdresabezStatu")
        End Get
    End Property

    ''' <summary>
    ''' Same as CelaAdresa with the PSC segment removed, so the example gives "Lipova 12/3, Mesto,
    ''' S".
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Ulica),'',concat(concat(trim(Ulica),IIf(IsNullOrEmpty(Supisne),'',concat(' ',trim(Supisne),IIf(IsNullOrEmpty(Orientacne),'','/'))),IIf(IsNullOrEmpty(Orientacne),'',concat(IIf(IsNullOrempty(Supisne),' ',''),trim(IsNull(Orientacne,''))))),', ')),  IIf(IsNullOrEmpty(Mesto),'',Mesto), IIf(IsNullOrEmpty(Stat.Stat),'',concat(', ',Stat.Stat)))")>
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "CelaAdresabezBezPSC", "Celá adresa bez PSČ")>
    Public ReadOnly Property CelaAdresabezBezPSC As String
        Get
            Return EvaluateAlias("CelaAdresabezBezPSC")
        End Get
    End Property

    ''' <summary>
    ''' The establishment takes priority over the person: a filled Prevadzka prefixes its Nazov,
    ''' otherwise a filled Osoba prefixes CeleMeno, otherwise only CelaAdresa is shown. It is kept
    ''' as a public constant so other code can reuse the same expression text.
    ''' </summary>
    Public Const PersistentAlias_OsobaAleboAdresa As String = "IIf(IsNullOrEmpty(Prevadzka), IIf(IsNullOrEmpty(Osoba), CelaAdresa, Concat(Osoba.CeleMeno, ', ' , CelaAdresa)), Prevadzka.Nazov+', '+CelaAdresa)"
    <PersistentAlias(PersistentAlias_OsobaAleboAdresa)>
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "OsobaAleboAdresa", "Osoba alebo adresa")>
    Public ReadOnly Property OsobaAleboAdresa As String
        Get
            Return EvaluateAlias("OsobaAleboAdresa")
        End Get
    End Property

    ''' <summary>
    ''' The street-and-number part of CelaAdresa without the trailing ", ", for example "Lipova
    ''' 12/3".
    ''' </summary>
    <PersistentAlias("IIf(IsNullOrEmpty(Ulica),'',concat(trim(Ulica),IIf(IsNullOrEmpty(Supisne),'',concat(' ',trim(Supisne),IIf(IsNullOrEmpty(Orientacne),'','/'))),IIf(IsNullOrEmpty(Orientacne),'',concat(IIf(IsNullOrempty(Supisne),' ',''),trim(IsNull(Orientacne,''))))))")>
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "UlicaPlusCislo", "Ulica a číslo")>
    Public ReadOnly Property UlicaPlusCislo As String
        Get
            Return EvaluateAlias("UlicaPlusCislo").ToString
        End Get
    End Property

    ''' <summary>
    ''' PSC "12345" with Mesto "Mesto" gives "12345 Mesto". With PSC alone it gives "12345", and
    ''' with Mesto alone it gives "Mesto".
    ''' </summary>
    <PersistentAlias("IIf(IsNullOrEmpty(PSC), IIf(IsNullOrEmpty(Mesto), '', Mesto), Concat(trim(PSC), IIf(IsNullOrEmpty(Mesto), '', Concat(' ',Mesto))))")>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "PscPlusMesto", "PSC a mesto")>
    Public ReadOnly Property PscPlusMesto As String
        Get
            Return EvaluateAlias("PscPlusMesto").ToString
        End Get
    End Property

    ''' <summary>
    ''' Supisne "12" and Orientacne "3" give "12/3". When Supisne is empty, Orientacne is returned
    ''' untrimmed.
    ''' </summary>
    <PersistentAlias("IIf(IsNullOrEmpty(Supisne), iif(IsNullOrEmpty(Orientacne), '', Orientacne), Concat(Trim(Supisne), IIf(IsNullOrEmpty(Orientacne), '', Concat('/', Trim(Orientacne)))))")>
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "SupisnePlusOrientacne", "Supisne/Orientacne")>
    Public ReadOnly Property SupisnePlusOrientacne As String
        Get
            Return EvaluateAlias("SupisnePlusOrientacne").ToString
        End Get
    End Property

    ''' <summary>
    ''' Like OsobaAleboAdresa but ignores the person, using only the establishment name as prefix.
    ''' </summary>
    <PersistentAlias("IIf(IsNullOrEmpty(Prevadzka), CelaAdresa, Prevadzka.Nazov+', '+CelaAdresa)")>
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "PrevadzkaPlusAdresa", "Prevádzka plus adresa")>
    Public ReadOnly Property PrevadzkaPlusAdresa As String
        Get
            Return EvaluateAlias("PrevadzkaPlusAdresa")
        End Get
    End Property

    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Log entries for an address use its full text including the country.
            Return Me.CelaAdresa
        End Get
    End Property

    ''' <summary>
    ''' Unlike CelaAdresa, this shows the street without house numbers: "Lipova, 12345 Mesto, S".
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Ulica),'',concat(trim(Ulica),', ')), IIf(IsNullOrEmpty(PSC),'',concat(trim(PSC),' ')), IIf(IsNullOrEmpty(Mesto),'',Mesto), IIf(IsNullOrEmpty(Stat.Stat),'',concat(', ',Stat.Stat)))")>
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "LogText", "LogText")>
    Public ReadOnly Property LogText As String
        Get
            Return EvaluateAlias("LogText")
        End Get
    End Property

    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        ' When application logic is switched off, the save completes without any side effects.
        If AplikacnaLogikaVypnuta Then Return

        If Not IsDeleted Then
            ' Reloads the cached own-organization settings only when this saved address belongs to
            ' the organization configured as the application's own. If the application data or its
            ' SpolocneAppBase is missing, the ?. chain yields Nothing and the condition is false.
            If Me.Organizacia IsNot Nothing AndAlso AplikaciaDataEcoSun?.SpolocneAppBase?.OidVlastnaOrganizacia.Equals(Me.Organizacia.Oid) Then
                AplikaciaDataEcoSun.Nastavenia.Global.PrenacitajVlastnuOrganizaciu()
            End If
        End If
    End Sub

#Region "DB"

#Region "Field Names"


    ''' <summary>
    ''' Typed builder for criteria operands. Each property returns an operand or nested fields
    ''' object whose path is prefixed with the parent path through GetNestedName, so
    ''' tAdresa.Fields.Stat gives paths starting with "Stat".
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Organizacia As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName(NameOf(tAdresa.Organizacia)))
            End Get
        End Property
        Public ReadOnly Property Prevadzka As tPrevadzka.FieldsClass
            Get
                Return New tPrevadzka.FieldsClass(GetNestedName(NameOf(tAdresa.Prevadzka)))
            End Get
        End Property
        Public ReadOnly Property Osoba As tOsoba.FieldsClass
            Get
                Return New tOsoba.FieldsClass(GetNestedName(NameOf(tAdresa.Osoba)))
            End Get
        End Property
        Public Const UlicaFieldName As String = "Ulica"
        Public ReadOnly Property Ulica As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UlicaFieldName))
            End Get
        End Property
        Public Const SupisneFieldName As String = "Supisne"
        Public ReadOnly Property Supisne As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SupisneFieldName))
            End Get
        End Property
        Public Const OrientacneFieldName As String = "Orientacne"
        Public ReadOnly Property Orientacne As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(OrientacneFieldName))
            End Get
        End Property
        Public Const MestoFieldName As String = "Mesto"
        Public ReadOnly Property Mesto As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MestoFieldName))
            End Get
        End Property
        Public Const PopisFieldName As String = "Popis"
        Public ReadOnly Property Popis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisFieldName))
            End Get
        End Property
        Public Const OkresFieldName As String = "Okres"
        Public ReadOnly Property Okres As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(OkresFieldName))
            End Get
        End Property
        Public Const KrajFieldName As String = "Kraj"
        Public ReadOnly Property Kraj As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(KrajFieldName))
            End Get
        End Property
        Public Const PSCFieldName As String = "PSC"
        Public ReadOnly Property PSC As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PSCFieldName))
            End Get
        End Property
        Public ReadOnly Property Stat As tStat.FieldsClass
            Get
                Return New tStat.FieldsClass(GetNestedName(NameOf(tAdresa.Stat)))
            End Get
        End Property
        Public Const CelaAdresaFieldName As String = "CelaAdresa"
        Public ReadOnly Property CelaAdresa As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CelaAdresaFieldName))
            End Get
        End Property
        Public Const LogStringFieldName As String = "LogString"
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Created on first access and then reused by every caller.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If CObj(_Fields) Is Nothing Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

#End Region

#End Region

    ''' <summary>
    ''' Makes this address the person's postal address only when the person has none yet, so an
    ''' existing choice is never overwritten.
    ''' </summary>
    Private Sub SetHlavnaAdresa(lOsoba As tOsoba)
        If lOsoba Is Nothing Then Return

        If lOsoba.PostovaAdresa Is Nothing Then
            lOsoba.PostovaAdresa = Me
        End If
    End Sub

    ''' <summary>
    ''' For an organization or establishment, fills the postal and billing slots independently; each
    ''' is set to this address only if it is empty.
    ''' </summary>
    Private Sub SetHlavnaAdresa(lOrgPrev As tOrganizaciaBase)
        If lOrgPrev Is Nothing Then Return

        If lOrgPrev.PostovaAdresa Is Nothing Then
            lOrgPrev.PostovaAdresa = Me
        End If

        If lOrgPrev.FakturacnaAdresa Is Nothing Then
            lOrgPrev.FakturacnaAdresa = Me
        End If
    End Sub
    ''' <summary>
    ''' Flags the given organization or establishment as modified; Nothing is ignored.
    ''' </summary>
    Private Sub SetOrganizaciaSetModified(lOrg As tOrganizaciaBase)
        If lOrg Is Nothing Then Return
        lOrg.SetModified()
    End Sub

    ''' <summary>
    ''' When the referencing object is an organization, establishment, person or tKomunikacneCislo,
    ''' the member is cleared directly and that object's reference checking is turned off. The base
    ''' handling then runs for every type.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        If TypeOf theObject Is tOrganizacia OrElse TypeOf theObject Is tPrevadzka OrElse TypeOf theObject Is tOsoba OrElse TypeOf theObject Is tKomunikacneCislo Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If

        Return MyBase.ClearReferences(theObject, member)
    End Function

    ''' <summary>
    ''' The base notification runs first, so the change is recorded even when application logic is
    ''' switched off.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)

        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then Return

        ' A newly assigned owner gets this address as default where its slots are empty, and
        ' EndEdit is then called. Setting the owner to Nothing just passes Nothing, which the
        ' helpers ignore.
        If propertyName = NameOf(Organizacia) Then
            SetHlavnaAdresa(CType(newValue, tOrganizacia))
            EndEdit()
        End If

        If propertyName = NameOf(tAdresa.Prevadzka) Then
            SetHlavnaAdresa(CType(newValue, tPrevadzka))
            EndEdit()
        End If

        If propertyName = NameOf(tAdresa.Osoba) Then
            SetHlavnaAdresa(CType(newValue, tOsoba))
            EndEdit()
        End If

        If propertyName = NameOf(tAdresa.Stat) Then
            EndEdit()
        End If

        ' A changed street or city marks the linked organization as modified, but only when the
        ' global DuplicitaOrganizaciaAdresa setting is on.
        If propertyName?.IsInList(NameOf(tAdresa.Ulica), NameOf(tAdresa.Mesto)) Then
            If AplikaciaDataEcoSun.Nastavenia.Global.DuplicitaOrganizaciaAdresa Then
                If Me.Organizacia IsNot Nothing Then Organizacia.SetModified()
            End If
        End If
    End Sub

#Region "Text"
    ''' <summary>
    ''' Builds two lines, street with numbers and then PSC with city, each wrapped by ZalomText at
    ''' pPocetZnakov characters (default 40).
    ''' </summary>
    Public Overridable Function AdresaToString(Optional pPocetZnakov As Integer = 40) As String
        Dim sb As New Text.StringBuilder
        Dim ulicaStr As String
        Dim pscStr As String

        ulicaStr = ObneDor.Fw.Base.Retazce.ZalomText(Me.UlicaPlusCislo, pPocetZnakov)
        sb.AppendLine(String.Format("{0}", ulicaStr))
        pscStr = ObneDor.Fw.Base.Retazce.ZalomText(Me.PscPlusMesto, pPocetZnakov)
        sb.AppendLine(String.Format("{0}", pscStr))

        ' Trimming CR/LF characters drops blank lines at either end. With an empty street the
        ' result is just "12345 Mesto" with no leading line break.
        Return sb.ToString.Trim(Environment.NewLine.ToCharArray)
    End Function
#End Region

    ''' <summary>
    ''' Rate limiting pre Nominatim API: max 1 request / sekunda
    ''' </summary>
    Private Const _NominatimMinIntervalMs As Integer = 1100
    ''' <summary>
    ''' A single-slot semaphore shared by all instances, so only one geocoding request is in flight
    ''' at a time across the process.
    ''' </summary>
    Private Shared ReadOnly _nominatimSemaphore As New Threading.SemaphoreSlim(1, 1)
    ''' <summary>
    ''' UTC time of the last completed request; it starts at MinValue so the first call never waits.
    ''' </summary>
    Private Shared _poslednaZiadostNominatim As DateTime = DateTime.MinValue

    ''' <summary>
    ''' Naviaže GPS súradnice na adresu podľa celej adresy
    ''' </summary>
    ''' <returns>True ak sa podarila najst GPS suradnice</returns>
    Public Async Function PriradGpsSuradniceAsync() As Task(Of Boolean)
        Try
            ' An address with no text is never sent to the service.
            If String.IsNullOrEmpty(Me.CelaAdresa) Then
                Return False
            End If

            ' The query is CelaAdresa, which includes PSC and the country name when they are
            ' present.
            Dim lVysledok = Await ZiskajGpsSuradniceAsync(Me.CelaAdresa)
            If lVysledok.Item1 Then
                ' A coordinate object is created only when none is linked: it is made in the same
                ' session, given a new Guid and linked back to this address. An existing one is
                ' updated in place.
                If Me.Suradnica Is Nothing Then
                    Me.Suradnica = New tSuradnica(Me.Session)
                    Me.Suradnica.ID = Guid.NewGuid
                    Me.Suradnica.Adresa = Me
                End If
                Me.Suradnica.Latitude = lVysledok.Item2
                Me.Suradnica.Longitude = lVysledok.Item3
                ' Stores the exact text that was geocoded alongside the coordinates.
                Me.Suradnica.AdresaStr = Me.CelaAdresa
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' Any failure, including one from the coordinate setters, is reported only as False.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Získa GPS súradnice zadanej adresy pomocou Nominatim API (OpenStreetMap)
    ''' </summary>
    ''' <param name="adresa">Adresa vo formáte používanom pri vyhľadávaní</param>
    ''' <returns>Tuple(Úspešnosť, Latitude, Longitude)</returns>
    Private Async Function ZiskajGpsSuradniceAsync(adresa As String) As Task(Of Tuple(Of Boolean, Double, Double))
        ' Waiting on the semaphore before reading the timestamp makes the check-and-delay step
        ' apply to requests one at a time.
        Await _nominatimSemaphore.WaitAsync().ConfigureAwait(False)
        Try
            ' If the last request was 400 ms ago, the call sleeps 700 ms, so consecutive requests
            ' are at least 1100 ms apart.
            Dim elapsed = (DateTime.UtcNow - _poslednaZiadostNominatim).TotalMilliseconds
            If elapsed < _NominatimMinIntervalMs Then
                Await Task.Delay(CInt(_NominatimMinIntervalMs - elapsed)).ConfigureAwait(False)
            End If

            Try
                ' A new HttpClient is created and disposed for each lookup.
                Using lHttpClient As New System.Net.Http.HttpClient()
                    Dim lAdresaEncoded = System.Uri.EscapeDataString(adresa)
                    ' EscapeDataString encodes spaces, commas and slashes from CelaAdresa so they
                    ' survive as one query parameter; limit=1 asks for at most one match.
                    Dim lUrl = $"https://nominatim.openstreetmap.org/search?q={lAdresaEncoded}&format=json&limit=1"
                    ' The User-Agent header is added before the request is sent.
                    lHttpClient.DefaultRequestHeaders.Add("User-Agent", "EcoSun Application")

                    Dim lVysledok = Await lHttpClient.GetStringAsync(lUrl).ConfigureAwait(False)
                    ' The timestamp is updated only after a successful response. If GetStringAsync
                    ' throws, the next caller measures from the previous request.
                    _poslednaZiadostNominatim = DateTime.UtcNow

                    ' "[]" is the service's JSON for no matches.
                    If String.IsNullOrEmpty(lVysledok) OrElse lVysledok = "[]" Then
                        Return Tuple.Create(False, 0.0, 0.0)
                    End If

                    Dim lIndexZaciatku = lVysledok.IndexOf("[{")
                    If lIndexZaciatku = -1 Then
                        Return Tuple.Create(False, 0.0, 0.0)
                    End If

                    ' The JSON is scanned as text rather than parsed, and the first "lat" and
                    ' "lon" string values are taken. This works because at most one result is
                    ' requested.
                    Dim lLatStart = lVysledok.IndexOf("""lat"":""")
                    Dim lLonStart = lVysledok.IndexOf("""lon"":""")

                    If lLatStart > -1 AndAlso lLonStart > -1 Then
                        ' 7 is the length of the "lat":" marker, so the index moves to the first
                        ' character of the value. In "lat":"48.1","lon":"17.1", lLatStr becomes
                        ' "48.1".
                        lLatStart += 7
                        Dim lLatEnd = lVysledok.IndexOf("""", lLatStart)
                        Dim lLatStr = lVysledok.Substring(lLatStart, lLatEnd - lLatStart)

                        lLonStart += 7
                        Dim lLonEnd = lVysledok.IndexOf("""", lLonStart)
                        Dim lLonStr = lVysledok.Substring(lLonStart, lLonEnd - lLonStart)

                        Dim lLat, lLon As Double
                        ' Invariant culture makes the dot the decimal separator whatever the
                        ' machine's locale. If either value fails to parse, the result is (False,
                        ' 0, 0).
                        If Double.TryParse(lLatStr, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, lLat) AndAlso
                           Double.TryParse(lLonStr, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, lLon) Then
                            Return Tuple.Create(True, lLat, lLon)
                        End If
                    End If

                    Return Tuple.Create(False, 0.0, 0.0)
                End Using
            Catch ex As Exception
                ' Network errors, HTTP error statuses and unexpected text all end here as a failed
                ' result, not an exception.
                Return Tuple.Create(False, 0.0, 0.0)
            End Try
        Finally
            ' Released in Finally so a failed or cancelled lookup cannot block all later geocoding
            ' calls.
            _nominatimSemaphore.Release()
        End Try
    End Function
End Class
