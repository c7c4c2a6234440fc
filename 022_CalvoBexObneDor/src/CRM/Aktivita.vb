' Aktivita is an XPO persistent activity record stored in the HistoriaUlohy table. It links an
' activity to an organization, person, site, project or task, and holds dates, users, duration,
' distance, counters, categories and attachments. Setting any of the five link properties calls
' SetCalculatedFields. That method runs GetProjekt, GetPrevadzka and GetOrganizacia to fill the
' stored Projekt, Prevadzka and Organizacia references from the first link that is set. OnSaving
' repeats that step, so the saved row matches the links at save time. GetPropertyError validates
' the activity type, and the nested FieldsClass builds criteria operands for the properties.
Imports System.Drawing
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports CalvoBex.ObneDor.System
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider

Namespace CRM

    ''' <summary>
    ''' Mapped to the HistoriaUlohy table rather than a table named after the class, so SQL or
    ''' migrations outside XPO must use that table name.
    ''' </summary>
    <Persistent("HistoriaUlohy")> _
    Public Class Aktivita
        Inherits XPObjectObneDor

        ''' <summary>
        ''' Both constructors start with Precitane set to False.
        ''' </summary>
        Public Sub New()
            _Precitane = False
        End Sub

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
            _Precitane = False
        End Sub

        ''' <summary>
        ''' Reports a critical error for the activity type when Uskutocnene is not chosen, for
        ''' either of the two matched property names. The check is skipped only when Komentar is
        ''' exactly "Nová úloha". Any other comment, including Nothing, still raises the error when
        ''' the type is missing.
        ''' </summary>
        Protected Overrides Sub GetPropertyError(ByVal propertyName As String, ByVal info As ErrorInfo)
            Select Case propertyName
                Case "Uskutocnene!", "Uskutocnene.Nazov"
                    If Uskutocnene Is Nothing And Komentar <> "Nová úloha" Then
                        SetErrorInfo(info, "Typ aktivity musí byť zadaný", ErrorType.Critical)
                        Exit Select
                    End If
            End Select
        End Sub

#Region "Fields"

        ''' <summary>
        ''' Key(True) makes XPO generate a new Guid for each new object, so code normally never
        ''' assigns this key.
        ''' </summary>
        Private _Oid As Guid
        <Key(True)> _
        Public Property Oid As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        ''' <summary>
        ''' Direct link to an organization; GetOrganizacia prefers it over every other link.
        ''' </summary>
        Private _Kontakt As Organizacia
        <Association("Organizacia-Aktivita")> _
        Public Property Kontakt() As Organizacia
            Get
                Return _Kontakt
            End Get
            Set(ByVal value As Organizacia)
                SetPropertyValue("Kontakt", _Kontakt, value)
                ' The new value is stored first because GetOrganizacia and the other getters read
                ' the properties, not the argument. The four other link setters do the same, so
                ' the derived references change at once instead of only on save.
                SetCalculatedFields()
            End Set
        End Property

        Private _aOsoba As Osoba
        <Association("Osoba-Aktivita")> _
        Public Property AOsoba() As Osoba
            Get
                Return _aOsoba
            End Get
            Set(ByVal value As Osoba)
                SetPropertyValue("AOsoba", _aOsoba, value)
                SetCalculatedFields()
            End Set
        End Property

        Private _aPrevadzka As Prevadzka
        <Association("Prevadzka-Aktivita")> _
        Public Property APrevadzka() As Prevadzka
            Get
                Return _aPrevadzka
            End Get
            Set(ByVal value As Prevadzka)
                SetPropertyValue("APrevadzka", _aPrevadzka, value)
                SetCalculatedFields()
            End Set
        End Property

        Private _aProjekt As Projekt
        <Association("Projekt-Aktivita")> _
        Public Property AProjekt() As Projekt
            Get
                Return _aProjekt
            End Get
            Set(ByVal value As Projekt)
                SetPropertyValue("AProjekt", _aProjekt, value)
                SetCalculatedFields()
            End Set
        End Property

        ''' <summary>
        ''' Link to the owning task. Besides feeding the derived references, it selects the task
        ''' icon, prefixes LogString and supplies the HistoriaUlohy collection.
        ''' </summary>
        Private _Uloha As Uloha
        <Association("Uloha-Historia")> _
        <DisplayName("Úloha")> <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Uloha As Uloha
            Get
                Return _Uloha
            End Get
            Set(ByVal value As Uloha)
                SetPropertyValue("Uloha", _Uloha, value)
                SetCalculatedFields()
            End Set
        End Property

        ''' <summary>
        ''' Activity type actually performed; GetPropertyError requires it unless the comment is the
        ''' "Nová úloha" text.
        ''' </summary>
        Private _Uskutocnene As TypAktivity
        <DisplayName("Uskutočnená")> _
        Public Property Uskutocnene As TypAktivity
            Get
                Return _Uskutocnene
            End Get
            Set(ByVal value As TypAktivity)
                SetPropertyValue("Uskutocnene", _Uskutocnene, value)
            End Set
        End Property

        ''' <summary>
        ''' Activity date; Obdobie derives its year-month text from this value.
        ''' </summary>
        Private _DatumZmeny As Date
        <ShowInGrid()> <DisplayName("Dátum")> _
        Public Property DatumZmeny As Date
            Get
                Return _DatumZmeny
            End Get
            Set(ByVal value As Date)
                SetPropertyValue("DatumZmeny", _DatumZmeny, value)
            End Set
        End Property

        Private _DatumZmenyDo As Date
        <ShowInGrid(GlobalData.InGrid.Hidden)> <DisplayName("Dátum do")> _
        Public Property DatumZmenyDo As Date
            Get
                Return _DatumZmenyDo
            End Get
            Set(ByVal value As Date)
                SetPropertyValue("DatumZmenyDo", _DatumZmenyDo, value)
            End Set
        End Property

        Private _Zmenil As Uzivatel
        <DisplayName("Vykonal")> _
        Public Property Zmenil As Uzivatel
            Get
                Return _Zmenil
            End Get
            Set(ByVal value As Uzivatel)
                SetPropertyValue("Zmenil", _Zmenil, value)
            End Set
        End Property

        Private _Stav As StavUlohy
        Public Property Stav() As StavUlohy
            Get
                Return _Stav
            End Get
            Set(ByVal value As StavUlohy)
                SetPropertyValue("Stav", _Stav, value)
            End Set
        End Property

        Private _stavUctovny As StavUctovny
        <DisplayName("Účt.stav")> _
        Public Property StavUctovny() As StavUctovny
            Get
                Return _stavUctovny
            End Get
            Set(ByVal value As StavUctovny)
                SetPropertyValue("StavUctovny", _stavUctovny, value)
            End Set
        End Property

        Private _TerminDokoncenia As Date
        <ShowInGrid(GlobalData.InGrid.Visible)> <DisplayName("Termín")> _
        Public Property TerminDokoncenia() As Date
            Get
                Return _TerminDokoncenia
            End Get
            Set(ByVal value As Date)
                SetPropertyValue("TerminDokoncenia", _TerminDokoncenia, value)
            End Set
        End Property

        Private _Zodpovedny As Uzivatel
        <DisplayName("Zodpovedný")> _
        Public Property Zodpovedny As Uzivatel
            Get
                Return _Zodpovedny
            End Get
            Set(ByVal value As Uzivatel)
                SetPropertyValue("Zodpovedny", _Zodpovedny, value)
            End Set
        End Property

        ''' <summary>
        ''' Planned activity type, a separate TypAktivity reference from Uskutocnene; validation
        ''' does not check it.
        ''' </summary>
        Private _PlanAktivita As TypAktivity
        <DisplayName("Plán.aktivita")> _
        Public Property PlanAktivita As TypAktivity
            Get
                Return _PlanAktivita
            End Get
            Set(ByVal value As TypAktivity)
                SetPropertyValue("PlanAktivita", _PlanAktivita, value)
            End Set
        End Property

        ''' <summary>
        ''' Persisted in column Popis, limited to 100 characters, and used as the text part of
        ''' LogString.
        ''' </summary>
        Private _PopisPlanAktivity As String
        <Persistent("Popis")> <DisplayName("Popis plán.aktivity")> <ShowInGrid(GlobalData.InGrid.Visible)> <Size(100)> _
        Public Property PopisPlanAktivity As String
            Get
                Return _PopisPlanAktivity
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PopisPlanAktivity", _PopisPlanAktivity, value)
            End Set
        End Property

        Private _Komentar As String
        <DisplayName("Popis aktivity")> <ShowInGrid(GlobalData.InGrid.Visible)> <Size(SizeAttribute.Unlimited)> _
        Public Property Komentar As String
            Set(ByVal value As String)
                ' Converts the modifier-letter apostrophe U+02BC to the ASCII apostrophe before
                ' storing, so the stored text holds only the plain character. Nothing is stored
                ' unchanged.
                If value IsNot Nothing Then
                    value = value.Replace("ʼ", "'")
                End If
                SetPropertyValue("Komentar", _Komentar, value)
            End Set
            Get
                Return _Komentar
            End Get
        End Property

        <DisplayName("Popis riadok")> <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public ReadOnly Property PopisPrvyRiadok As String
            Get
                ' Splits only on CR+LF. For "Call" CR LF "Notes" it returns "Call", while text
                ' using bare LF line breaks comes back whole.
                Dim arr As String() = Split(Komentar, vbCrLf)
                If arr.Length > 0 Then
                    Return arr(0)
                End If
                Return ""
            End Get
        End Property

        Private _Precitane As Boolean
        <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Precitane() As Boolean
            Get
                Return _Precitane
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Precitane", _Precitane, value)
            End Set
        End Property

        ''' <summary>
        ''' Duration in decimal hours, for example 1.5 for an hour and a half. TrvanieHM renders it
        ''' as hours and minutes.
        ''' </summary>
        Private _Trvanie As Decimal
        <DisplayName("Hod.")> <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Trvanie As Decimal
            Get
                Return _Trvanie
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Trvanie", _Trvanie, value)
            End Set
        End Property

        <DisplayName("HH:MM")> <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public ReadOnly Property TrvanieHM As String
            Get
                ' A zero duration gives an empty string rather than "00:00".
                If Trvanie = 0 Then Return ""
                ' Whole hours padded to two digits: for Trvanie 1.5, Int gives 1 and the result is
                ' "01".
                Dim hh As String = Right("0" & Int(Trvanie).ToString, 2)
                ' The fractional part becomes minutes rounded to a whole number: 0.5 * 60 = 30, so
                ' 1.5 gives "01:30" and 12.25 gives 0.25 * 60 = 15, "12:15".
                Dim mi As String = Right("0" & ((Trvanie - Int(Trvanie)) * 60).ToString("0"), 2)
                Return String.Format("{0}:{1}", hh, mi)
            End Get
        End Property

        Private _Cesta As Integer
        <ShowInGrid(GlobalData.InGrid.Visible)> <DisplayName("Km")> _
        Public Property Cesta As Integer
            Get
                Return _Cesta
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Cesta", _Cesta, value)
            End Set
        End Property

        Private _Dokoncene As Boolean
        <ShowInGrid()>
        <DisplayName("Dokončené")> _
        Public Property Dokoncene As Boolean
            Get
                Return _Dokoncene
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Dokoncene", _Dokoncene, value)
            End Set
        End Property

        Private _Produkt As Zariadenie
        <DisplayName("Zariadenie")> <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Produkt As Zariadenie
            Get
                Return _Produkt
            End Get
            Set(ByVal value As Zariadenie)
                SetPropertyValue("Produkt", _Produkt, value)
            End Set
        End Property

        Private _Schodzka As Schodzka
        Public Property Schodzka As Schodzka
            Get
                Return _Schodzka
            End Get
            Set(ByVal value As Schodzka)
                SetPropertyValue("Schodzka", _Schodzka, value)
            End Set
        End Property

        Private _pocitadlo1 As Integer
        <DisplayName("Poč.1")> <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Pocitadlo1 As Integer
            Get
                Return _pocitadlo1
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Pocitadlo1", _pocitadlo1, value)
            End Set
        End Property

        Private _pocitadlo2 As Integer
        <DisplayName("Poč.2")> <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Pocitadlo2 As Integer
            Get
                Return _pocitadlo2
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Pocitadlo2", _pocitadlo2, value)
            End Set
        End Property

        Private _pocitadlo3 As Integer
        <DisplayName("Poč.3")> <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Pocitadlo3 As Integer
            Get
                Return _pocitadlo3
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Pocitadlo3", _pocitadlo3, value)
            End Set
        End Property

        Private _kategoria1 As KategoriaAktivity
        Public Property Kategoria1 As KategoriaAktivity
            Get
                Return _kategoria1
            End Get
            Set(ByVal value As KategoriaAktivity)
                SetPropertyValue("Kategoria1", _kategoria1, value)
            End Set
        End Property

        Private _kategoria2 As KategoriaAktivity
        Public Property Kategoria2 As KategoriaAktivity
            Get
                Return _kategoria2
            End Get
            Set(ByVal value As KategoriaAktivity)
                SetPropertyValue("Kategoria2", _kategoria2, value)
            End Set
        End Property

        Private _kategoria3 As KategoriaAktivity
        Public Property Kategoria3 As KategoriaAktivity
            Get
                Return _kategoria3
            End Get
            Set(ByVal value As KategoriaAktivity)
                SetPropertyValue("Kategoria3", _kategoria3, value)
            End Set
        End Property

        Private _tag As String
        <DisplayName("Tag")> <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Tag As String
            Get
                Return _tag
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Tag", _tag, value)
            End Set
        End Property

        ''' <summary>
        ''' Indexed and limited to 8 characters.
        ''' </summary>
        Private _zaznam As String
        <DisplayName("Záznam (OASIS)")> <ShowInGrid(GlobalData.InGrid.Hidden)> <Indexed()> <Size(8)> _
        Public Property Zaznam As String
            Get
                Return _zaznam
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Zaznam", _zaznam, value)
            End Set
        End Property

        ''' <summary>
        ''' Evaluated from the alias expression, which XPO can also use in criteria and sorting. The
        ''' result is the year of DatumZmeny, a dash and the month padded to two digits. Month 3
        ''' gives "&lt;year&gt;-03" and month 11 gives "&lt;year&gt;-11".
        ''' </summary>
        <PersistentAlias("Concat(GetYear(DatumZmeny),'-',iif(GetMonth(DatumZmeny)<10,concat('0',GetMonth(DatumZmeny)),GetMonth(DatumZmeny)))")> <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public ReadOnly Property Obdobie As String
            Get
                Return CStr(Me.EvaluateAlias("Obdobie"))
            End Get
        End Property

        ''' <summary>
        ''' Derived project. SetCalculatedFields overwrites it from GetProjekt whenever a link
        ''' changes and on every save, so a value assigned directly does not last.
        ''' </summary>
        Private _projekt As Projekt
        Public Property Projekt As Projekt
            Get
                Return _projekt
            End Get
            Set(ByVal value As Projekt)
                SetPropertyValue("Projekt", _projekt, value)
            End Set
        End Property

        ''' <summary>
        ''' The directly linked project wins, otherwise the task's AProjekt is used. With neither
        ''' link the result is Nothing.
        ''' </summary>
        Public Function GetProjekt() As Projekt
            Dim obj As Object = Nothing

            If AProjekt IsNot Nothing Then
                obj = AProjekt
            ElseIf Uloha IsNot Nothing Then
                obj = Uloha.AProjekt
            End If

            Return obj
        End Function

        ''' <summary>
        ''' True when at least one attachment exists; the alias counts the Prilohy association.
        ''' </summary>
        <DisplayName("Príloha")> <ShowInGrid(GlobalData.InGrid.Hidden)> _
        <PersistentAlias("Prilohy.Count>0")> _
        Public ReadOnly Property Priloha() As Boolean
            Get
                Return CBool(Me.EvaluateAlias("Priloha"))
            End Get
        End Property

        ''' <summary>
        ''' Derived organization, overwritten from GetOrganizacia on every link change and save.
        ''' </summary>
        Private _organizacia As Organizacia
        Public Property Organizacia As Organizacia
            Get
                Return _organizacia
            End Get
            Set(ByVal value As Organizacia)
                SetPropertyValue("Organizacia", _organizacia, value)
            End Set
        End Property

        ''' <summary>
        ''' Takes the organization from the first link that is set, in the order Kontakt,
        ''' APrevadzka, AOsoba, AProjekt, Uloha. Only that first link is consulted. If APrevadzka is
        ''' set but its Kontakt is Nothing, the result is Nothing even when AOsoba has an
        ''' organization.
        ''' </summary>
        Public Function GetOrganizacia() As Organizacia
            Dim obj As Object = Nothing

            If Kontakt IsNot Nothing Then
                obj = Kontakt
            ElseIf APrevadzka IsNot Nothing Then
                obj = APrevadzka.Kontakt
            ElseIf AOsoba IsNot Nothing Then
                obj = AOsoba.Organizacia
            ElseIf AProjekt IsNot Nothing Then
                obj = AProjekt.Organizacia
            ElseIf Uloha IsNot Nothing Then
                obj = Uloha.Organizacia
            End If

            Return obj
        End Function

        Private _partner As Object
        Public Property Partner As Object
            Get
                Return _partner
            End Get
            Set(ByVal value As Object)
                SetPropertyValue("Partner", _partner, value)
            End Set
        End Property

        ''' <summary>
        ''' Derived site, overwritten from GetPrevadzka on every link change and save.
        ''' </summary>
        Private _prevadzka As Prevadzka
        Public Property Prevadzka As Prevadzka
            Get
                Return _prevadzka
            End Get
            Set(ByVal value As Prevadzka)
                SetPropertyValue("Prevadzka", _prevadzka, value)
            End Set
        End Property

        ''' <summary>
        ''' Same first-set-link rule as GetOrganizacia, in the order APrevadzka, AOsoba, AProjekt,
        ''' Uloha. Kontakt plays no part, so an activity linked only to an organization gets
        ''' Nothing.
        ''' </summary>
        Public Function GetPrevadzka() As Prevadzka
            Dim obj As Object = Nothing

            If APrevadzka IsNot Nothing Then
                obj = APrevadzka
            ElseIf AOsoba IsNot Nothing Then
                obj = AOsoba.Prevadzka
            ElseIf AProjekt IsNot Nothing Then
                obj = AProjekt.Prevadzka
            ElseIf Uloha IsNot Nothing Then
                obj = Uloha.Prevadzka
            End If

            Return obj
        End Function

        ''' <summary>
        ''' Read-only mirror of AOsoba. Unlike Projekt, Prevadzka and Organizacia, it is neither
        ''' stored separately nor filled from other links.
        ''' </summary>
        Public ReadOnly Property Osoba As Osoba
            Get
                Dim obj As Object = Nothing
                If AOsoba IsNot Nothing Then obj = AOsoba
                Return obj
            End Get
        End Property

        ''' <summary>
        ''' Aggregated, so XPO treats the attachments as parts of this activity and deletes them
        ''' along with it.
        ''' </summary>
        <Aggregated()> <Association("HistoriaUlohy-Prilohy", GetType(Priloha))> _
        Public ReadOnly Property Prilohy As XPCollectionSun
            Get
                Return CType(GetCollection("Prilohy"), XPCollectionSun)
            End Get
        End Property

        ''' <summary>
        ''' Returns the owning task's Historia collection, so Uloha must be set. With Uloha Nothing,
        ''' the getter throws a NullReferenceException.
        ''' </summary>
        Public ReadOnly Property HistoriaUlohy As XPCollectionSun
            Get
                Return Uloha.Historia
            End Get
        End Property

        ''' <summary>
        ''' Aggregated permission records; as with Prilohy, XPO deletes them along with the
        ''' activity.
        ''' </summary>
        <Aggregated()>
        <Association("Aktivita-Opravnenie", GetType(Opravnenie))> _
        Public ReadOnly Property Opravnenia() As XPCollectionSun
            Get
                Return CType(GetCollection("Opravnenia"), XPCollectionSun)
            End Get
        End Property

#End Region

        ''' <summary>
        ''' When a task is linked, returns "&lt;CisloUlohy&gt;, &lt;PopisPlanAktivity&gt;".
        ''' Otherwise it returns only the plan description, which may be Nothing.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                If Uloha IsNot Nothing Then
                    Return String.Format("{0}, {1}", Uloha.CisloUlohy, PopisPlanAktivity)
                Else
                    Return PopisPlanAktivity
                End If
            End Get
        End Property

        ''' <summary>
        ''' Not stored. It checks Uloha, then the derived Projekt, then Osoba, then the derived
        ''' Organizacia, and the first one set wins, so a task activity always shows the task icon.
        ''' An activity linked only to a site whose Kontakt is set gets the organization icon,
        ''' because SetCalculatedFields filled Organizacia from that site.
        ''' </summary>
        <NonPersistent()> _
        <ShowInGrid(GlobalData.InGrid.Hidden)> <DisplayName("Ikona")> _
        Public ReadOnly Property Ikona As Bitmap
            Get
                If Uloha IsNot Nothing Then
                    Return My.Resources.BO_Task
                ElseIf Projekt IsNot Nothing Then
                    Return My.Resources.Project_Centre1
                ElseIf Osoba IsNot Nothing Then
                    Return My.Resources.BO_Contact
                ElseIf Organizacia IsNot Nothing Then
                    Return My.Resources.BO_Organization
                End If
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Recomputes the derived references before the base save logic. Changes to linked objects
        ''' after the link was set, such as a person moved to another organization, are then
        ''' captured in the saved row.
        ''' </summary>
        Protected Overrides Sub OnSaving()
            SetCalculatedFields()
            MyBase.OnSaving()
        End Sub

        ''' <summary>
        ''' Writes the three derived references through their setters, so SetPropertyValue tracks
        ''' each change. The order does not matter because none of the three getters reads Projekt,
        ''' Prevadzka or Organizacia.
        ''' </summary>
        Private Sub SetCalculatedFields()
            Me.Projekt = GetProjekt()
            Me.Prevadzka = GetPrevadzka()
            Me.Organizacia = GetOrganizacia()
        End Sub

#Region "Fields..."

        ''' <summary>
        ''' Shared instance created on the first access to Fields and reused afterwards.
        ''' </summary>
        Private Shared _fields As FieldsClass

        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                If ReferenceEquals(_fields, Nothing) Then _fields = New FieldsClass()
                Return _fields
            End Get
        End Property

        ''' <summary>
        ''' Builds criteria operands. Each scalar property returns an OperandProperty named through
        ''' the inherited GetNestedName, and each reference returns another FieldsClass built with
        ''' that name, so a path can continue into the referenced type.
        ''' </summary>
        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass

            Public Sub New()
            End Sub

            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub

            Public ReadOnly Property Oid As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property

            Public ReadOnly Property Kontakt As Organizacia.FieldsClass
                Get
                    Return New Organizacia.FieldsClass(GetNestedName("Kontakt"))
                End Get
            End Property

            ''' <summary>
            ''' Typed as the base FieldsClass, so only members defined there are reachable from this
            ''' step. The same holds for APrevadzka, AProjekt, Schodzka, Projekt, Prevadzka and
            ''' Osoba.
            ''' </summary>
            Public ReadOnly Property AOsoba As XPObjectObneDor.FieldsClass
                Get
                    Return New XPObjectObneDor.FieldsClass(GetNestedName("AOsoba"))
                End Get
            End Property

            Public ReadOnly Property APrevadzka As XPObjectObneDor.FieldsClass
                Get
                    Return New XPObjectObneDor.FieldsClass(GetNestedName("APrevadzka"))
                End Get
            End Property

            Public ReadOnly Property AProjekt As XPObjectObneDor.FieldsClass
                Get
                    Return New XPObjectObneDor.FieldsClass(GetNestedName("AProjekt"))
                End Get
            End Property

            Public ReadOnly Property Uloha As Uloha.FieldsClass
                Get
                    Return New Uloha.FieldsClass(GetNestedName("Uloha"))
                End Get
            End Property

            Public ReadOnly Property Uskutocnene As TypAktivity.FieldsClass
                Get
                    Return New TypAktivity.FieldsClass(GetNestedName("Uskutocnene"))
                End Get
            End Property

            Public ReadOnly Property DatumZmeny As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("DatumZmeny"))
                End Get
            End Property

            Public ReadOnly Property DatumZmenyDo As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("DatumZmenyDo"))
                End Get
            End Property

            Public ReadOnly Property Zmenil As Uzivatel.FieldsClass
                Get
                    Return New Uzivatel.FieldsClass(GetNestedName("Zmenil"))
                End Get
            End Property

            Public ReadOnly Property Stav As StavUlohy.FieldsClass
                Get
                    Return New StavUlohy.FieldsClass(GetNestedName("Stav"))
                End Get
            End Property

            Public ReadOnly Property StavUctovny As StavUctovny.FieldsClass
                Get
                    Return New StavUctovny.FieldsClass(GetNestedName("StavUctovny"))
                End Get
            End Property

            Public ReadOnly Property TerminDokoncenia As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("TerminDokoncenia"))
                End Get
            End Property

            Public ReadOnly Property Zodpovedny As Uzivatel.FieldsClass
                Get
                    Return New Uzivatel.FieldsClass(GetNestedName("Zodpovedny"))
                End Get
            End Property

            Public ReadOnly Property PlanAktivita As TypAktivity.FieldsClass
                Get
                    Return New TypAktivity.FieldsClass(GetNestedName("PlanAktivita"))
                End Get
            End Property

            Public ReadOnly Property PopisPlanAktivity As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("PopisPlanAktivity"))
                End Get
            End Property

            Public ReadOnly Property Komentar As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Komentar"))
                End Get
            End Property

            Public ReadOnly Property PopisPrvyRiadok As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("PopisPrvyRiadok"))
                End Get
            End Property

            Public ReadOnly Property Precitane As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Precitane"))
                End Get
            End Property

            Public ReadOnly Property Trvanie As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Trvanie"))
                End Get
            End Property

            Public ReadOnly Property Cesta As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Cesta"))
                End Get
            End Property

            Public ReadOnly Property Dokoncene As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Dokoncene"))
                End Get
            End Property

            Public ReadOnly Property Produkt As Zariadenie.FieldsClass
                Get
                    Return New Zariadenie.FieldsClass(GetNestedName("Produkt"))
                End Get
            End Property

            Public ReadOnly Property Schodzka As XPObjectObneDor.FieldsClass
                Get
                    Return New XPObjectObneDor.FieldsClass(GetNestedName("Schodzka"))
                End Get
            End Property

            Public ReadOnly Property Pocitadlo1 As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Pocitadlo1"))
                End Get
            End Property

            Public ReadOnly Property Pocitadlo2 As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Pocitadlo2"))
                End Get
            End Property

            Public ReadOnly Property Pocitadlo3 As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Pocitadlo3"))
                End Get
            End Property

            Public ReadOnly Property Kategoria1 As KategoriaAktivity.FieldsClass
                Get
                    Return New KategoriaAktivity.FieldsClass(GetNestedName("Kategoria1"))
                End Get
            End Property

            Public ReadOnly Property Kategoria2 As KategoriaAktivity.FieldsClass
                Get
                    Return New KategoriaAktivity.FieldsClass(GetNestedName("Kategoria2"))
                End Get
            End Property

            Public ReadOnly Property Kategoria3 As KategoriaAktivity.FieldsClass
                Get
                    Return New KategoriaAktivity.FieldsClass(GetNestedName("Kategoria3"))
                End Get
            End Property

            ''' <summary>
            ''' Obdobie resolves through its PersistentAlias, so criteria on this operand use the
            ''' year-month expression.
            ''' </summary>
            Public ReadOnly Property Obdobie As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Obdobie"))
                End Get
            End Property

            Public ReadOnly Property Projekt As XPObjectObneDor.FieldsClass
                Get
                    Return New XPObjectObneDor.FieldsClass(GetNestedName("Projekt"))
                End Get
            End Property

            Public ReadOnly Property Organizacia As Organizacia.FieldsClass
                Get
                    Return New Organizacia.FieldsClass(GetNestedName("Organizacia"))
                End Get
            End Property

            Public ReadOnly Property Partner As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Partner"))
                End Get
            End Property

            Public ReadOnly Property Prevadzka As XPObjectObneDor.FieldsClass
                Get
                    Return New XPObjectObneDor.FieldsClass(GetNestedName("Prevadzka"))
                End Get
            End Property

            Public ReadOnly Property Osoba As XPObjectObneDor.FieldsClass
                Get
                    Return New XPObjectObneDor.FieldsClass(GetNestedName("Osoba"))
                End Get
            End Property

            Public ReadOnly Property Prilohy As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Prilohy"))
                End Get
            End Property

            Public ReadOnly Property HistoriaUlohy As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("HistoriaUlohy"))
                End Get
            End Property

            Public ReadOnly Property Opravnenia As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Opravnenia"))
                End Get
            End Property

            Public ReadOnly Property LogString As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property

            Public ReadOnly Property Ikona As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Ikona"))
                End Get
            End Property
        End Class

#End Region

    End Class

End Namespace
