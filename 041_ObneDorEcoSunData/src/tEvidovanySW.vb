' Defines the persisted record of software registered for an organization, the group that supplies
' a default percentage, a plain field-only copy of the record, and the validator that checks the
' record. Every property setter goes through SetPropertyValue, which reaches OnChanged, where
' Cena, PercentoUP, CenaUP and SkupinaSW recalculate one another. A shared BeziPrepocet flag stops
' these recalculations from feeding back into each other. Constructing a tEvidovanySW attaches a
' tEvidovanySWValidator, whose two rules require a reason and a description once the record is
' marked Vyradeny.
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata

<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<NazovTabulky("EvidovanySW", "EvidovanySW")>
Public Class tEvidovanySW
    Inherits XPObjectObneDor
    ''' <summary>
    ''' These are Shared, so all instances share one value, and NonPersistent, so XPO maps no column
    ''' for them.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As System.Type
    <NonPersistent()> Public Shared GridForm As System.Type

    Private _organizacia As tOrganizacia
    Private _idProgram As String
    Private _pocetZam As Integer
    Private _pocetLAN As Integer
    Private _uctovna As Boolean
    Private _nazov As String
    Private _skratka As String
    Private _druh As String
    Private _skupinaSW As tEswSkupina
    Private _kartaUpOid As Guid
    Private _cena As Decimal
    Private _cenaUP As Decimal
    Private _nakupUP As Decimal
    Private _cenaUPold As Decimal
    Private _datumNadobudnutia As Date
    Private _cisloZmluvy As String
    Private _datumVyradenia As Date
    Private _dovodVyradenia As eDovodVyradeniaESW
    Private _popisVyradenia As String
    Private _uP As Boolean
    Private _podpora As Boolean
    Private _negenerovatUP As Boolean
    Private _vyradeny As Boolean
    Private _serioveCislo As String
    Private _dKP As String
    Private _technik As String
    Private _poznamka As String
    Private _stav As Integer
    Private _percentoUP As Decimal
    Private _pouzitPercentoUP As Boolean
    Private _pouzitCenu As Boolean
    Private _kvartal As eEswKvartal
    Private _skratkaUP As String
    Private _obdobie As Integer

    ''' <summary>
    ''' Each new instance gets its own tEvidovanySWValidator, registered through ValidatorGlobal and
    ''' then bound to this object with InitValidator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        Dim v As ValidatorBase = ValidatorGlobal.PridajValidator(New tEvidovanySWValidator)
        Me.InitValidator(v)
    End Sub

    ''' <summary>
    ''' The association name links this reference to the collection end declared under the same name
    ''' on the other class.
    ''' </summary>
    <Association("Kontakt-ESW")>
    <ShowInGrid(InGrid.Automaticky)>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue("Organizacia", _organizacia, value)
        End Set
    End Property

    ''' <summary>
    ''' Limited to 10 characters and indexed, so lookups by program ID can use the index.
    ''' </summary>
    <Size(10)>
    <ShowInGrid()>
    <Indexed()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "IdProgram", "ID program")>
    Public Property IdProgram As String
        Get
            Return _idProgram
        End Get
        Set(ByVal value As String)
            SetPropertyValue("IdProgram", _idProgram, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "PocetZam", "Počet zam.")>
    Public Property PocetZam As Integer
        Get
            Return _pocetZam
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PocetZam", _pocetZam, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "PocetLAN", "Počet LAN")>
    Public Property PocetLAN As Integer
        Get
            Return _pocetLAN
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PocetLAN", _pocetLAN, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "Uctovna", "Účtovná")>
    Public Property Uctovna As Boolean
        Get
            Return _uctovna
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Uctovna", _uctovna, value)
        End Set
    End Property

    <Size(255)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property

    <Size(100)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "Skratka", "Skratka")>
    Public Property Skratka As String
        Get
            Return _skratka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Skratka", _skratka, value)
        End Set
    End Property

    ''' <summary>
    ''' The column holds a single character.
    ''' </summary>
    <Size(1)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "Druh", "Druh")>
    Public Property Druh As String
        Get
            Return _druh
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Druh", _druh, value)
        End Set
    End Property

    <Size(5)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "Skupina", "Skupina")>
    Public Property SkupinaSW As tEswSkupina
        Get
            Return _skupinaSW
        End Get
        Set(ByVal value As tEswSkupina)
            SetPropertyValue("SkupinaSW", _skupinaSW, value)
        End Set
    End Property

    ''' <summary>
    ''' Only the Guid is kept here, not an object reference, so XPO does not load or check the
    ''' related card.
    ''' </summary>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "KartaUP", "Karta UP")>
    Public Property KartaUpOid As Guid
        Get
            Return _kartaUpOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("KartaUpOid", _kartaUpOid, value)
        End Set
    End Property

    ''' <summary>
    ''' A change here recalculates CenaUP from Cena and PercentoUP in OnChanged.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "Cena", "Cena")>
    Public Property Cena As Decimal
        Get
            Return _cena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Cena", _cena, value)
        End Set
    End Property

    ''' <summary>
    ''' Setting this by hand recalculates PercentoUP from Cena, unless the value was itself produced
    ''' by PrepocetCenyUP.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "CenaUP", "Cena UP")>
    Public Property CenaUP As Decimal
        Get
            Return _cenaUP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaUP", _cenaUP, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "NakupUP", "Nákup UP")>
    Public Property NakupUP As Decimal
        Get
            Return _nakupUP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("NakupUP", _nakupUP, value)
        End Set
    End Property

    ''' <summary>
    ''' Not stored; XPO evaluates the expression against the current values, so CenaUP 120 and
    ''' NakupUP 80 give 40. Because it is a PersistentAlias, the expression can also be used in
    ''' criteria and sorting.
    ''' </summary>
    <PersistentAlias("CenaUP-NakupUP")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "MarzaUP", "Marža UP")>
    Public ReadOnly Property MarzaUP As Decimal
        Get
            Return CDec(EvaluateAlias("MarzaUP"))
        End Get
    End Property

    Public Property CenaUPold As Decimal
        Get
            Return _cenaUPold
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaUPold", _cenaUPold, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "DatumNadobudnutia", "Dátum nadobudnutia")>
    Public Property DatumNadobudnutia As DateTime
        Get
            Return _datumNadobudnutia
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("DatumNadobudnutia", _datumNadobudnutia, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Automaticky)>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "CisloZmluvy", "Číslo zmluvy")>
    Public Property CisloZmluvy As String
        Get
            Return _cisloZmluvy
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CisloZmluvy", _cisloZmluvy, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "DatumVyradenia", "Dátum vyradenia")>
    Public Property DatumVyradenia As DateTime
        Get
            Return _datumVyradenia
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("DatumVyradenia", _datumVyradenia, value)
        End Set
    End Property

    <HromadnaZmenaPovolena()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "DovodVyradenia", "Dôvod vyradenia")>
    Public Property DovodVyradenia As eDovodVyradeniaESW
        Get
            Return _dovodVyradenia
        End Get
        Set(ByVal value As eDovodVyradeniaESW)
            SetPropertyValue("DovodVyradenia", _dovodVyradenia, value)
        End Set
    End Property

    <HromadnaZmenaPovolena()>
    <ShowInGrid(InGrid.Automaticky)>
    <Size(255)>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "PopisVyradenia", "Popis vyradenia")>
    Public Property PopisVyradenia As String
        Get
            Return _popisVyradenia
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PopisVyradenia", _popisVyradenia, value)
        End Set
    End Property

    <HromadnaZmenaPovolena()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "UP", "UP")>
    Public Property UP As Boolean
        Get
            Return _uP
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("UP", _uP, value)
        End Set
    End Property

    <HromadnaZmenaPovolena()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "Podpora", "Podpora")>
    Public Property Podpora As Boolean
        Get
            Return _podpora
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Podpora", _podpora, value)
        End Set
    End Property

    <HromadnaZmenaPovolena()>
    Public Property NegenerovatUP As Boolean
        Get
            Return _negenerovatUP
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("NegenerovatUP", _negenerovatUP, value)
        End Set
    End Property

    <HromadnaZmenaPovolena()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "Vyradeny", "Vyradený")>
    Public Property Vyradeny As Boolean
        Get
            Return _vyradeny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Vyradeny", _vyradeny, value)
        End Set
    End Property

    <Size(30)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "SerioveCislo", "Sériové číslo")>
    Public Property SerioveCislo As String
        Get
            Return _serioveCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SerioveCislo", _serioveCislo, value)
        End Set
    End Property

    <Size(20)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "DKP", "DKP")>
    Public Property DKP As String
        Get
            Return _dKP
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DKP", _dKP, value)
        End Set
    End Property

    <Size(100)>
    <ShowInGrid(InGrid.Automaticky)>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "Technik", "Technik")>
    Public Property Technik As String
        Get
            Return _technik
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Technik", _technik, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited size maps to a large text column instead of a fixed length.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Poznamka", _poznamka, value)
        End Set
    End Property

    <HromadnaZmenaPovolena()>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "Stav", "Stav")>
    Public Property Stav As Integer
        Get
            Return _stav
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Stav", _stav, value)
        End Set
    End Property

    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "PercentoUP", "% UP")>
    Public Property PercentoUP As Decimal
        Get
            Return _percentoUP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PercentoUP", _percentoUP, value)
        End Set
    End Property

    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "PouzitPercentoUP", "Použiť % UP")>
    Public Property PouzitPercentoUP As Boolean
        Get
            Return _pouzitPercentoUP
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PouzitPercentoUP", _pouzitPercentoUP, value)
        End Set
    End Property

    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "PouzitCenu", "Použiť cenu")>
    Public Property PouzitCenu As Boolean
        Get
            Return _pouzitCenu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PouzitCenu", _pouzitCenu, value)
        End Set
    End Property

    <HromadnaZmenaPovolena()>
    Public Property Kvartal As eEswKvartal
        Get
            Return _kvartal
        End Get
        Set(ByVal value As eEswKvartal)
            SetPropertyValue("Kvartal", _kvartal, value)
        End Set
    End Property

    <Size(100)>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "SkratkaUP", "Skratka UP")>
    Public Property SkratkaUP As String
        Get
            Return _skratkaUP
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SkratkaUP", _skratkaUP, value)
        End Set
    End Property

    Public Property Obdobie As Integer
        Get
            Return _obdobie
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Obdobie", _obdobie, value)
        End Set
    End Property

    ''' <summary>
    ''' Always empty, so this object adds no text to the log string.
    ''' </summary>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Guards against re-entry: while one recalculation runs, the change it causes is not
    ''' recalculated back. Without it, CenaUP and PercentoUP would keep setting each other, and
    ''' rounding would drift the value the user entered.
    ''' </summary>
    Private BeziPrepocet As Boolean = False

    ''' <summary>
    ''' The base handler runs first. When AplikacnaLogikaVypnuta is set, no field is recalculated
    ''' and changes are kept as they are.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        If AplikacnaLogikaVypnuta Then
            Return
        End If

        ' With Cena 1000 and PercentoUP 15, CenaUP becomes 150. The CenaUP change that follows
        ' finds BeziPrepocet set and leaves PercentoUP as it is.
        If propertyName = "Cena" Then
            PrepocetCenyUP()
        ElseIf propertyName = "PercentoUP" Then
            PrepocetCenyUP()
        ElseIf propertyName = "CenaUP" Then
            ' A Cena of zero would divide by zero, so in that case PercentoUP keeps its old value.
            ' With Cena 1000 and CenaUP 125 entered, PercentoUP becomes 12.5. The PercentoUP
            ' change then reaches PrepocetCenyUP, which returns at once because the flag is set,
            ' so the entered 125 is not replaced by a rounded value.
            If Not BeziPrepocet AndAlso Cena <> 0 Then
                BeziPrepocet = True
                PercentoUP = CenaUP / Cena * 100
                BeziPrepocet = False
                ' Closes the pending edit on the object after the recalculated value has been
                ' written.
                DirectCast(Me, XPBaseObject).EndEdit()
            End If
        ElseIf propertyName = "SkupinaSW" Then
            ' Clearing the group leaves PercentoUP unchanged. Copying the group's percentage goes
            ' through the PercentoUP setter, so CenaUP is recalculated as well. For example, a
            ' group at 20 with Cena 500 gives CenaUP 100.
            If SkupinaSW IsNot Nothing Then
                PercentoUP = SkupinaSW.PercentoUP
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rounds to whole units with Math.Round's default midpoint rule, which rounds to the even
    ''' number. For example, Cena 25 at 10 gives 2.5, which becomes 2. Setting BeziPrepocet first
    ''' stops the resulting CenaUP change from recomputing PercentoUP.
    ''' </summary>
    Private Sub PrepocetCenyUP()
        If Not BeziPrepocet Then
            BeziPrepocet = True
            CenaUP = Math.Round(Cena * PercentoUP / 100, 0)
            BeziPrepocet = False
            DirectCast(Me, XPBaseObject).EndEdit()
        End If
    End Sub
End Class

''' <summary>
''' A named group whose PercentoUP is copied into tEvidovanySW when the group is assigned to it.
''' Changing the group later does not update records that already use it.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<NazovTabulky("EvidovanySW", "EvidovanySW")>
Public Class tEswSkupina
    Inherits XPObjectObneDor
    <NonPersistent()> Public Shared EditForm As System.Type
    <NonPersistent()> Public Shared GridForm As System.Type

    Private _nazov As String
    Private _percentoUP As Decimal

    ''' <summary>
    ''' Unlike tEvidovanySW, this constructor attaches no validator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Size(100)>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Takes its caption from the same resource entry as tEvidovanySW.PercentoUP.
    ''' </summary>
    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "PercentoUP", "% UP")>
    Public Property PercentoUP As Decimal
        Get
            Return _percentoUP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PercentoUP", _percentoUP, value)
        End Set
    End Property

    <DXDisplayName(GetType(tEvidovanySW), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class

''' <summary>
''' Holds record values as plain public fields, with no persistence or change notification, so
''' assigning them runs none of tEvidovanySW's recalculation. Skupina is kept as a string rather
''' than a tEswSkupina reference.
''' </summary>
Public Class TempEvidovanySW
    Public EswID As String
    Public IdProgram As String
    Public PocetZam As Integer
    Public PocetLAN As Integer
    Public Uctovna As Boolean
    Public PouzitPercentoUP As Boolean
    Public PouzitCenu As Boolean
    Public Nazov As String
    Public Skratka As String
    Public SkratkaUP As String
    Public Obdobie As Integer
    Public Druh As String
    Public Skupina As String
    Public Cena As Decimal
    Public CenaUP As Decimal
    Public PercentoUP As Decimal
    Public DatumNadobudnutia As Date
    Public CisloZmluvy As String
    Public DatumVyradenia As Date
    Public DovodVyradenia As eDovodVyradeniaESW
    Public PopisVyradenia As String
    Public UP As Boolean
    Public Podpora As Boolean
    Public Vyradeny As Boolean
    Public SerioveCislo As String
    Public DKP As String
    Public Technik As String
    Public Poznamka As String
    Public Stav As Integer
    Public z_r1 As String
End Class

''' <summary>
''' Collects the two rules that apply when a record is marked Vyradeny. Both report errors as
''' Critical.
''' </summary>
Public Class tEvidovanySWValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Each rule is added with this validator passed in alongside it.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        MyBase.PridajPravidlo(New ValidaciaDovodVyradenia, Me)
        MyBase.PridajPravidlo(New ValidaciaPopisVyradenia, Me)
    End Sub

    ''' <summary>
    ''' Fails only when Vyradeny is set and DovodVyradenia is still Neurčený. When the record is not
    ''' marked, any reason passes.
    ''' </summary>
    Public Class ValidaciaDovodVyradenia
        Inherits ValidacnePravidlo

        Public Sub New()
            ' Ties the rule's error to the DovodVyradenia property.
            Me.PropertyName = "DovodVyradenia"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Dôvod vyradenia musí byť zadaný"
            MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' The message and error type are set again on every call, so each check starts from
            ' the same default error.
            NastavDefaultChybu()

            ' DirectCast throws if the rule is applied to any type other than tEvidovanySW.
            Dim obj As tEvidovanySW = DirectCast(BussinessObjekt, tEvidovanySW)
            If obj.Vyradeny And obj.DovodVyradenia = eDovodVyradeniaESW.Neurčený Then
                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Fails when Vyradeny is set and PopisVyradenia is Nothing or empty. Text made only of spaces
    ''' still passes, because String.IsNullOrEmpty does not treat whitespace as empty.
    ''' </summary>
    Public Class ValidaciaPopisVyradenia
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "PopisVyradenia"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Popis vyradenia musí byť zadaný"
            MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim obj As tEvidovanySW = DirectCast(BussinessObjekt, tEvidovanySW)
            ' And evaluates both sides, which is harmless here because both are plain property
            ' reads.
            If obj.Vyradeny And String.IsNullOrEmpty(obj.PopisVyradenia) Then
                Return False
            End If

            Return True
        End Function
    End Class
End Class
