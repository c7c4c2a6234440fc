' A payment-order line item persisted through XPO and tied to its header through the
' "PrikazHlavicka-PrikazPolozky" association. The constructor registers and binds a validator for
' each instance. OnChanged reacts to edits unless application logic is switched off. An amount
' change makes the header recompute its item total, and a date change flags the linked saldo as
' modified. ObrazokQR builds a payment record from the target account, amount, currency and
' symbols, and a generator renders it as a QR image. The nested FieldsClass supplies typed
' property paths for building criteria.
Imports System.ComponentModel
Imports System.Drawing
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
'''Položka príkazu
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSunBanka), Aplikacia(eAplikaciaTyp.EcoSunSalary), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("Položka príkazu", "Položky príkazu")>
Public Class tPrikazPolozka
    Inherits XpoEcoSun

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
        ' The session is cast to UnitOfWorkEcoSun twice, once for the base constructor and once
        ' for its AplikaciaData. A session of any other type throws before the validator is
        ' registered. The value returned by PridajValidator is what InitValidator binds to this
        ' object.
        Dim xxx = ValidatorGlobal.PridajValidator(New tPrikazPolozkaValidator(CType(session, UnitOfWorkEcoSun).AplikaciaData))
        InitValidator(xxx)
    End Sub

    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type
    Private _saldo As tSaldo
    Private _chyba As Boolean

#Region "Public Properties"
    Private _mesiac As Integer
    Private _rok As Integer
    Private _cislo As Integer
    Private _NeVyhovuje As Boolean
    Private _poznamka As String
    Private _ucel As String
    Private _BankovyUcetKam As tBankovyUcet
    Private _zadaneRucne As Boolean
    Private _Datum As DateTime
    Private _specifickySymbol As String
    Private _konstantnySymbol As String
    Private _variabilnySymbol As String
    Private _Ciastka As Decimal
    Private _Mena As tMena
    Private _popisChyby As String
    Private _zamestnanecMeno As String
    Private _oidPracPomeru As Guid
    Private _hs As tHS
    Private _druhPamUhrady As enumDruhPamUhrady

    Public ReadOnly Property CiastkaPred As Decimal
        Get
            ' GetOldValue is asked for the earlier Ciastka value with 0 as the fallback. CDec
            ' turns the result into a Decimal so it can be compared directly with the current
            ' Ciastka.
            CiastkaPred = CDec(GetOldValue("Ciastka", 0))
        End Get
    End Property

    <DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property Mesiac As Integer
        Get
            Mesiac = _mesiac
        End Get
        Set
            ' Like every setter here, this goes through SetPropertyValue, which calls the
            ' OnChanged override below when the value actually changes. Writing the backing field
            ' directly would skip the header and saldo reactions.
            SetPropertyValue(NameOf(Mesiac), _mesiac, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "ROK", "Rok")>
    Public Property Rok As Integer
        Get
            Rok = _rok
        End Get
        Set
            SetPropertyValue(NameOf(Rok), _rok, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "Cislo", "Číslo")>
    Public Property Cislo As Integer
        Get
            Cislo = _cislo
        End Get
        Set
            SetPropertyValue(NameOf(Cislo), _cislo, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "NeVyhovuje", "Nevyhovuje")>
    Public Property NeVyhovuje As Boolean
        Get
            NeVyhovuje = _NeVyhovuje
        End Get
        Set
            SetPropertyValue(NameOf(NeVyhovuje), _NeVyhovuje, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Get
            Poznamka = _poznamka
        End Get
        Set
            SetPropertyValue(NameOf(Poznamka), _poznamka, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "Ucel", "Účel")>
    Public Property Ucel As String
        Get
            Ucel = _ucel
        End Get
        Set
            SetPropertyValue(NameOf(Ucel), _ucel, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "BankovyUcetKam", "Bankový účet")>
    Public Property BankovyUcetKam As tBankovyUcet
        Get
            BankovyUcetKam = _BankovyUcetKam
        End Get
        Set
            SetPropertyValue(NameOf(BankovyUcetKam), _BankovyUcetKam, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "ZadaneRucne", "Zadané ručne")>
    Public Property ZadaneRucne As Boolean
        Get
            ZadaneRucne = _zadaneRucne
        End Get
        Set
            SetPropertyValue(NameOf(ZadaneRucne), _zadaneRucne, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As DateTime
        Get
            Datum = _Datum
        End Get
        Set
            SetPropertyValue(NameOf(Datum), _Datum, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "SpecifickySymbol", "Špecifický symbol")>
    Public Property SpecifickySymbol As String
        Get
            SpecifickySymbol = _specifickySymbol
        End Get
        Set
            SetPropertyValue(NameOf(SpecifickySymbol), _specifickySymbol, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "KonstantnySymbol", "Konštantný symbol")>
    Public Property KonstantnySymbol As String
        Get
            KonstantnySymbol = _konstantnySymbol
        End Get
        Set
            SetPropertyValue(NameOf(KonstantnySymbol), _konstantnySymbol, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "VariabilnySymbol", "Variabilný symbol")>
    Public Property VariabilnySymbol As String
        Get
            VariabilnySymbol = _variabilnySymbol
        End Get
        Set
            SetPropertyValue(NameOf(VariabilnySymbol), _variabilnySymbol, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tPrikazHlavicka), "EcoSunDataRes", "Ciastka", "Čiastka")>
    Public Property Ciastka As Decimal
        Get
            Ciastka = _Ciastka
        End Get
        Set
            SetPropertyValue(NameOf(Ciastka), _Ciastka, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tCisHomeBank), "EcoSunDataRes", "Mena", "Mena")>
    Public Property Mena As tMena
        Get
            Mena = _Mena
        End Get
        Set
            SetPropertyValue(NameOf(Mena), _Mena, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "PopisChyby", "Popis chyby")>
    Public Property PopisChyby As String
        Get
            PopisChyby = _popisChyby
        End Get
        Set
            SetPropertyValue(NameOf(PopisChyby), _popisChyby, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "ZamestnanecMeno", "Meno zamestnanca")>
    Public Property ZamestnanecMeno As String
        Get
            ZamestnanecMeno = _zamestnanecMeno
        End Get
        Set
            SetPropertyValue(NameOf(ZamestnanecMeno), _zamestnanecMeno, Value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed makes XPO create a database index on this column. The employment relation is kept
    ''' only as a Guid here, not as an object reference, so lookups by it run against this indexed
    ''' column.
    ''' </summary>
    <DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "OidPracPomeru", "Oid prac.pomeru")>
    <Indexed> Public Property OidPracPomeru As Guid
        Get
            OidPracPomeru = _oidPracPomeru
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(OidPracPomeru), _oidPracPomeru, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "HS", "HS")>
    Public Property HS As tHS
        Get
            HS = _hs
        End Get
        Set(value As tHS)
            SetPropertyValue(NameOf(HS), _hs, value)
        End Set
    End Property

    ''' <summary>
    ''' The saldo carries no display or grid attributes. OnChanged flags it through SetModified
    ''' whenever Datum changes.
    ''' </summary>
    Public Property Saldo As tSaldo
        Get
            Saldo = _saldo
        End Get
        Set
            SetPropertyValue(NameOf(Saldo), _saldo, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Exclude)>
    <DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "DruhPamUhrady", "Druh PAM úhrady")>
    Public Property DruhPamUhrady As enumDruhPamUhrady
        Get
            DruhPamUhrady = _druhPamUhrady
        End Get
        Set
            SetPropertyValue(NameOf(DruhPamUhrady), _druhPamUhrady, Value)
        End Set
    End Property
#End Region

    <DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' This value is computed and not stored. Each read builds a fresh generator and payment
    ''' record, and returns a new image, or Nothing when the guards below stop it.
    ''' </summary>
    <NonPersistent()>
    Public ReadOnly Property ObrazokQR As Image
        Get
            Dim res As Image = Nothing
            ' The generator gets the application data and a flag from the global settings. It is
            ' created before the guards run, so it is built even on reads that return Nothing.
            Dim generator As New PayNordeVio(AplikaciaDataEcoSun, AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PouzitStarySposobPayNordeVio)
            Dim platba As New Global.ObneDor.Fw.Data.NordeVio.Platba
            Dim kodMeny As String = String.Empty
            ' With no target account there is no IBAN or BIC to encode, so no image is produced.
            If BankovyUcetKam Is Nothing Then Return Nothing

            ' Only positive amounts produce a code. For example, Ciastka 0 or -15.50 returns
            ' Nothing, and 15.50 continues.
            If Ciastka <= 0 Then Return Nothing

            ' The currency code comes from Mena only when a currency is set. Otherwise kodMeny
            ' keeps its initial String.Empty.
            If Me.Mena IsNot Nothing Then kodMeny = Me.Mena.KodMeny
            Dim suma = Ciastka
            kodMeny.IfEmpty("EUR")
            ' The account supplies IBAN and BIC, and this item supplies the amount, currency and
            ' the variable, constant and specific symbols. Poznamka is used as the payment note,
            ' while Ucel is not passed.
            platba.IBAN = BankovyUcetKam.IBAN
            platba.BIC = BankovyUcetKam.Swift
            platba.Suma = suma
            platba.Mena = kodMeny
            platba.VariabilnySymbol = VariabilnySymbol
            platba.KonstantnySymbol = KonstantnySymbol
            platba.SpecifickySymbol = SpecifickySymbol
            platba.Poznamka = Poznamka
            ' The recipient name is chosen in order. With Kmen set, a non-empty NazovBankovehoUctu
            ' wins, otherwise Kmen.CeleMenoBezFunkcie is used. Without Kmen, the organization's
            ' Nazov is taken. For example, an account with Kmen set and an empty account name uses
            ' the full name from Kmen.
            If BankovyUcetKam.Kmen IsNot Nothing Then
                If String.IsNullOrEmpty(BankovyUcetKam.NazovBankovehoUctu) Then
                    platba.MenoPrijemcu = BankovyUcetKam.Kmen.CeleMenoBezFunkcie
                Else
                    platba.MenoPrijemcu = BankovyUcetKam.NazovBankovehoUctu
                End If
            Else
                ' The null-conditional operator leaves MenoPrijemcu as Nothing when the account
                ' has no organization, instead of throwing.
                platba.MenoPrijemcu = BankovyUcetKam.Organizacia?.Nazov
            End If
            ' All payment data is assembled before this call, and rendering the image is left
            ' entirely to the generator.
            res = generator.ObrazokQR(platba)
            Return res
        End Get
    End Property

#Region "Public Properties"
    Private _PrikazHlavicka As tPrikazHlavicka
    ''' <summary>
    ''' XPO pairs this reference with the collection on tPrikazHlavicka that carries the same
    ''' association name. Setting the property therefore also places the item in that header's
    ''' collection.
    ''' </summary>
    <Association("PrikazHlavicka-PrikazPolozky")>
    <DXDisplayName(GetType(tPrikazPolozka), "EcoSunDataRes", "Pro_tPrikazPolozka_PrikazHlavicka_PrikazHlavicka_Caption", "Príkaz hlavička")>
    <ShowInGrid(InGrid.Exclude)>
    Public Property PrikazHlavicka As tPrikazHlavicka
        Get
            PrikazHlavicka = _PrikazHlavicka
        End Get
        Set(ByVal value As tPrikazHlavicka)
            SetPropertyValue(Of tPrikazHlavicka)(NameOf(PrikazHlavicka), _PrikazHlavicka, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' XPO calls this from SetPropertyValue after the field has been written. The property getters
    ''' used inside therefore already return the new values.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' With application logic switched off, only the base handling runs. The header total and
        ' the saldo are then left untouched by this change.
        If AplikacnaLogikaVypnuta Then MyBase.OnChanged(propertyName, oldValue, newValue) : Exit Sub
        If propertyName = NameOf(Ciastka) Then
            ' The values arrive boxed as Decimal, and Equals compares them by value. Setting 10.00
            ' over 10.0 counts as no change, so no recalculation or EndEdit happens.
            If newValue.Equals(oldValue) = False Then
                ' The header total is recomputed only when this item is attached to a header.
                ' EndEdit still runs for a detached item.
                If PrikazHlavicka IsNot Nothing Then
                    PrikazHlavicka.VyratajSumuPoloziek()
                End If
                EndEdit()
            End If

        End If
        ' Unlike the amount branch, this one does not compare the old and new dates. Any change
        ' notification for Datum flags the saldo and calls EndEdit.
        If propertyName = NameOf(Datum) Then
            If Saldo IsNot Nothing Then
                Saldo.SetModified()
            End If
            EndEdit()
        End If
        ' The base handler runs last, after the header total and the saldo flag have been updated.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

#Region "Fields"
    ''' <summary>
    ''' The instance is created lazily on the first read and is then shared by all callers.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As tPrikazPolozka.FieldsClass
        Get
            If (Object.ReferenceEquals(_Fields, Nothing)) Then
                _Fields = New tPrikazPolozka.FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As tPrikazPolozka.FieldsClass

    ''' <summary>
    ''' Each property returns a new FieldsClass whose path GetNestedName builds from the parent
    ''' prefix and the field name. tPrikazPolozka.Fields.Ciastka gives the path "Ciastka". Reached
    ''' through a reference whose own path is "Polozka", the same call gives "Polozka.Ciastka".
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The name given here becomes the prefix that GetNestedName adds to every deeper path.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public Const NeVyhovujeFieldName As String = "NeVyhovuje"
        Public ReadOnly Property NeVyhovuje() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.NeVyhovujeFieldName))
            End Get
        End Property
        Public Const CisloFieldName As String = "Cislo"
        Public ReadOnly Property Cislo() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.CisloFieldName))
            End Get
        End Property
        Public Const PoznamkaFieldName As String = "Poznamka"
        Public ReadOnly Property Poznamka() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.PoznamkaFieldName))
            End Get
        End Property
        Public Const UcelFieldName As String = "Ucel"
        Public ReadOnly Property Ucel() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.UcelFieldName))
            End Get
        End Property
        Public Const BankovyUcetKamFieldName As String = "BankovyUcetKam"
        ''' <summary>
        ''' This returns the account's own field class, so paths can continue into tBankovyUcet, as
        ''' in "BankovyUcetKam.IBAN".
        ''' </summary>
        Public ReadOnly Property BankovyUcetKam() As tBankovyUcet.FieldsClass
            Get
                Return New tBankovyUcet.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.BankovyUcetKamFieldName))
            End Get
        End Property
        Public Const ZadaneRucneFieldName As String = "ZadaneRucne"
        Public ReadOnly Property ZadaneRucne() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.ZadaneRucneFieldName))
            End Get
        End Property
        Public Const DatumFieldName As String = "Datum"
        Public ReadOnly Property Datum() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.DatumFieldName))
            End Get
        End Property
        Public Const SpecifickySymbolFieldName As String = "SpecifickySymbol"
        Public ReadOnly Property SpecifickySymbol() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.SpecifickySymbolFieldName))
            End Get
        End Property
        Public Const KonstantnySymbolFieldName As String = "KonstantnySymbol"
        Public ReadOnly Property KonstantnySymbol() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.KonstantnySymbolFieldName))
            End Get
        End Property
        Public Const VariabilnySymbolFieldName As String = "VariabilnySymbol"
        Public ReadOnly Property VariabilnySymbol() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.VariabilnySymbolFieldName))
            End Get
        End Property
        Public Const CiastkaFieldName As String = "Ciastka"
        Public ReadOnly Property Ciastka() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.CiastkaFieldName))
            End Get
        End Property
        Public Const MenaFieldName As String = "Mena"
        ''' <summary>
        ''' Only the base XPObjectBase field class is returned here, so this path can be extended
        ''' only with the members that base class defines.
        ''' </summary>
        Public ReadOnly Property Mena() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.MenaFieldName))
            End Get
        End Property

        Public Const PrikazHlavickaFieldName As String = "PrikazHlavicka"

        ''' <summary>
        ''' The header reference is exposed with the base field class too, so typed paths into
        ''' tPrikazHlavicka members cannot be chained from here.
        ''' </summary>
        Public ReadOnly Property PrikazHlavicka() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.PrikazHlavickaFieldName))
            End Get
        End Property

        Public Const PopisChybyFieldName As String = "PopisChyby"
        Public ReadOnly Property PopisChyby() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.PopisChybyFieldName))
            End Get
        End Property
        Public Const MesiacFieldName As String = "Mesiac"
        Public ReadOnly Property Mesiac() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.MesiacFieldName))
            End Get
        End Property

        Public Const OidPracPomeruFieldName As String = "OidPracPomeru"
        Public ReadOnly Property OidPracPomeru() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.OidPracPomeruFieldName))
            End Get
        End Property
        Public Const RokFieldName As String = "Rok"
        Public ReadOnly Property Rok() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.RokFieldName))
            End Get
        End Property
        Public Const ZamestnanecMenoFieldName As String = "ZamestnanecMeno"
        Public ReadOnly Property ZamestnanecMeno() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.ZamestnanecMenoFieldName))
            End Get
        End Property
        Public Const DruhPamUhradyFieldName As String = "DruhPamUhrady"

        ''' <summary>
        ''' Like the other entries, this builds a fresh object on every read. Comparing two results
        ''' by reference never shows them equal, even when their paths match.
        ''' </summary>
        Public ReadOnly Property DruhPamUhrady() As tPrikazPolozka.FieldsClass
            Get
                Return New tPrikazPolozka.FieldsClass(GetNestedName(tPrikazPolozka.FieldsClass.DruhPamUhradyFieldName))
            End Get
        End Property

    End Class
#End Region

End Class
