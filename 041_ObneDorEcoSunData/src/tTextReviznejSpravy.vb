' Defines a persistent text record classified by two enums, a category reference and an
' inspection-kind reference. It also holds a dotted chapter string, its parent chapter, a keyword,
' and unlimited plain and RTF text. KapitolaCislo is not stored; it derives a fixed-width key from
' the dotted chapter on each read. The same file holds a validator for tUmiestnenie whose Init
' registers a rule that fails while the record's Popis is Nothing. As in the other record types,
' FieldsClass supplies OperandProperty objects for criteria.
Imports System.ComponentModel
Imports DevExpress.Export.Xl
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Text revíznej správy", "Texty revíznej správy")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Interny)>
Public Class tTextReviznejSpravy
    Inherits XpoEcoSun

    ''' <summary>
    ''' Form type slots kept per class and excluded from persistence by NonPersistent.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' XPO stores enum values as their underlying numbers, so reordering or renumbering EnumDruhVTZ
    ''' members changes the meaning of existing rows.
    ''' </summary>
    Private _druhVtz As EnumDruhVTZ
    <Persistent>
    <ShowInGrid(InGrid.All)>
    <DXDisplayName(GetType(tTextReviznejSpravy), "EcoSunDataRes", "DruhVtz", "Druh VTZ")>
    Public Property DruhVtz As EnumDruhVTZ
        Get
            Return Me._druhVtz
        End Get
        Set(value As EnumDruhVTZ)
            SetPropertyValue(NameOf(DruhVtz), Me._druhVtz, value)
        End Set
    End Property

    Private _typZariadeniaElektricke As EnumTypCiselnika
    Public Property TypZariadeniaElektricke As EnumTypCiselnika
        Get
            Return Me._typZariadeniaElektricke
        End Get
        Set(value As EnumTypCiselnika)
            SetPropertyValue(NameOf(TypZariadeniaElektricke), Me._typZariadeniaElektricke, value)
        End Set
    End Property

    ''' <summary>
    ''' A reference to another persistent type; XPO stores it as a key column pointing at the
    ''' related row and loads the object when it is read.
    ''' </summary>
    Private _kategReviznejSpravy As tCisKategoriaReviznejSpravy
    <DXDisplayName(GetType(tTextReviznejSpravy), "EcoSunDataRes", "KategReviznejSpravy", "Kategória revíznej správy")>
    Public Property KategReviznejSpravy As tCisKategoriaReviznejSpravy
        Get
            Return Me._kategReviznejSpravy
        End Get
        Set(value As tCisKategoriaReviznejSpravy)
            SetPropertyValue(NameOf(KategReviznejSpravy), Me._kategReviznejSpravy, value)
        End Set
    End Property

    Private _druhPrehliadky As tDruhPrehliadky
    <ShowInGrid(InGrid.Width)>
    <Size(50)>
    <DXDisplayName(GetType(tTextReviznejSpravy), "EcoSunDataRes", "DruhPrehliadky", "Druh prehliadky")>
    Public Property DruhPrehliadky As tDruhPrehliadky
        Get
            Return Me._druhPrehliadky
        End Get
        Set(value As tDruhPrehliadky)
            SetPropertyValue(NameOf(DruhPrehliadky), Me._druhPrehliadky, value)
        End Set
    End Property

    Private _druhTextu As EnumDruhTextu
    <Persistent>
    <ShowInGrid(InGrid.All)>
    <DXDisplayName(GetType(tTextReviznejSpravy), "EcoSunDataRes", "DruhTextu", "Druh textu - kapitola")>
    Public Property DruhTextu As EnumDruhTextu
        Get
            Return Me._druhTextu
        End Get
        Set(value As EnumDruhTextu)
            SetPropertyValue(NameOf(DruhTextu), Me._druhTextu, value)
        End Set
    End Property

    ''' <summary>
    ''' Up to 250 characters, while the other short strings here are capped at 50.
    ''' </summary>
    Private _klucoveSlovo As String
    <ShowInGrid(InGrid.Width)>
    <Size(250)>
    <DXDisplayName(GetType(tTextReviznejSpravy), "EcoSunDataRes", "KlucoveSlovo", "Kľúčové slovo alebo výraz")>
    Public Property KlucoveSlovo As String
        Get
            Return Me._klucoveSlovo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KlucoveSlovo), Me._klucoveSlovo, value)
        End Set
    End Property

    Private _kapitolaNazov As String
    <ShowInGrid(InGrid.Width)>
    <Size(50)>
    <DXDisplayName(GetType(tTextReviznejSpravy), "EcoSunDataRes", "KapitolaNazov", "Nazov kapitoly")>
    Public Property KapitolaNazov As String
        Get
            Return Me._kapitolaNazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KapitolaNazov), Me._kapitolaNazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Dotted chapter number such as "2.1.3"; KapitolaCislo reads it to build its key, so the
    ''' format of this string controls that result.
    ''' </summary>
    Private _kapitola As String
    <ShowInGrid(InGrid.Width)>
    <Size(50)>
    <DevExpress.Xpo.DisplayName("Kapitola")>
    <DXDisplayName(GetType(tTextReviznejSpravy), "EcoSunDataRes", "Kapitola", "Kapitola")>
    Public Property Kapitola As String
        Get
            Return Me._kapitola
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Kapitola), Me._kapitola, value)
        End Set
    End Property

    <NonPersistent>
    <ShowInGrid(InGrid.Width)>
    <DXDisplayName(GetType(tTextReviznejSpravy), "EcoSunDataRes", "KapitolaCislo", "Číslo kapitoly")>
    Public ReadOnly Property KapitolaCislo As String
        Get
            Dim polozky As String() = Nothing
            Dim separators(0) As Char
            Dim poc As Integer
            Dim txt As String = String.Empty

            separators(0) = "."c
            If Me.Kapitola IsNot Nothing Then
                ' The count of 6 caps the split, so a seventh dotted part stays joined to the
                ' sixth: "1.2.3.4.5.6.7" ends with the part "6.7".
                polozky = Me.Kapitola.Split(separators, 6)
                For Each f As String In polozky
                    ' A part longer than six characters gives a negative count, which StrDup
                    ' rejects with an ArgumentException, so each part must stay within six
                    ' characters.
                    poc = 6 - f.Length
                    txt = txt + StrDup(poc, "0") + f
                Next
            End If
            Return txt
        End Get
    End Property

    ''' <summary>
    ''' Held as text rather than as a reference to another record, so any link to a parent chapter
    ''' rests on matching strings.
    ''' </summary>
    Private _nadradenaKapitola As String
    <ShowInGrid(InGrid.Width)>
    <Size(50)>
    <DevExpress.Xpo.DisplayName("NadradenaKapitola")>
    <DXDisplayName(GetType(tTextReviznejSpravy), "EcoSunDataRes", "NadradenaKapitola", "Nadradená kapitola")>
    Public Property NadradenaKapitola As String
        Get
            Return Me._nadradenaKapitola
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(NadradenaKapitola), Me._nadradenaKapitola, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited size maps to a large text column instead of a fixed-length one.
    ''' </summary>
    Private _text As String
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tTextReviznejSpravy), "EcoSunDataRes", "Text", "Text")>
    Public Property Text As String
        Get
            Return Me._text
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Text), Me._text, value)
        End Set
    End Property

    ''' <summary>
    ''' A separate unlimited string for RTF markup; setting it does not change Text, nor the
    ''' reverse.
    ''' </summary>
    Private _rtf As String
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tTextReviznejSpravy), "EcoSunDataRes", "Rtf", "Rtf")>
    Public Property Rtf As String
        Get
            Return Me._rtf
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Rtf), Me._rtf, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    ''' <summary>
    ''' Lazily created shared instance with no prefix. DruhVtz, DruhTextu and
    ''' TypZariadeniaElektricke use inline literals rather than constants, so those literals must
    ''' match the property names.
    ''' </summary>
    Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Const KategReviznejSpravyFieldName As String = "KategReviznejSpravy"
        Public Const KapitolaFieldName As String = "Kapitola"
        Public Const KapitolaNazovFieldName As String = "KapitolaNazov"
        Public Const TextFieldName As String = "Text"
        Public Const RtfFieldName As String = "Rtf"
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property DruhVtz As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DruhVtz"))
            End Get
        End Property

        Public ReadOnly Property DruhTextu As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DruhTextu"))
            End Get
        End Property

        Public ReadOnly Property KategReviznejSpravy As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(KategReviznejSpravyFieldName))
            End Get
        End Property

        Public ReadOnly Property TypZariadeniaElektricke As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("TypZariadeniaElektricke"))
            End Get
        End Property

        Public ReadOnly Property Kapitola As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(KapitolaFieldName))
            End Get
        End Property

        Public ReadOnly Property KapitolaNazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(KapitolaNazovFieldName))
            End Get
        End Property

        Public ReadOnly Property Text As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(TextFieldName))
            End Get
        End Property

        Public ReadOnly Property Rtf As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(RtfFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class

Public Class tUmiestnenieValidator
    Inherits ObneDor.Fw.Data.ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaPopisUmiestnenia, Me)
    End Sub

    ''' <summary>
    ''' Adds nothing to the base handling of a new record; the override only passes the object
    ''' through.
    ''' </summary>
    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Class ValidaciaPopisUmiestnenia
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            ' Takes the property name from tUmiestnenie.Fields instead of a literal, so the rule
            ' is tied to the Popis column through that class's FieldsClass.
            MyClass.PropertyName = tUmiestnenie.Fields.Popis.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyClass.Sprava = "Názov objektu musí byť zadaný"
            MyClass.TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Resets the message and Critical level on every call before testing, so an earlier pass
        ''' that set ErrorType.None does not carry over into a failing check. Only Nothing fails; an
        ''' empty string passes. The cast throws InvalidCastException if the object is not a
        ''' tUmiestnenie.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim zaznam As tUmiestnenie = CType(BussinessObjekt, tUmiestnenie)

            NastavDefaultChybu()
            If zaznam.Popis Is Nothing Then
                Return False
            Else
                TypChyby = ErrorType.None
                Return True
            End If
        End Function
    End Class
End Class
