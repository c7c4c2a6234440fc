' Defines four persistent XPO classes: Zariadenie, stored in the Produkt table, and Umiestnenie,
' StavZariadenia and Forma, which Zariadenie references. Each stored property writes through
' SetPropertyValue so the session tracks the change. Priloha and ZarukaKoniec are PersistentAlias
' expressions that are computed, not stored. Projekty, Ulohy and Aktivity are not associations:
' each read runs a new criteria query in the object's Session. Each class also has a lazily
' created shared Fields object whose FieldsClass builds OperandProperty paths, nesting into the
' referenced classes' FieldsClass, for writing criteria with checked names.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace CRM
    ''' <summary>
    ''' The attribute sets the database table name, so rows live in Produkt while code and criteria
    ''' use the class name Zariadenie; renaming the class leaves the table unchanged.
    ''' </summary>
    <Persistent("Produkt")>
    Public Class Zariadenie
        Inherits XPObjectObneDor

        ''' <summary>
        ''' Backing fields are assigned only through SetPropertyValue in the setters below; writing
        ''' them directly skips change tracking and the object is not marked modified.
        ''' </summary>
        Private _Oid As Guid
        Private _stavPoslednejAktivity As String
        Private _zaznam As String
        Private _sz As String
        Private _Cena As Decimal
        Private _Organizacia As Organizacia
        Private _EvidencneCislo As String
        Private _ProduktKarta As ProduktKarta
        Private _Popis As String
        Private _DatumNadobudnutia As DateTime
        Private _CisloZmluvy As String
        Private _forma As Forma
        Private _Priorita As EnumPriorita
        Private _DatumVyradenia As DateTime
        Private _DovodVyradenia As DovodVyradenia
        Private _serioveCislo As String
        ''' <summary>
        ''' Inside the CalvoBex.ObneDor.CRM namespace, System resolves to ObneDor.System, as the
        ''' Technik operand spells out, not to the .NET System namespace.
        ''' </summary>
        Private _technik As System.Uzivatel
        ''' <summary>
        ''' Holds a reference to a StavZariadenia object, so the stored column is that object's key,
        ''' not its text.
        ''' </summary>
        Private _stav As StavZariadenia
        ''' <summary>
        ''' Counts months: ZarukaKoniec adds exactly this many months to _zarukaZaciatok.
        ''' </summary>
        Private _zaruka As Integer
        Private _zarukaZaciatok As DateTime
        Private _Poznamka As String
        Private _Umiestnenie As Umiestnenie

        ''' <summary>
        ''' Key(True) has XPO generate the Guid key for new objects, so callers normally never set
        ''' Oid themselves.
        ''' </summary>
        <Key(True)>
        Public Property Oid As Guid
            Get
                Return _Oid
            End Get
            Set(value As Guid)
                ' SetPropertyValue compares old and new values, assigns the field by reference and
                ' raises the change notification; every setter in this file follows the same
                ' pattern with its own property name string, which must match the property.
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property
        ''' <summary>
        ''' Overrides the base member with a fixed string, so every caller of this override receives
        ''' the same value whatever the object's state.
        ''' </summary>
        Public Overrides Function WinEditForm() As String
            Return "frmEditZariadenie"
        End Function
        <DisplayName("Stav posl.aktivity")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property StavPoslednejAktivity As String
            Get
                Return _stavPoslednejAktivity
            End Get
            Set(value As String)
                SetPropertyValue("StavPoslednejAktivity", _stavPoslednejAktivity, value)
            End Set
        End Property
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        <DisplayName("Príloha")>
        <PersistentAlias("Prilohy.Count>0")>
        Public ReadOnly Property Priloha As Boolean
            Get
                ' EvaluateAlias computes the expression in memory, which loads the Prilohy
                ' collection. The Object result is implicitly converted to Boolean.
                Return EvaluateAlias("Priloha")
            End Get
        End Property
        ''' <summary>
        ''' Indexed adds a non-unique database index and Size(8) limits the column to eight
        ''' characters, so longer values do not fit the column.
        ''' </summary>
        <DisplayName("Záznam (OASIS)"), Indexed>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        <Size(8)>
        Public Property Zaznam As String
            Get
                Return _zaznam
            End Get
            Set(value As String)
                SetPropertyValue("Zaznam", _zaznam, value)
            End Set
        End Property
        ''' <summary>
        ''' Same shape as Zaznam: indexed, limited to eight characters and hidden in grids. The two
        ''' values are stored independently.
        ''' </summary>
        <Indexed>
        <DisplayName("Záznam (SZ)")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        <Size(8)>
        Public Property SZ As String
            Get
                Return _sz
            End Get
            Set(value As String)
                SetPropertyValue("SZ", _sz, value)
            End Set
        End Property
        ''' <summary>
        ''' A Decimal, so a new object starts at 0, not Nothing; criteria cannot tell an unset price
        ''' from a zero price.
        ''' </summary>
        <DisplayName("Cena")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property Cena As Decimal
            Get
                Return _Cena
            End Get
            Set(value As Decimal)
                SetPropertyValue("Cena", _Cena, value)
            End Set
        End Property
        ''' <summary>
        ''' The association name pairs this reference with the collection on Organizacia that
        ''' carries the same name; both ends must keep identical names or XPO cannot match them.
        ''' </summary>
        <Association("Kontakt-Produkt")>
        <ShowInGrid(GlobalData.InGrid.Visible)>
        Public Property Organizacia As Organizacia
            Get
                Return _Organizacia
            End Get
            Set(value As Organizacia)
                SetPropertyValue("Organizacia", _Organizacia, value)
            End Set
        End Property
        <DisplayName("Ev.číslo")>
        <ShowInGrid(GlobalData.InGrid.Visible)>
        Public Property EvidencneCislo As String
            Get
                Return _EvidencneCislo
            End Get
            Set(value As String)
                SetPropertyValue("EvidencneCislo", _EvidencneCislo, value)
            End Set
        End Property
        ''' <summary>
        ''' A reference to ProduktKarta that may be Nothing; CelyNazov and LogString check for that
        ''' before reading Cislo and Nazov.
        ''' </summary>
        <DisplayName("Karta")>
        <ShowInGrid(GlobalData.InGrid.Visible)>
        Public Property ProduktKarta As ProduktKarta
            Get
                Return _ProduktKarta
            End Get
            Set(value As ProduktKarta)
                SetPropertyValue("ProduktKarta", _ProduktKarta, value)
            End Set
        End Property
        <ShowInGrid(GlobalData.InGrid.Visible)>
        Public Property Popis As String
            Get
                Return _Popis
            End Get
            Set(value As String)
                SetPropertyValue("Popis", _Popis, value)
            End Set
        End Property
        ''' <summary>
        ''' A non-nullable DateTime, so an unset date is DateTime.MinValue. That value still appears
        ''' in LogString.
        ''' </summary>
        <DisplayName("Dátum nadobudnutia")>
        <ShowInGrid(GlobalData.InGrid.Visible)>
        Public Property DatumNadobudnutia As DateTime
            Get
                Return _DatumNadobudnutia
            End Get
            Set(value As DateTime)
                SetPropertyValue("DatumNadobudnutia", _DatumNadobudnutia, value)
            End Set
        End Property
        <DisplayName("Číslo zmluvy")>
        <ShowInGrid(GlobalData.InGrid.Visible)>
        Public Property CisloZmluvy As String
            Get
                Return _CisloZmluvy
            End Get
            Set(value As String)
                SetPropertyValue("CisloZmluvy", _CisloZmluvy, value)
            End Set
        End Property
        ''' <summary>
        ''' Unlike its neighbours, Forma carries no ShowInGrid or DisplayName attribute.
        ''' </summary>
        Public Property Forma As Forma
            Get
                Return _forma
            End Get
            Set(value As Forma)
                SetPropertyValue("Forma", _forma, value)
            End Set
        End Property

        ''' <summary>
        ''' New objects get their value from AfterConstruction; loaded objects keep the stored
        ''' value.
        ''' </summary>
        <ShowInGrid>
        Public Property Priorita As EnumPriorita
            Get
                Return _Priorita
            End Get
            Set(value As EnumPriorita)
                SetPropertyValue("Priorita", _Priorita, value)
            End Set
        End Property
        ''' <summary>
        ''' Non-nullable like DatumNadobudnutia: an object with no date set holds DateTime.MinValue.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Visible)>
        <DisplayName("Dátum vyradenia")>
        Public Property DatumVyradenia As DateTime
            Get
                Return _DatumVyradenia
            End Get
            Set(value As DateTime)
                SetPropertyValue("DatumVyradenia", _DatumVyradenia, value)
            End Set
        End Property
        ''' <summary>
        ''' A reference to a DovodVyradenia object. Its FieldsClass is used in Fields for criteria
        ''' paths.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Visible)>
        <DisplayName("Dôvod vyradenia")>
        Public Property DovodVyradenia As DovodVyradenia
            Get
                Return _DovodVyradenia
            End Get
            Set(value As DovodVyradenia)
                SetPropertyValue("DovodVyradenia", _DovodVyradenia, value)
            End Set
        End Property
        <ShowInGrid(GlobalData.InGrid.Visible)>
        <DisplayName("Sériové číslo")>
        Public Property SerioveCislo As String
            Get
                Return _serioveCislo
            End Get
            Set(value As String)
                SetPropertyValue("SerioveCislo", _serioveCislo, value)
            End Set
        End Property
        <DisplayName("Technik")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property Technik As System.Uzivatel
            Get
                Return _technik
            End Get
            Set(value As System.Uzivatel)
                SetPropertyValue("Technik", _technik, value)
            End Set
        End Property
        ''' <summary>
        ''' Unlike the other references in this class, Stav carries no attributes at all.
        ''' </summary>
        Public Property Stav As StavZariadenia
            Get
                Return _stav
            End Get
            Set(value As StavZariadenia)
                SetPropertyValue("Stav", _stav, value)
            End Set
        End Property
        ''' <summary>
        ''' A negative or zero Zaruka is accepted; ZarukaKoniec then falls before or on
        ''' ZarukaZaciatok.
        ''' </summary>
        <DisplayName("Záruka (mes.)")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property Zaruka As Integer
            Get
                Return _zaruka
            End Get
            Set(value As Integer)
                SetPropertyValue("Zaruka", _zaruka, value)
            End Set
        End Property
        ''' <summary>
        ''' Non-nullable, so an unset start is DateTime.MinValue and ZarukaKoniec counts its months
        ''' from there.
        ''' </summary>
        <DisplayName("Začiatok záruky")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property ZarukaZaciatok As DateTime
            Get
                Return _zarukaZaciatok
            End Get
            Set(value As DateTime)
                SetPropertyValue("ZarukaZaciatok", _zarukaZaciatok, value)
            End Set
        End Property
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        <DisplayName("Koniec záruky")>
        <PersistentAlias("AddMonths(ZarukaZaciatok, Zaruka)")>
        Public ReadOnly Property ZarukaKoniec As DateTime
            Get
                ' The expression is evaluated in memory from the two current property values, so
                ' unsaved edits to Zaruka or ZarukaZaciatok show up at once. The Object result is
                ' converted implicitly to DateTime.
                Return EvaluateAlias("ZarukaKoniec")
            End Get
        End Property
        ''' <summary>
        ''' Size(-1) maps the column to an unlimited-length text type instead of the default string
        ''' length.
        ''' </summary>
        <DisplayName("Poznámka")> <Size(-1)>
        Public Property Poznamka As String
            Get
                Return _Poznamka
            End Get
            Set(value As String)
                SetPropertyValue("Poznamka", _Poznamka, value)
            End Set
        End Property
        <ShowInGrid(GlobalData.InGrid.Visible)>
        Public Property Umiestnenie As Umiestnenie
            Get
                Return _Umiestnenie
            End Get
            Set(value As Umiestnenie)
                SetPropertyValue("Umiestnenie", _Umiestnenie, value)
            End Set
        End Property
        ''' <summary>
        ''' Aggregated makes the Priloha objects part of this object, so they are saved and deleted
        ''' together with it. The association name must match the reference on Priloha.
        ''' </summary>
        <Aggregated, Association("Produkt-Prilohy", GetType(Priloha))>
        Public ReadOnly Property Prilohy As XPCollectionSun
            Get
                ' GetCollection uses the property name to find the association, so the string must
                ' stay equal to the property name.
                Return GetCollection("Prilohy")
            End Get
        End Property
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public ReadOnly Property CelyNazov As String
            Get
                ' Both branches start with EvidencneCislo-Popis. With a card, EvidencneCislo "A1",
                ' Popis "X", card Cislo "7" and Nazov "N" give "A1-X (7-N)"; without a card the
                ' same object gives "A1-X (Neex.karta)". Nothing values format as empty text.
                If Not ProduktKarta Is Nothing Then
                    Return String.Format("{0}-{1} ({2}-{3})", EvidencneCislo, Popis, ProduktKarta.Cislo, ProduktKarta.Nazov)
                Else
                    Return String.Format("{0}-{1} (Neex.karta)", EvidencneCislo, Popis)
                End If
            End Get
        End Property
        Public ReadOnly Property Projekty As XPCollectionSun
            Get
                ' Each read builds a new collection filtered by Projekt objects whose Produkt
                ' references this object. Nothing is cached, so each call queries again, and
                ' adding to the result does not link anything here.
                Return New XPCollectionSun(Session, GetType(Projekt), CriteriaOperator.Parse("Produkt = ?", Me))
            End Get
        End Property
        Public ReadOnly Property Ulohy As XPCollectionSun
            Get
                ' Both parameters bind to Me in order. A Uloha matches if its own Produkt is this
                ' object, or if any element of its Zariadenia collection has Produkt equal to this
                ' object, so one task linked both ways is still returned once.
                Return New XPCollectionSun(Session, GetType(Uloha), CriteriaOperator.Parse("Produkt = ? OR Zariadenia[Produkt = ?]", Me, Me))
            End Get
        End Property
        Public ReadOnly Property Aktivity As XPCollectionSun
            Get
                ' Built like Projekty, but over Aktivita objects whose Produkt references this
                ' object; a new query runs on every read.
                Return New XPCollectionSun(Session, GetType(Aktivita), CriteriaOperator.Parse("Produkt = ?", Me))
            End Get
        End Property
        Public Overrides ReadOnly Property LogString As String
            Get
                ' Gives the acquisition date and Popis, plus the card's number and name when a
                ' card is set. Without a card, only the first two values are written, so nothing
                ' is read from Nothing.
                If Not ProduktKarta Is Nothing Then
                    Return String.Format("{0}, {1}, {2}, {3}", DatumNadobudnutia, Popis, ProduktKarta.Cislo, ProduktKarta.Nazov)
                Else
                    Return String.Format("{0}, {1}", DatumNadobudnutia, Popis)
                End If
            End Get
        End Property
        ''' <summary>
        ''' Creates the object without passing a session to the base class; the Session overload
        ''' below is the one that binds it to a given session.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' XPO calls AfterConstruction only for newly created objects, not for objects loaded from
        ''' the database. The default priority therefore never overwrites a stored value.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            ' The base runs first so its own initialisation is done before the default priority is
            ' assigned through the tracked setter.
            MyBase.AfterConstruction()
            Priorita = EnumPriorita.Normálna
        End Sub
#Region "PersistentAliases"
        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                ' Created on first access and reused afterwards, so every caller shares one root
                ' FieldsClass with no path prefix.
                If Object.ReferenceEquals(_fields, Nothing) Then
                    _fields = New FieldsClass()
                End If
                Return _fields
            End Get
        End Property
        Private Shared _fields As FieldsClass
        ''' <summary>
        ''' The parameterless constructor builds the root used by Fields. The string constructor
        ''' takes a path prefix, so a reference member below can return the related class's
        ''' FieldsClass and chain names, as in Fields.Organizacia followed by one of Organizacia's
        ''' fields.
        ''' </summary>
        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass

            Public Sub New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property Oid() As OperandProperty
                Get
                    ' GetNestedName combines this name with any prefix given to the constructor,
                    ' so the same member works at the root and under a reference.
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property
            Public ReadOnly Property StavPoslednejAktivity() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("StavPoslednejAktivity"))
                End Get
            End Property
            Public ReadOnly Property Priloha() As OperandProperty
                Get
                    ' Refers to the alias, so criteria built with this operand use the
                    ' Prilohy.Count>0 expression instead of a stored column.
                    Return New OperandProperty(GetNestedName("Priloha"))
                End Get
            End Property
            Public ReadOnly Property Zaznam() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Zaznam"))
                End Get
            End Property
            Public ReadOnly Property SZ() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("SZ"))
                End Get
            End Property
            Public ReadOnly Property Cena() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Cena"))
                End Get
            End Property
            ''' <summary>
            ''' Returns Organizacia's own FieldsClass, not an OperandProperty, so callers can
            ''' continue into its members; the other reference-typed members below work the same
            ''' way.
            ''' </summary>
            Public ReadOnly Property Organizacia() As CRM.Organizacia.FieldsClass
                Get
                    Return New CRM.Organizacia.FieldsClass(GetNestedName("Organizacia"))
                End Get
            End Property
            Public ReadOnly Property EvidencneCislo() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("EvidencneCislo"))
                End Get
            End Property
            Public ReadOnly Property ProduktKarta() As CRM.ProduktKarta.FieldsClass
                Get
                    Return New CRM.ProduktKarta.FieldsClass(GetNestedName("ProduktKarta"))
                End Get
            End Property
            Public ReadOnly Property Popis() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Popis"))
                End Get
            End Property
            Public ReadOnly Property DatumNadobudnutia() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("DatumNadobudnutia"))
                End Get
            End Property
            Public ReadOnly Property CisloZmluvy() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("CisloZmluvy"))
                End Get
            End Property
            Public ReadOnly Property Forma() As CRM.Forma.FieldsClass
                Get
                    Return New CRM.Forma.FieldsClass(GetNestedName("Forma"))
                End Get
            End Property
            Public ReadOnly Property Priorita() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Priorita"))
                End Get
            End Property
            Public ReadOnly Property DatumVyradenia() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("DatumVyradenia"))
                End Get
            End Property
            Public ReadOnly Property DovodVyradenia() As CRM.DovodVyradenia.FieldsClass
                Get
                    Return New CRM.DovodVyradenia.FieldsClass(GetNestedName("DovodVyradenia"))
                End Get
            End Property
            Public ReadOnly Property SerioveCislo() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("SerioveCislo"))
                End Get
            End Property
            Public ReadOnly Property Technik() As ObneDor.System.Uzivatel.FieldsClass
                Get
                    Return New ObneDor.System.Uzivatel.FieldsClass(GetNestedName("Technik"))
                End Get
            End Property


            ''' <summary>
            ''' Resolves to this namespace's StavZariadenia, whose FieldsClass adds only Oid, Nazov
            ''' and LogString on top of its base.
            ''' </summary>
            Public ReadOnly Property Stav() As StavZariadenia.FieldsClass
                Get
                    Return New StavZariadenia.FieldsClass(GetNestedName("Stav"))
                End Get
            End Property

            Public ReadOnly Property Zaruka() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Zaruka"))
                End Get
            End Property
            Public ReadOnly Property ZarukaZaciatok() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("ZarukaZaciatok"))
                End Get
            End Property
            Public ReadOnly Property ZarukaKoniec() As OperandProperty
                Get
                    ' Names the alias, so a criterion on this operand compares against
                    ' AddMonths(ZarukaZaciatok, Zaruka), not a stored value.
                    Return New OperandProperty(GetNestedName("ZarukaKoniec"))
                End Get
            End Property
            Public ReadOnly Property Poznamka() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Poznamka"))
                End Get
            End Property

            Public ReadOnly Property Umiestnenie() As CRM.Umiestnenie.FieldsClass
                Get
                    Return New CRM.Umiestnenie.FieldsClass(GetNestedName("Umiestnenie"))
                End Get
            End Property

            Public ReadOnly Property Prilohy() As OperandProperty
                Get
                    ' Returned as a plain OperandProperty, so aggregates over Prilohy, such as a
                    ' count, have to be built on top of it by the caller.
                    Return New OperandProperty(GetNestedName("Prilohy"))
                End Get
            End Property

            Public ReadOnly Property CelyNazov() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("CelyNazov"))
                End Get
            End Property
            Public ReadOnly Property Projekty() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Projekty"))
                End Get
            End Property
            Public ReadOnly Property Ulohy() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Ulohy"))
                End Get
            End Property
            Public ReadOnly Property Aktivity() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Aktivity"))
                End Get
            End Property
            Public ReadOnly Property LogString() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property
        End Class

#End Region

    End Class
    ''' <summary>
    ''' Has no Persistent attribute, so XPO names its table after the class. It is the type of
    ''' Zariadenie.Umiestnenie.
    ''' </summary>
    Public Class Umiestnenie
        Inherits XPObjectObneDor

        Private _Oid As Guid
        Private _Organizacia As Organizacia
        Private _Nazov As String
        Private _Ulica As String
        Private _Mesto As String
        Private _Budova As String
        Private _Poschodie As String
        Private _Kancelaria As String
        Private _PSC As String
        Private _Stat As Stat

        <Key(True)>
        Public Property Oid As Guid
            Get
                Return _Oid
            End Get
            Set(value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property
        ''' <summary>
        ''' A plain reference with no Association attribute, so Organizacia has no paired collection
        ''' of these objects.
        ''' </summary>
        Public Property Organizacia As Organizacia
            Get
                Return _Organizacia
            End Get
            Set(value As Organizacia)
                SetPropertyValue("Organizacia", _Organizacia, value)
            End Set
        End Property
        ''' <summary>
        ''' Has no Size attribute, so XPO uses its default string column length of 100 characters.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Visible)>
        <DisplayName("Názov")>
        Public Property Nazov As String
            Get
                Return _Nazov
            End Get
            Set(value As String)
                SetPropertyValue("Nazov", _Nazov, value)
            End Set
        End Property
        ''' <summary>
        ''' Size caps each address column: 80 characters here, 50 for Mesto and Budova, 25 for
        ''' Poschodie and Kancelaria, and 6 for PSC.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Visible)>
        <Size(80)>
        Public Property Ulica As String
            Get
                Return _Ulica
            End Get
            Set(value As String)
                SetPropertyValue("Ulica", _Ulica, value)
            End Set
        End Property
        <ShowInGrid(GlobalData.InGrid.Visible)>
        <Size(50)>
        Public Property Mesto As String
            Get
                Return _Mesto
            End Get
            Set(value As String)
                SetPropertyValue("Mesto", _Mesto, value)
            End Set
        End Property
        <Size(50)>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property Budova As String
            Get
                Return _Budova
            End Get
            Set(value As String)
                SetPropertyValue("Budova", _Budova, value)
            End Set
        End Property
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        <Size(25)>
        Public Property Poschodie As String
            Get
                Return _Poschodie
            End Get
            Set(value As String)
                SetPropertyValue("Poschodie", _Poschodie, value)
            End Set
        End Property
        <Size(25)>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property Kancelaria As String
            Get
                Return _Kancelaria
            End Get
            Set(value As String)
                SetPropertyValue("Kancelaria", _Kancelaria, value)
            End Set
        End Property
        <Size(6)> <ShowInGrid(GlobalData.InGrid.Visible)>
        <DisplayName("PSČ")>
        Public Property PSC As String
            Get
                Return _PSC
            End Get
            Set(value As String)
                SetPropertyValue("PSC", _PSC, value)
            End Set
        End Property
        ''' <summary>
        ''' A reference to a Stat object; in Fields it is exposed as Stat.FieldsClass so criteria
        ''' can reach Stat's members.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Visible)>
        Public Property Stat As Stat
            Get
                Return _Stat
            End Get
            Set(value As Stat)
                SetPropertyValue("Stat", _Stat, value)
            End Set
        End Property

        ''' <summary>
        ''' Returns only Nazov, so two objects with the same Nazov give identical log text, and an
        ''' unset Nazov gives Nothing.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return Nazov
            End Get
        End Property
        Public Sub New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
#Region "PersistentAliases"
        ''' <summary>
        ''' Same lazy pattern as Zariadenie.Fields: one shared root FieldsClass per class, created
        ''' on first read.
        ''' </summary>
        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                If Object.ReferenceEquals(_fields, Nothing) Then
                    _fields = New FieldsClass()
                End If
                Return _fields
            End Get
        End Property
        Private Shared _fields As FieldsClass
        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass

            Public Sub New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property Oid() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property
            ''' <summary>
            ''' Lets criteria continue through this reference into Organizacia's fields, under the
            ''' nested name Organizacia.
            ''' </summary>
            Public ReadOnly Property Organizacia() As CRM.Organizacia.FieldsClass
                Get
                    Return New CRM.Organizacia.FieldsClass(GetNestedName("Organizacia"))
                End Get
            End Property
            Public ReadOnly Property Nazov() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Nazov"))
                End Get
            End Property
            Public ReadOnly Property Ulica() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Ulica"))
                End Get
            End Property
            Public ReadOnly Property Mesto() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Mesto"))
                End Get
            End Property
            Public ReadOnly Property Budova() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Budova"))
                End Get
            End Property
            Public ReadOnly Property Poschodie() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Poschodie"))
                End Get
            End Property
            Public ReadOnly Property Kancelaria() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Kancelaria"))
                End Get
            End Property
            Public ReadOnly Property PSC() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("PSC"))
                End Get
            End Property
            Public ReadOnly Property Stat() As CRM.Stat.FieldsClass
                Get
                    Return New CRM.Stat.FieldsClass(GetNestedName("Stat"))
                End Get
            End Property
            Public ReadOnly Property LogString() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property
        End Class

#End Region

    End Class
    ''' <summary>
    ''' Has no Persistent attribute, so its table takes the class name. Zariadenie.Stav references
    ''' it, and its only data is a key and Nazov.
    ''' </summary>
    Public Class StavZariadenia
        Inherits XPObjectObneDor

        Private _Oid As Guid
        Private _nazov As String

        <Key(True)>
        Public Property Oid As Guid
            Get
                Return _Oid
            End Get
            Set(value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property
        ''' <summary>
        ''' Nazov is the only shown text and also serves as LogString, so it is what appears when
        ''' these objects are logged.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Visible)>
        <DisplayName("Názov")>
        Public Property Nazov As String
            Get
                Return _nazov
            End Get
            Set(value As String)
                SetPropertyValue("Nazov", _nazov, value)
            End Set
        End Property
        Public Overrides ReadOnly Property LogString As String
            Get
                Return Nazov
            End Get
        End Property
        Public Sub New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
#Region "PersistentAliases"
        ''' <summary>
        ''' Created on first read and reused afterwards, like the Fields members of the other
        ''' classes.
        ''' </summary>
        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                If Object.ReferenceEquals(_fields, Nothing) Then
                    _fields = New FieldsClass()
                End If
                Return _fields
            End Get
        End Property
        Private Shared _fields As FieldsClass
        ''' <summary>
        ''' Only Oid, Nazov and LogString are added on top of the base FieldsClass, matching the
        ''' class's own properties.
        ''' </summary>
        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass

            Public Sub New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property Oid() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property
            Public ReadOnly Property Nazov() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Nazov"))
                End Get
            End Property
            Public ReadOnly Property LogString() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property
        End Class

#End Region

    End Class
    ''' <summary>
    ''' Same shape as StavZariadenia: a Guid key and Nazov, with the table named after the class.
    ''' Zariadenie.Forma references it.
    ''' </summary>
    Public Class Forma
        Inherits XPObjectObneDor

        Private _Oid As Guid
        Private _nazov As String

        <Key(True)>
        Public Property Oid As Guid
            Get
                Return _Oid
            End Get
            Set(value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property
        <DisplayName("Názov")>
        <ShowInGrid(GlobalData.InGrid.Visible)>
        Public Property Nazov As String
            Get
                Return _nazov
            End Get
            Set(value As String)
                SetPropertyValue("Nazov", _nazov, value)
            End Set
        End Property
        ''' <summary>
        ''' Returns Nazov unchanged, so an unset Nazov gives Nothing as the log text.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return Nazov
            End Get
        End Property
        Public Sub New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
#Region "PersistentAliases"
        ''' <summary>
        ''' Created on first read and shared by all callers, as in the other classes.
        ''' </summary>
        Public Shared ReadOnly Property Fields As FieldsClass
            Get
                If Object.ReferenceEquals(_fields, Nothing) Then
                    _fields = New FieldsClass()
                End If
                Return _fields
            End Get
        End Property
        Private Shared _fields As FieldsClass
        ''' <summary>
        ''' Zariadenie.FieldsClass.Forma constructs this class with the prefix Forma, so its members
        ''' yield paths under that reference.
        ''' </summary>
        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass

            Public Sub New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property Oid() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property
            Public ReadOnly Property Nazov() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Nazov"))
                End Get
            End Property
            Public ReadOnly Property LogString() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property
        End Class
#End Region
    End Class
End Namespace
