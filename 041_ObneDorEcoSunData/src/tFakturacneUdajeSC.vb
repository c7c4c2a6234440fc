' Defines XPO business objects and the validation rules for cash-journal documents. The first is a
' row holding a code, a task reference, a tPrikazSC order, a description, an amount, a currency, a
' quantity, a unit and a flag. The second is an advance record tied to a tPrikazSC order, and the
' third is an in-memory row for a cash-journal overview grid. Each persistent class keeps values
' in private fields written through SetPropertyValue, and offers a lazily created shared
' FieldsClass that builds criteria operands, nesting into tPrikazSC.FieldsClass so paths chain
' through the order reference. Assigning an order to an advance calls AktualizujPrikaz on it
' outside of loading. The validator's Init registers four rules in a fixed order, and each rule
' reports failure by returning False after setting Sprava and TypChyby.
Imports ObneDor.Fw.Base.XtraService
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

''' <summary>
''' F.U. Služobná cestá
''' </summary>
<Aplikacia(Fw.Base.eAplikaciaTyp.ServisCenter), NazovTabulky("Vyúčtovanie SC", "Vyúčtovania SC"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tVyuctovanieCesty
    Inherits XpoEcoSun
    ''' <summary>
    ''' Holds one Type shared by every instance; it carries no per-object data and is marked
    ''' non-persistent so XPO does not treat it as a mapped member.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type

    ''' <summary>
    ''' XPO objects must be created inside a session; this constructor takes the framework's
    ''' UnitOfWorkEcoSun, so the new row belongs to that unit of work and is saved when it commits.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _vyuctovanieKod As String
    <ShowInGrid(InGrid.All), DXDisplayName(GetType(tVyuctovanieCesty), "EcoSunDataRes", "VyuctovanieKod", "VyuctovanieKod")>
    Public Property VyuctovanieKod() As String
        Get
            Return _vyuctovanieKod
        End Get
        Set
            ' SetPropertyValue writes the backing field and raises XPO change notification, which
            ' is what marks the object modified; assigning the field directly would skip change
            ' tracking and the value might never be saved.
            SetPropertyValue(NameOf(VyuctovanieKod), _vyuctovanieKod, Value)
        End Set
    End Property

    Private _ulohaVezba As tUloha
    <DXDisplayName(GetType(tVyuctovanieCesty), "EcoSunDataRes", "UlohaVezba", "Úloha")>
    Public Property UlohaVezba() As tUloha
        Get
            Return _ulohaVezba
        End Get
        Set
            ' This reference has no Association attribute, so XPO stores it as a plain foreign key
            ' and tUloha needs no matching collection.
            SetPropertyValue(NameOf(UlohaVezba), _ulohaVezba, Value)
        End Set
    End Property

    Private _vyuctovaniePrikaz As tPrikazSC
    ''' <summary>
    ''' XPO pairs this reference with the collection on tPrikazSC that carries the same association
    ''' name, so setting it also moves the row into that order's collection.
    ''' </summary>
    <Association("vyuctovanie-prikaz"), DXDisplayName(GetType(tVyuctovanieCesty), "EcoSunDataRes", "VyuctovaniePrikaz", "VyuctovaniePrikaz")>
    Public Property VyuctovaniePrikaz() As tPrikazSC
        Get
            Return _vyuctovaniePrikaz
        End Get
        Set
            SetPropertyValue(NameOf(VyuctovaniePrikaz), _vyuctovaniePrikaz, Value)
        End Set
    End Property

    Private _vyuctovaniePopis As String
    <ShowInGrid(InGrid.None), DXDisplayName(GetType(tVyuctovanieCesty), "EcoSunDataRes", "VyuctovaniePopis", "Popis vyúčtovania")>
    Public Property VyuctovaniePopis() As String
        Get
            Return _vyuctovaniePopis
        End Get
        Set
            SetPropertyValue(NameOf(VyuctovaniePopis), _vyuctovaniePopis, Value)
        End Set
    End Property

    ''' <summary>
    ''' A new object starts with 0 here because Decimal fields default to zero; no rounding or
    ''' currency conversion is done in this class.
    ''' </summary>
    Private _vyuctovanieCiastka As Decimal
    <ShowInGrid(InGrid.None), DXDisplayName(GetType(tVyuctovanieCesty), "EcoSunDataRes", "VyuctovanieCiastka", "Čiastka")>
    Public Property VyuctovanieCiastka() As Decimal
        Get
            Return _vyuctovanieCiastka
        End Get
        Set
            SetPropertyValue(Of Decimal)(NameOf(VyuctovanieCiastka), _vyuctovanieCiastka, Value)
        End Set
    End Property

    ''' <summary>
    ''' The currency reference has no Association, and FieldsClass exposes it only through the base
    ''' XPObjectBase.FieldsClass, so criteria can reach only base members through it.
    ''' </summary>
    Private _vyuctovanieMena As tMena
    <ShowInGrid(InGrid.None), DXDisplayName(GetType(tVyuctovanieCesty), "EcoSunDataRes", "VyuctovanieMena", "Mena")>
    Public Property VyuctovanieMena() As tMena
        Get
            Return _vyuctovanieMena
        End Get
        Set
            SetPropertyValue(Of tMena)(NameOf(VyuctovanieMena), _vyuctovanieMena, Value)
        End Set
    End Property

    Private _vyuctovanieMnozstvo As Decimal
    <ShowInGrid(InGrid.None), DXDisplayName(GetType(tVyuctovanieCesty), "EcoSunDataRes", "VyuctovanieMnozstvo", "Množstvo")>
    Public Property VyuctovanieMnozstvo() As Decimal
        Get
            Return _vyuctovanieMnozstvo
        End Get
        Set
            SetPropertyValue(Of Decimal)(NameOf(VyuctovanieMnozstvo), _vyuctovanieMnozstvo, Value)
        End Set
    End Property

    Private _vyuctovanieMJ As String
    <ShowInGrid(InGrid.None), DXDisplayName(GetType(tVyuctovanieCesty), "EcoSunDataRes", "VyuctovanieMJ", "MJ")>
    Public Property VyuctovanieMJ() As String
        Get
            Return _vyuctovanieMJ
        End Get
        Set
            SetPropertyValue(NameOf(VyuctovanieMJ), _vyuctovanieMJ, Value)
        End Set
    End Property

    ''' <summary>
    ''' Stored per row; nothing in this class reads the flag.
    ''' </summary>
    Private _sumariadok As Boolean
    <ShowInGrid(InGrid.All), DXDisplayName(GetType(tVyuctovanieCesty), "EcoSunDataRes", "SumaRiadok", "SumaRiadok")>
    Public Property SumaRiadok() As Boolean
        Get
            Return _sumariadok
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(SumaRiadok), _sumariadok, Value)
        End Set
    End Property


    <DXDisplayName(GetType(tVyuctovanieCesty), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' The log text is the description, so a row whose description was never set logs as
            ' Nothing.
            Return VyuctovaniePopis
        End Get
    End Property

    ''' <summary>
    ''' Created on first access and reused afterwards; the root instance uses the parameterless
    ''' constructor, so operand names built through it start at this class with no path prefix.
    ''' </summary>
    Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If _Fields Is Nothing Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Criteria helper: each property returns an OperandProperty whose name comes from
    ''' GetNestedName, which prepends the path passed to the string constructor. For example,
    ''' Fields.VyuctovaniePrikaz returns a tPrikazSC.FieldsClass built with "VyuctovaniePrikaz", so
    ''' its operands read "VyuctovaniePrikaz.&lt;member&gt;".
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Used when this helper is nested under another class's path; propertyName becomes the
        ''' prefix that GetNestedName adds.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' The constants come from NameOf, so renaming a property renames its constant too and
        ''' string-based criteria stay in step with the class.
        ''' </summary>
        Public Const VyuctovanieKodFieldName As String = NameOf(VyuctovanieKod)
        Public ReadOnly Property VyuctovanieKod As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VyuctovanieKodFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Reference members return a nested helper instead of an OperandProperty, so callers can
        ''' chain into the order's own fields.
        ''' </summary>
        Public ReadOnly Property VyuctovaniePrikaz As tPrikazSC.FieldsClass
            Get
                Return New tPrikazSC.FieldsClass(GetNestedName(NameOf(VyuctovaniePrikaz)))
            End Get
        End Property

        Public Const VyuctovaniePopisFieldName As String = NameOf(VyuctovaniePopis)
        Public ReadOnly Property VyuctovaniePopis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VyuctovaniePopisFieldName))
            End Get
        End Property

        Public Const VyuctovanieCiastkaFieldName As String = NameOf(VyuctovanieCiastka)
        Public ReadOnly Property VyuctovanieCiastka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VyuctovanieCiastkaFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Built fresh on every read, like every property here; the result carries the
        ''' "VyuctovanieMena" prefix.
        ''' </summary>
        Public ReadOnly Property VyuctovanieMena As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(VyuctovanieMena)))
            End Get
        End Property

        Public Const VyuctovanieMnozstvoFieldName As String = NameOf(VyuctovanieMnozstvo)
        Public ReadOnly Property VyuctovanieMnozstvo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VyuctovanieMnozstvoFieldName))
            End Get
        End Property

        Public Const VyuctovanieMJFieldName As String = NameOf(VyuctovanieMJ)
        Public ReadOnly Property VyuctovanieMJ As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VyuctovanieMJFieldName))
            End Get
        End Property

        Public Const LogStringFieldName As String = NameOf(LogString)
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class


''' <summary>
''' Advance record linked to a tPrikazSC through the "prikaz-zaloha" association; its LogString is
''' the document number as text.
''' </summary>
<Aplikacia(Fw.Base.eAplikaciaTyp.ServisCenter), NazovTabulky("Záloha na SC", "Zálohy na SC")>
Public Class tZalohaSC
    Inherits XpoEcoSun
    <NonPersistent> Public Shared EditForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Until set, this holds DateTime.MinValue, the DateTime default.
    ''' </summary>
    Private _datumZalohySc As DateTime
    <ShowInGrid(InGrid.None), DXDisplayName(GetType(tZalohaSC), "EcoSunDataRes", "DatumZalohySc", "Dátum vyplatenia")>
    Public Property DatumZalohySc() As DateTime
        Get
            Return _datumZalohySc
        End Get
        Set
            SetPropertyValue(NameOf(DatumZalohySc), _datumZalohySc, Value)
        End Set
    End Property

    Private _pokladnik As String
    <ShowInGrid(InGrid.None), DXDisplayName(GetType(tZalohaSC), "EcoSunDataRes", "Pokladnik", "Pokladník")>
    Public Property Pokladnik() As String
        Get
            Return _pokladnik
        End Get
        Set
            SetPropertyValue(NameOf(Pokladnik), _pokladnik, Value)
        End Set
    End Property


    ''' <summary>
    ''' Defaults to 0 until assigned, in which case LogString reads "0".
    ''' </summary>
    Private _zalohaCisloDokladu As Integer
    <ShowInGrid(InGrid.None), DXDisplayName(GetType(tZalohaSC), "EcoSunDataRes", "", "Cislo Dokladu")>
    Public Property ZalohaCisloDokladu() As Integer
        Get
            Return _zalohaCisloDokladu
        End Get
        Set
            SetPropertyValue(NameOf(ZalohaCisloDokladu), _zalohaCisloDokladu, Value)
        End Set
    End Property

    Private _zalohaMena As tMena
    <ShowInGrid(InGrid.None), DXDisplayName(GetType(tZalohaSC), "EcoSunDataRes", "ZalohaMena", "Mena")>
    Public Property ZalohaMena() As tMena
        Get
            Return _zalohaMena
        End Get
        Set
            SetPropertyValue(NameOf(ZalohaMena), _zalohaMena, Value)
        End Set
    End Property


    Private _zalohaCiastka As Decimal
    <ShowInGrid(InGrid.None), DXDisplayName(GetType(tZalohaSC), "EcoSunDataRes", "ZalohaCiastka", "Výška zálohy")>
    Public Property ZalohaCiastka() As Decimal
        Get
            Return _zalohaCiastka
        End Get
        Set
            SetPropertyValue(Of Decimal)(NameOf(ZalohaCiastka), _zalohaCiastka, Value)
        End Set
    End Property

    Private _prikaz As tPrikazSC
    <DXDisplayName(GetType(tZalohaSC), "EcoSunDataRes", "PrikazZaloha", "PrikazZaloha"), Association("prikaz-zaloha")>
    Public Property PrikazZaloha() As tPrikazSC
        Get
            Return _prikaz
        End Get
        Set
            ' Storing first means PrikazZaloha already returns the new order when the check below
            ' runs.
            SetPropertyValue(NameOf(PrikazZaloha), _prikaz, Value)
            ' AktualizujPrikaz runs only on a real assignment of an order. IsLoading is true while
            ' XPO fills the object from storage, so loading rows does not trigger it, and
            ' assigning Nothing does not either. Only the newly assigned order is passed; nothing
            ' is called on the previous one.
            If Value IsNot Nothing AndAlso Not IsLoading AndAlso PrikazZaloha IsNot Nothing Then
                Value.AktualizujPrikaz()
            End If
        End Set
    End Property

    <DXDisplayName(GetType(tZalohaSC), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Integer.ToString gives plain digits under the current culture, e.g. 1042 becomes
            ' "1042".
            Return ZalohaCisloDokladu.ToString()
        End Get
    End Property

    ''' <summary>
    ''' Same lazy shared instance as in tVyuctovanieCesty; the first read creates it and later reads
    ''' return the same object.
    ''' </summary>
    Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If _Fields Is Nothing Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public Const DatumZalohyScFieldName As String = NameOf(DatumZalohySc)
        Public ReadOnly Property DatumZalohySc As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DatumZalohyScFieldName))
            End Get
        End Property

        Public Const PokladnikFieldName As String = NameOf(Pokladnik)
        Public ReadOnly Property Pokladnik As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PokladnikFieldName))
            End Get
        End Property


        Public Const ZalohaCisloDokladuFieldName As String = NameOf(ZalohaCisloDokladu)
        Public ReadOnly Property ZalohaCisloDokladu As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZalohaCisloDokladuFieldName))
            End Get
        End Property

        Public ReadOnly Property ZalohaMena As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(ZalohaMena)))
            End Get
        End Property

        Public Const ZalohaCiastkaFieldName As String = NameOf(ZalohaCiastka)
        Public ReadOnly Property ZalohaCiastka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZalohaCiastkaFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Chains into tPrikazSC.FieldsClass with the "PrikazZaloha" prefix, so order fields can be
        ''' used in advance criteria.
        ''' </summary>
        Public ReadOnly Property PrikazZaloha As tPrikazSC.FieldsClass
            Get
                Return New tPrikazSC.FieldsClass(GetNestedName(NameOf(PrikazZaloha)))
            End Get
        End Property

        Public Const LogStringFieldName As String = NameOf(LogString)
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property


    End Class

End Class


''' <summary>
''' NonPersistent keeps XPO from mapping this class to a table, so instances exist only in memory to
''' feed an overview. Balances, receipts and expenses each come as a plain figure and a figure
''' suffixed CM.
''' </summary>
<NonPersistent>
Public Class tPrehladPenaznyDennik
    Inherits XpoEcoSun

    ''' <summary>
    ''' Even a non-persistent XPO object needs a session, so the overview rows are created against a
    ''' UnitOfWorkEcoSun like the stored classes.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _Nezaradeny As String
    <Persistent("Nezaradeny"), DXDisplayName(GetType(tPrehladPenaznyDennik), "EcoSunDataRes", "Nezaradeny", "Peňažný denník/Nezaradené")>
    Public Property Nezaradeny() As String
        Get
            Return _Nezaradeny
        End Get

        Set
            SetPropertyValue(NameOf(Nezaradeny), _Nezaradeny, Value)
        End Set
    End Property

    Private _kod As String
    <Persistent("KodAgendy"), ShowInGrid(InGrid.None), DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "Kod", "Kód agendy")>
    Public Property Kod As String
        Get
            Return _kod
        End Get
        Set
            SetPropertyValue(NameOf(Kod), _kod, Value)
        End Set
    End Property

    Private _CisloNazov As String
    <DXDisplayName(GetType(tPrehladPenaznyDennik), "EcoSunDataRes", "CisloNazov", "Číslo názov")>
    Public Property CisloNazov() As String
        Get
            Return _CisloNazov
        End Get
        Set
            SetPropertyValue(NameOf(CisloNazov), _CisloNazov, Value)
        End Set
    End Property

    ''' <summary>
    ''' Values are only stored here: the class never derives aktualnyStav from pocstav, prijem and
    ''' vydaj, so whatever fills a row must supply every figure, including the CM ones.
    ''' </summary>
    Private _pocstav As Decimal
    <DXDisplayName(GetType(tPrehladPenaznyDennik), "EcoSunDataRes", "pocstav", "Počiatočný stav")>
    Public Property pocstav() As Decimal
        Get
            Return _pocstav
        End Get
        Set
            SetPropertyValue(NameOf(pocstav), _pocstav, Value)
        End Set
    End Property

    Private _prijem As Decimal
    <DXDisplayName(GetType(tPrehladPenaznyDennik), "EcoSunDataRes", "prijem", "Príjem")>
    Public Property prijem() As Decimal
        Get
            Return _prijem
        End Get
        Set
            SetPropertyValue(NameOf(prijem), _prijem, Value)
        End Set
    End Property

    Private _vydaj As Decimal
    <DXDisplayName(GetType(tPrehladPenaznyDennik), "EcoSunDataRes", "vydaj", "Výdaj")>
    Public Property vydaj() As Decimal
        Get
            Return _vydaj
        End Get
        Set
            SetPropertyValue(NameOf(vydaj), _vydaj, Value)
        End Set
    End Property

    Private _pocstavCM As Decimal
    <DXDisplayName(GetType(tPrehladPenaznyDennik), "EcoSunDataRes", "pocstavCM", "Počiatočný stav CM")>
    Public Property pocstavCM() As Decimal
        Get
            Return _pocstavCM
        End Get
        Set
            SetPropertyValue(NameOf(pocstavCM), _pocstavCM, Value)
        End Set
    End Property

    Private _prijemCM As Decimal
    <DXDisplayName(GetType(tPrehladPenaznyDennik), "EcoSunDataRes", "prijemCM", "Príjem CM")>
    Public Property prijemCM() As Decimal
        Get
            Return _prijemCM
        End Get
        Set
            SetPropertyValue(NameOf(prijemCM), _prijemCM, Value)
        End Set
    End Property

    Private _vydajCM As Decimal
    <DXDisplayName(GetType(tPrehladPenaznyDennik), "EcoSunDataRes", "vydajCM", "Výdaj CM")>
    Public Property vydajCM() As Decimal
        Get
            Return _vydajCM
        End Get
        Set
            SetPropertyValue(NameOf(vydajCM), _vydajCM, Value)
        End Set
    End Property

    Private _aktualnyStav As Decimal
    <DXDisplayName(GetType(tPrehladPenaznyDennik), "EcoSunDataRes", "aktualnyStav", "Aktuálny stav")>
    Public Property aktualnyStav() As Decimal
        Get
            Return _aktualnyStav
        End Get
        Set
            SetPropertyValue(NameOf(aktualnyStav), _aktualnyStav, Value)
        End Set
    End Property

    Private _aktualnyStavCM As Decimal
    <DXDisplayName(GetType(tPrehladPenaznyDennik), "EcoSunDataRes", "aktualnyStavCM", "Aktuálny stav CM")>
    Public Property aktualnyStavCM() As Decimal
        Get
            Return _aktualnyStavCM
        End Get
        Set
            SetPropertyValue(NameOf(aktualnyStavCM), _aktualnyStavCM, Value)
        End Set
    End Property

    ''' <summary>
    ''' An ordinal number held for display; the class does not assign or renumber it.
    ''' </summary>
    Private _poradoveCislo As Integer
    <DXDisplayName(GetType(tPrehladPenaznyDennik), "EcoSunDataRes", "poradoveCislo", "Pč")>
    Public Property poradoveCislo() As Integer
        Get
            Return _poradoveCislo
        End Get
        Set
            SetPropertyValue(NameOf(poradoveCislo), _poradoveCislo, Value)
        End Set
    End Property

    ''' <summary>
    ''' Overview rows always log as an empty string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property
End Class

''' <summary>
''' Validátor dokladu
''' </summary>
Public Class tPenaznyDennikDokladValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' The base Init runs first, then the rules are added in this order: the commit check, document
    ''' type, document number and expense checks.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaCommitDoklad, Me)
        PridajPravidlo(New ValidaciaDruhDokladu, Me)
        PridajPravidlo(New ValidaciaCisloDokladu, Me)
        PridajPravidlo(New ValidaciaVydaj, Me)
    End Sub

    Public Class ValidaciaDruhDokladu
        Inherits ValidacnePravidlo
        Public Sub New()
            ' The property name is kept exactly as written, including the trailing "!".
            PropertyName = "DruhDokladu!"
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resets Sprava and TypChyby to the rule's defaults so a message from an earlier run
            ' does not leak into this one.
            NastavDefaultChybu()
            ' Precondition: the object must be a tPenaznyDennikDoklad; the implicit conversion
            ' throws InvalidCastException for any other type.
            Dim objektModu As tPenaznyDennikDoklad = BussinessObjekt
            ' When MaZmeny is False, the rule passes without looking at DruhDokladu.
            If Not objektModu.MaZmeny Then Return True
            If objektModu.DruhDokladu Is Nothing Then
                Sprava = "Druh dokladu musí byť vyplnený"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaCisloDokladu
        Inherits ValidacnePravidlo
        Public Sub New()
            ' This name, without a suffix, is also passed to ValidaciaDuplicityStlpca below as the
            ' column to check.
            PropertyName = "CisloDokladu"
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim objektModu As tPenaznyDennikDoklad = BussinessObjekt
            If Not objektModu.MaZmeny Then Return True

            ' Numbers start at 1: 0 or any negative value fails as critical, and 1 goes on to the
            ' duplicate check.
            If objektModu.CisloDokladu < 1 Then
                Sprava = "Číslo dokladu nesmie byť menšie ako 1"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            'Duplicita cisla ak obsahuje formátovací reťazec
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(PropertyName, NameOf(objektModu.DruhDokladu), Nothing) Then
                ' ValidaciaDuplicityStlpca gets the DruhDokladu column name as its second argument
                ' and Nothing as its third; a False result becomes a critical duplicate error.
                Sprava = "Duplicitné číslo dokladu."
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaVydaj
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Vydaj"
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim objektModu As tPenaznyDennikDoklad = BussinessObjekt
            ' Stays False unless an item meets every condition below, so a document with no items
            ' always passes.
            Dim vydajVyssi400 As Boolean = False

            ' The limit is strict: a Vydaj of 400.00 skips the item scan, while 400.01 scans the
            ' items.
            If objektModu.Vydaj > 400 Then
                For Each pol As tPenaznyDennik In objektModu.Polozky
                    ' All three bases are compared because Or does not short-circuit; any one base
                    ' above 0 on an item flagged ZjednodusenyDoklad with UplatnenieDPH set to
                    ' Uplatniť is enough. Exit For stops at the first match.
                    If pol.ZjednodusenyDoklad AndAlso pol.UplatnenieDPH = eJuUplatnenieDPH.Uplatniť AndAlso (pol.ZakladZakladna > 0 Or pol.ZakladZnizena > 0 Or pol.ZakladZnizena2 > 0) Then
                        vydajVyssi400 = True
                        Exit For
                    End If
                Next
            End If

            ' This failure is only a warning, not critical. This rule never calls
            ' NastavDefaultChybu, so Sprava and TypChyby are set only on this path.
            If vydajVyssi400 Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Sprava = "Pozor, doklad je na vyššiu sumu ako 400,00 EUR, nie je možné uplatniť nárok na odpočet DPH."
                Return False
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaCommitDoklad
        Inherits ValidaciaCommit
        Public Sub New()
            ' Critical is set as the default error type for every commit check made by this rule.
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim objektDoklad As tPenaznyDennikDoklad = BussinessObjekt

            ' This null check must come before the next one, which reads AgendaDennik.Kod and
            ' would throw on a missing agenda.
            If objektDoklad.AgendaDennik Is Nothing Then
                Sprava = "Peňažný denník doklad nemá vyplnenú agendu peňažného denníka"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' Fails only when all three hold. For example, a Pokladna-agenda document with Prijem
            ' 10 and Vydaj 5 is rejected, but the same amounts under another agenda code pass.
            If (objektDoklad.AgendaDennik.Kod = eJUagenda.Pokladna AndAlso objektDoklad.Prijem <> 0) And objektDoklad.Vydaj <> 0 Then
                Sprava = "Na jednom pokladničnom doklade sa nesmie miešať príjem a výdaj"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' Success clears the error type, so the Critical set at construction does not stay
            ' attached to a valid document.
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaDeleteDoklad
        Inherits ValidaciaDelete

        Public Sub New()
            PropertyName = "Deleted"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Any object that is not a tPenaznyDennikRozuctovanie passes at once.
            If TypeOf BussinessObjekt IsNot tPenaznyDennikRozuctovanie Then Return True

            'Vymazave sa polozka dokladu ktora ma rozuctovanie
            Dim objektPolozka As tPenaznyDennik = BussinessObjekt

            Return True
        End Function
    End Class

    Public Class ValidaciaRozuctovanie
        Inherits ValidacnePravidlo

        ''' <summary>
        ''' Starts as "aa" and is cleared to "" at the start of each Validacia run;
        ''' NastavDefaultChybu builds Sprava from whatever the field holds at the moment it is
        ''' called.
        ''' </summary>
        Private cislaPoloziek As String = "aa"

        Public Sub New()
            ' The property name is kept exactly as written, including the trailing "!".
            PropertyName = "Zaklad!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Rozúčtovanie prevyšuje na položkách " & cislaPoloziek
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim objektDoklad As tPenaznyDennikDoklad = BussinessObjekt
            ' Cleared on every run, so item numbers from an earlier document are never carried
            ' into this one.
            cislaPoloziek = ""

            Dim sumaRozuctovanie As Decimal

            'Ak doklad ma zaklad potom asi aj polozky
            If objektDoklad.Zaklad <> 0 Then
                sumaRozuctovanie = 0
                For Each polozka As tPenaznyDennik In objektDoklad.Polozky
                    ' Reset for each item, so split amounts from one item are never added to the
                    ' next.
                    sumaRozuctovanie = 0
                    ' Only items whose PohybClenenie.PrijemVydaj is Rozuctovanie are summed, and
                    ' the check reads PohybClenenie on each of them.
                    If polozka.PohybClenenie.PrijemVydaj = eJUprijmyVydavky.Rozuctovanie Then
                        For Each rozRiadok As tPenaznyDennikRozuctovanie In polozka.Rozuctovanie
                            sumaRozuctovanie += rozRiadok.Ciastka
                        Next
                        'Sucet nesmie byt vacsi ako zaklad
                        If sumaRozuctovanie > polozka.Zaklad Then
                            ' For example, an item with PC 3, Zaklad 100 and split rows of 60 and
                            ' 50 sums to 110, so "3 " is appended; a sum of exactly 100 is
                            ' allowed.
                            cislaPoloziek = cislaPoloziek & polozka.PC.ToString & " "
                        End If
                    End If
                Next

                ' Because the field was cleared above, it is non-empty here only when at least one
                ' item's split sum exceeded its base. TypChyby is then still Critical from
                ' NastavDefaultChybu.
                If cislaPoloziek <> "aa" And cislaPoloziek <> "" Then
                    'Je to prevysene vratane DPH
                    Return False
                End If
            End If

            ' Reached when the document's Zaklad is 0 or no item's splits exceed its base; the
            ' error type is cleared before passing.
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaPohybClenenie
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "PohybClenenie!"
        End Sub

        ''' <summary>
        ''' The message is fixed, so unlike the split rule it does not depend on any state left from
        ''' an earlier run.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Pohyb na rozdelenej položke musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim objektRozsuctovanie As tPenaznyDennikRozuctovanie = BussinessObjekt
            ' A split row with no PohybClenenie fails with the critical default set just above; a
            ' filled one clears the error type and passes.
            If objektRozsuctovanie.PohybClenenie Is Nothing Then Return False
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaDeleteDokladu
        Inherits ValidaciaDelete

        Public Sub New()
            PropertyName = "Deleted_Doklad"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' The base delete check runs first, and any refusal from it is returned unchanged.
            Dim odpoved As Boolean = MyBase.Validacia(BussinessObjekt)

            If Not odpoved Then
                Return False
            End If

            ' TryCast yields Nothing for objects that are not tDennik, so no exception is thrown
            ' for other types.
            Dim objekt As tDennik = TryCast(BussinessObjekt, tDennik)
            If objekt Is Nothing Then
                'nie je polozka dennika, nie su potrebne dalsie podmienky
                Return True
            End If
            ' A tDennik that passes the base check is also accepted; no extra condition applies to
            ' it here.
            Return True
        End Function
    End Class

End Class
