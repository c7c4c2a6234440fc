' Defines three XPO persistent classes on the XPObjectObneDor base: Schodzka holds scheduling data
' such as an all-day flag, start and end dates, location, recurrence and reminder text and links
' to a Uzivatel and an Uloha; Zdroj is a named record; SMS stores one text message with its line,
' operator, port, number, date and type. Every property setter goes through XPO's
' SetPropertyValue, so the owning session tracks each change. SMS is the only class with logic:
' before each save it derives Prevadzka and Organizacia from whichever of APrevadzka, Kontakt and
' Osoba are filled, then stores CisloNormal derived from Cislo. Its nested FieldsClass supplies
' typed OperandProperty objects for building criteria over SMS and the objects it references.
#Region " Imports "

Imports CalvoBex.ObneDor.System
Imports CalvoBex.ObneDor.CRM

Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design

Imports DevExpress.Xpo
Imports DevExpress.Data.Styles
Imports DevExpress.Data.Filtering

#End Region

Namespace CRM

#Region " Schodzka "

    ''' <summary>
    ''' Persistent scheduling entry whose properties are plain stored fields with no derived values;
    ''' LogString reports its Popis text.
    ''' </summary>
    Public Class Schodzka
        Inherits XPObjectObneDor

#Region " Constructors "

        ''' <summary>
        ''' The session overload is the one XPO needs to materialise loaded objects; the
        ''' parameterless form leaves session choice to the base class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Backing field for the key; Key(True) on the property makes XPO generate the Guid key
        ''' value itself.
        ''' </summary>
        Private _Oid As Guid
        ''' <summary>
        ''' Realny identifikator objektu.
        ''' </summary>
        <Key(True)> _
        Public Overloads Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal Value As Guid)
                ' SetPropertyValue stores the value and raises XPO's change notification, which is
                ' how the session learns the object must be written; assigning _Oid directly would
                ' skip that.
                SetPropertyValue(Of Guid)("Oid", _Oid, Value)
            End Set
        End Property

        ''' <summary>
        ''' Size(256) sets the stored column length to 256 characters.
        ''' </summary>
        Private _outlookEntryId As String
        ''' <summary>
        ''' Identifikator zaznamu v Outlooku.
        ''' </summary>
        ''' <remarks>
        ''' Platny API identifikator v objektovom modeli Outlooku.
        ''' </remarks>
        <Size(256)> _
        Public Property OutlookEntryId() As String
            Get
                Return _outlookEntryId
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("OutlookEntryId", _outlookEntryId, value)
            End Set
        End Property

        Private _CelyDen As Boolean
        ''' <summary>
        ''' Celodenna udalost.
        ''' </summary>
        Public Property CelyDen() As Boolean
            Get
                Return _CelyDen
            End Get
            Set(ByVal Value As Boolean)
                SetPropertyValue(Of Boolean)("CelyDen", _CelyDen, Value)
            End Set
        End Property

        Private _Zaciatok As Date
        ''' <summary>
        ''' Zaciatok zaznamu v schodzke.
        ''' </summary>
        <Persistent("Koniec")> _
        Public Property Zaciatok() As Date
            Get
                Return _Zaciatok
            End Get
            Set(ByVal Value As Date)
                SetPropertyValue("Zaciatok", _Zaciatok, Value)
            End Set
        End Property

        Private _Koniec As Date
        ''' <summary>
        ''' Koniec zaznamu v schodzke.
        ''' </summary>
        <Persistent("Zaciatok")> _
        Public Property Koniec() As Date
            Get
                Return _Koniec
            End Get
            Set(ByVal Value As Date)
                SetPropertyValue("Koniec", _Koniec, Value)
            End Set
        End Property

        ''' <summary>
        ''' Label, StavSchodzky and TypSchodzky are stored as plain integers; this class assigns no
        ''' meaning or range to their values.
        ''' </summary>
        Private _Label As Integer
        ''' <summary>
        ''' Farebne oznacenie udalosti.
        ''' </summary>
        Public Property Label() As Integer
            Get
                Return _Label
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("Label", _Label, Value)
            End Set
        End Property

        ''' <summary>
        ''' Size Unlimited makes XPO map this and the other unlimited strings to a large-text column
        ''' instead of its default 100-character string column.
        ''' </summary>
        Private _Umiestnenie As String
        ''' <summary>
        ''' Miesto naplanovanej udalosti.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)> _
        Public Property Umiestnenie() As String
            Get
                Return _Umiestnenie
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("Umiestnenie", _Umiestnenie, Value)
            End Set
        End Property

        Private _Opakovanie As String
        ''' <summary>
        ''' Informacie o opakovani.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)> _
        Public Property Opakovanie() As String
            Get
                Return _Opakovanie
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("Opakovanie", _Opakovanie, Value)
            End Set
        End Property

        Private _Pripomienka As String
        <Size(SizeAttribute.Unlimited)> _
        Public Property Pripomienka() As String
            Get
                Return _Pripomienka
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("Pripomienka", _Pripomienka, Value)
            End Set
        End Property

        Private _StavSchodzky As Integer
        Public Property StavSchodzky() As Integer
            Get
                Return _StavSchodzky
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("StavSchodzky", _StavSchodzky, Value)
            End Set
        End Property

        Private _Popis As String
        <Size(SizeAttribute.Unlimited)> _
        Public Property Popis() As String
            Get
                Return _Popis
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("Popis", _Popis, Value)
            End Set
        End Property

        Private _TypSchodzky As Integer
        Public Property TypSchodzky() As Integer
            Get
                Return _TypSchodzky
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("TypSchodzky", _TypSchodzky, Value)
            End Set
        End Property

        Private _Poznamka As String
        <Size(SizeAttribute.Unlimited)> _
        Public Property Poznamka() As String
            Get
                Return _Poznamka
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("Poznamka", _Poznamka, Value)
            End Set
        End Property

        ''' <summary>
        ''' A reference property; XPO persists it as a foreign key holding the referenced object's
        ''' key.
        ''' </summary>
        Private _Zodpovedny As Uzivatel
        Public Property Zodpovedny() As Uzivatel
            Get
                Return _Zodpovedny
            End Get
            Set(ByVal Value As Uzivatel)
                SetPropertyValue(Of Uzivatel)("Zodpovedny", _Zodpovedny, Value)
            End Set
        End Property

        Private _Uloha As Uloha
        <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property Uloha() As Uloha
            Get
                Return _Uloha
            End Get
            Set(ByVal Value As Uloha)
                SetPropertyValue(Of Uloha)("Uloha", _Uloha, Value)
            End Set
        End Property

        ''' <summary>
        ''' CisloUlohy is a separate stored string; setting Uloha does not change it, so code that
        ''' uses both must keep them consistent itself.
        ''' </summary>
        Private _CisloUlohy As String
        Public Property CisloUlohy() As String
            Get
                Return _CisloUlohy
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("CisloUlohy", _CisloUlohy, Value)
            End Set
        End Property

#End Region

#Region " Customization "

        ''' <summary>
        ''' Text that identifies this entry; it is the Popis value and is Nothing when no
        ''' description was set.
        ''' </summary>
        Public Overrides ReadOnly Property LogString() As String
            Get
                Return Popis
            End Get
        End Property

#End Region

    End Class

#End Region

#Region " Zdroj "

    ''' <summary>
    ''' Minimal persistent record with a Guid key and a name, which LogString returns.
    ''' </summary>
    Public Class Zdroj
        Inherits XPObjectObneDor

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Shadows hides the inherited Oid member so this Guid, generated by XPO through Key(True),
        ''' is the key for Zdroj; SMS uses the same pattern.
        ''' </summary>
        Private _Oid As Guid
        <Key(True)> _
        Public Shadows Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal Value As Guid)
                SetPropertyValue(Of Guid)("Oid", _Oid, Value)
            End Set
        End Property

        Private _Nazov As String
        ''' <summary>
        ''' With no Size attribute Nazov is stored in XPO's default-length string column.
        ''' </summary>
        Public Property Nazov() As String
            Get
                Return _Nazov
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("Nazov", _Nazov, Value)
            End Set
        End Property

#End Region

#Region " Customization "

        Public Overrides ReadOnly Property LogString() As String
            Get
                Return Nazov
            End Get
        End Property

#End Region

    End Class

#End Region

#Region " SMS "

    ''' <summary>
    ''' Persistent record of one text message, linked to an Organizacia, a Prevadzka and an Osoba;
    ''' saving fills the derived references and the normalised number.
    ''' </summary>
    Public Class SMS
        Inherits XPObjectObneDor

        Private _Oid As Guid
        <Key(True)> _
        Public Shadows Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal Value As Guid)
                SetPropertyValue(Of Guid)("Oid", _Oid, Value)
            End Set
        End Property

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

#End Region

#Region " Properties "

        Public Overrides ReadOnly Property LogString() As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>
        ''' Line and Port are limited to 4 characters and OperatorM to 10 by their Size attributes.
        ''' </summary>
        Private _line As String
        <[Size](4), ShowInGrid(GlobalData.InGrid.Visible), DevExpress.Xpo.DisplayName("Linka")> _
        Public Property Line() As String
            Get
                Return _line
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("Line", _line, Value)
            End Set
        End Property

        ''' <summary>
        ''' Indexed asks XPO to create a database index, as also done for Cislo, CisloNormal and
        ''' Datum, so filtering on these columns can use it.
        ''' </summary>
        Private _id As Integer
        <Indexed(), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Id() As Integer
            Get
                Return _id
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("Id", _id, Value)
            End Set
        End Property

        Private _operatorM As String
        <[Size](10), ShowInGrid(GlobalData.InGrid.Visible), DevExpress.Xpo.DisplayName("Operátor")> _
        Public Property OperatorM() As String
            Get
                Return _operatorM
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("OperatorM", _operatorM, Value)
            End Set
        End Property

        Private _sprava As String
        <DevExpress.Xpo.DisplayName("Správa")> _
        <Size(SizeAttribute.Unlimited), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Sprava() As String
            Get
                Return _sprava
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("Sprava", _sprava, Value)
            End Set
        End Property

        Private _port As String
        <DevExpress.Xpo.DisplayName("Port"), [Size](4)> _
        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Port() As String
            Get
                Return _port
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("Port", _port, Value)
            End Set
        End Property

        Private _Cislo As String
        <ShowInGrid(GlobalData.InGrid.Visible)> _
        <Indexed()> _
        <Size(32)> _
        <DevExpress.Xpo.DisplayName("Číslo")> _
        Public Property Cislo() As String
            Get
                Return _Cislo
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("Cislo", _Cislo, Value)
            End Set
        End Property

        ''' <summary>
        ''' Any value assigned here is replaced in OnSaving by the value computed from Cislo; its
        ''' 50-character column is wider than the 32 allowed for Cislo.
        ''' </summary>
        Private _CisloNormal As String
        <Indexed(), [Size](50), DevExpress.Xpo.DisplayName("Číslo (normované)"), ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property CisloNormal() As String
            Get
                Return _CisloNormal
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("CisloNormal", _CisloNormal, Value)
            End Set
        End Property

        Private _datum As Date
        <Indexed(), ShowInGrid(GlobalData.InGrid.Visible), DevExpress.Xpo.DisplayName("Dátum")> _
        Public Property Datum() As Date
            Get
                Return _datum
            End Get
            Set(ByVal value As Date)
                SetPropertyValue("Datum", _datum, value)
            End Set
        End Property

        ''' <summary>
        ''' The eTypSms enum is persisted by XPO as its underlying integer value.
        ''' </summary>
        Private _typ As eTypSms
        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Typ() As eTypSms
            Get
                Return _typ
            End Get
            Set(ByVal value As eTypSms)
                SetPropertyValue(Of eTypSms)("Typ", _typ, value)
            End Set
        End Property

        ''' <summary>
        ''' Organizacia and Prevadzka are recalculated in OnSaving, so values assigned to them
        ''' directly last only until the next save.
        ''' </summary>
        Private _Organizacia As Organizacia
        Public Property Organizacia() As Organizacia
            Get
                Return _Organizacia
            End Get
            Set(ByVal Value As Organizacia)
                SetPropertyValue(Of Organizacia)("Organizacia", _Organizacia, Value)
            End Set
        End Property

        Private _Prevadzka As Prevadzka
        Public Property Prevadzka() As Prevadzka
            Get
                Return _Prevadzka
            End Get
            Set(ByVal Value As Prevadzka)
                SetPropertyValue(Of Prevadzka)("Prevadzka", _Prevadzka, Value)
            End Set
        End Property

        Private _Osoba As Osoba
        Public Property Osoba() As Osoba
            Get
                Return _Osoba
            End Get
            Set(ByVal Value As Osoba)
                SetPropertyValue(Of Osoba)("Osoba", _Osoba, Value)
            End Set
        End Property

        ''' <summary>
        ''' Kontakt, APrevadzka and Osoba are the inputs from which OnSaving derives Organizacia and
        ''' Prevadzka.
        ''' </summary>
        Private _Kontakt As Organizacia
        <ShowInGrid(GlobalData.InGrid.Never)> _
        Public Property Kontakt() As Organizacia
            Get
                Return _Kontakt
            End Get
            Set(ByVal Value As Organizacia)
                SetPropertyValue(Of Organizacia)("Kontakt", _Kontakt, Value)
            End Set
        End Property

        Private _aPrevadzka As Prevadzka
        <ShowInGrid(GlobalData.InGrid.Never)> _
        Public Property APrevadzka() As Prevadzka
            Get
                Return _aPrevadzka
            End Get
            Set(ByVal Value As Prevadzka)
                SetPropertyValue(Of Prevadzka)("APrevadzka", _aPrevadzka, Value)
            End Set
        End Property

        Private _Poznamka As String
        <DevExpress.Xpo.DisplayName("Poznámka")> _
        <Size(SizeAttribute.Unlimited), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property Poznamka() As String
            Get
                Return _Poznamka
            End Get
            Set(ByVal Value As String)
                SetPropertyValue(Of String)("Poznamka", _Poznamka, Value)
            End Set
        End Property

#End Region

#Region " Methods and functions "

        ''' <summary>
        ''' XPO calls this before writing the object; the derived references are set first, then
        ''' CisloNormal, and the base OnSaving runs last so its logic already sees the final values.
        ''' </summary>
        Protected Overrides Sub OnSaving()
            SetCalculatedFields()
            ' CisloNormal is rebuilt from Cislo through GlobalData.Retazce.IbaCisla on every save,
            ' keeping it in step with any edit to Cislo.
            CisloNormal = GlobalData.Retazce.IbaCisla(Cislo)
            MyBase.OnSaving()
        End Sub
        ''' <summary>
        ''' Overwrites both references unconditionally; when none of APrevadzka, Kontakt or Osoba is
        ''' set, both end up Nothing even if they were assigned by hand.
        ''' </summary>
        Private Sub SetCalculatedFields()
            Me.Prevadzka = GetPrevadzka()
            Me.Organizacia = GetOrganizacia()
        End Sub


        ''' <summary>
        ''' Prefers the explicit APrevadzka, else the Prevadzka of Osoba, else Nothing. Example:
        ''' APrevadzka is Nothing and Osoba has Prevadzka P, so P is returned; if APrevadzka is A, A
        ''' wins even when Osoba points to a different Prevadzka.
        ''' </summary>
        Public Function GetPrevadzka() As Prevadzka
            Dim result As Object = Nothing
            If Not APrevadzka Is Nothing Then
                result = APrevadzka
            ElseIf Not Osoba Is Nothing Then
                result = Osoba.Prevadzka
            End If
            Return result
        End Function

        ''' <summary>
        ''' Checks Kontakt, then APrevadzka.Kontakt, then Osoba.Organizacia, and consults only the
        ''' first non-null source, so if APrevadzka is set but its Kontakt is Nothing the result is
        ''' Nothing and Osoba is not tried. Example: Kontakt Nothing, APrevadzka A with Kontakt K,
        ''' Osoba with Organizacia Q gives K.
        ''' </summary>
        Public Function GetOrganizacia() As Organizacia
            Dim result As Object = Nothing
            If Not Kontakt Is Nothing Then
                result = Kontakt
            ElseIf Not APrevadzka Is Nothing Then
                result = APrevadzka.Kontakt
            ElseIf Not Osoba Is Nothing Then
                result = Osoba.Organizacia
            End If
            Return result
        End Function

#End Region


#Region " Representation in Forms "

        ''' <summary>
        ''' Created on first access to Fields and then reused, so all callers share one root
        ''' FieldsClass instance.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        Public Shared ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property


        ''' <summary>
        ''' Criteria helper for SMS: each getter builds a fresh operand whose property path comes
        ''' from GetNestedName, so names are composed with the path this instance was created with.
        ''' </summary>
        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass

            Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' The string overload hands a path prefix to the base class, which GetNestedName then
            ''' uses when building each operand name.
            ''' </summary>
            Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub

            ''' <summary>
            ''' Returns a new OperandProperty on every call, ready for use in CriteriaOperator
            ''' expressions such as comparisons on Oid.
            ''' </summary>
            Public ReadOnly Property Oid() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property

            Public ReadOnly Property LogString() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property

            Public ReadOnly Property Line() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Line"))
                End Get
            End Property

            Public ReadOnly Property Id() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Id"))
                End Get
            End Property

            Public ReadOnly Property OperatorM() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("OperatorM"))
                End Get
            End Property

            Public ReadOnly Property Sprava() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Sprava"))
                End Get
            End Property

            Public ReadOnly Property Cislo() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Cislo"))
                End Get
            End Property

            Public ReadOnly Property Datum() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Datum"))
                End Get
            End Property

            Public ReadOnly Property Typ() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Typ"))
                End Get
            End Property

            ''' <summary>
            ''' Reference properties return a field helper built on the nested path so criteria can
            ''' continue into the referenced object; Organizacia and Kontakt expose
            ''' Organizacia.FieldsClass, while Prevadzka, Osoba and APrevadzka return
            ''' XPObjectObneDor.FieldsClass, so only members defined there are reachable through
            ''' them.
            ''' </summary>
            Public ReadOnly Property Organizacia() As Organizacia.FieldsClass
                Get
                    Return New Organizacia.FieldsClass(GetNestedName("Organizacia"))
                End Get
            End Property

            Public ReadOnly Property Prevadzka() As XPObjectObneDor.FieldsClass
                Get
                    Return New XPObjectObneDor.FieldsClass(GetNestedName("Prevadzka"))
                End Get
            End Property

            Public ReadOnly Property Osoba() As XPObjectObneDor.FieldsClass
                Get
                    Return New XPObjectObneDor.FieldsClass(GetNestedName("Osoba"))
                End Get
            End Property

            Public ReadOnly Property Kontakt() As Organizacia.FieldsClass
                Get
                    Return New Organizacia.FieldsClass(GetNestedName("Kontakt"))
                End Get
            End Property

            Public ReadOnly Property APrevadzka() As XPObjectObneDor.FieldsClass
                Get
                    Return New XPObjectObneDor.FieldsClass(GetNestedName("APrevadzka"))
                End Get
            End Property

            Public ReadOnly Property Poznamka() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Poznamka"))
                End Get
            End Property

        End Class

#End Region


    End Class

#End Region

End Namespace
