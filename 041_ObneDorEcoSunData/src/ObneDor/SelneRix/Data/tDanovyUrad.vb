' Stores a tOrganizacia subtype, mapped into its parent's table, that holds an OUD, a responsible
' tOsoba, two storage path strings and four tBankovyUcet references, each with its own symbol
' strings. When OUD is set to a non-empty value and AplikacnaLogikaVypnuta is false, OnChanged
' calls VygenerujUcty, which fills all four accounts and their constant symbols. VygenerujUcty
' gets each account from DajBankovyUcet. That method finds or creates an entry in the inherited
' BankoveUcty collection, matched by PredCisloUctu, so the accounts live in that collection and
' the properties here only point at them.
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data

<Aplikacia(CType(15, eAplikaciaTyp)),
 MapInheritance(MapInheritanceType.ParentTable),
 TypTabulky(CType(1, TypTabulkyAttribute.Ciselnik)), NazovTabulky("Daňový úrad", "Daňové úrady")>
Public Class tDanovyUrad
    Inherits tOrganizacia

    ''' <summary>
    ''' One value is shared by every instance rather than kept per record, and NonPersistent keeps
    ''' XPO from mapping these Type slots to columns.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    ''' <summary>
    ''' These are backing fields. Every setter goes through SetPropertyValue, so XPO records the
    ''' change and OnChanged runs with the property name.
    ''' </summary>
    Private _OUD As String
    Private _zodpovednaOsoba As tOsoba
    Private _CestaNaUlozenieMesPrehl As String
    Private _CestaNaUlozenieDanPrehl As String
    Private _ucetZavislaCinnost As tBankovyUcet
    Private _variabilnyZavisla As String
    Private _konstantnyZavisla As String
    Private _specifickyZavisla As String
    Private _ucetDPH As tBankovyUcet
    Private _konstantnyDPH As String
    Private _UcetDPPO As tBankovyUcet
    Private _konstantnyDPPOPreddavky As String
    Private _konstantnyDPPOVyuctovanie As String
    Private _UcetDzMV As tBankovyUcet
    Private _konstantnyDzMVPreddavky As String
    Private _konstantnyDzMVVyuctovanie As String

    Public Sub New(ByVal session As UnitOfWorkSelneRix)
        MyBase.New(session)
    End Sub

    <ShowInGrid(InGrid.No), DXDisplayName(GetType(tDanovyUrad), "SelneRixDataRes", "OUD", "Osobný účet daňovníka")>
    Public Property OUD As String
        Get
            Return _OUD
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OUD", _OUD, value)
        End Set
    End Property

    <ShowInGrid(InGrid.No), DXDisplayName(GetType(tDanovyUrad), "SelneRixDataRes", "ZodpovednaOsoba", "Zodpovedná osoba")>
    Public Property ZodpovednaOsoba As tOsoba
        Get
            Return _zodpovednaOsoba
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue(Of tOsoba)("ZodpovednaOsoba", _zodpovednaOsoba, value)
        End Set
    End Property

    <DevExpress.Xpo.Size(255), ShowInGrid(InGrid.No), DXDisplayName(GetType(tDanovyUrad), "SelneRixDataRes", "CestaNaUlozenieMesPrehl", "Cesta na uloženie mes.prehl.")>
    Public Property CestaNaUlozenieMesPrehl As String
        Get
            Return _CestaNaUlozenieMesPrehl
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CestaNaUlozenieMesPrehl", _CestaNaUlozenieMesPrehl, value)
        End Set
    End Property

    <DevExpress.Xpo.Size(255), ShowInGrid(InGrid.No), DXDisplayName(GetType(tDanovyUrad), "SelneRixDataRes", "CestaNaUlozenieDanPrehl", "Cesta na uloženie daňových prehľadov")>
    Public Property CestaNaUlozenieDanPrehl As String
        Get
            Return _CestaNaUlozenieDanPrehl
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CestaNaUlozenieDanPrehl", _CestaNaUlozenieDanPrehl, value)
        End Set
    End Property

    <ShowInGrid(InGrid.No), DXDisplayName(GetType(tDanovyUrad), "SelneRixDataRes", "UcetZavislaCinnost", "Účet závislá činnosť")>
    Public Property UcetZavislaCinnost As tBankovyUcet
        Get
            Return _ucetZavislaCinnost
        End Get
        Set(ByVal value As tBankovyUcet)
            SetPropertyValue(Of tBankovyUcet)("UcetZavislaCinnost", _ucetZavislaCinnost, value)
        End Set
    End Property

    <ShowInGrid(InGrid.No), DXDisplayName(GetType(tDanovyUrad), "SelneRixDataRes", "VariabilnyZavisla", "Variabilný symbol ZČ")>
    Public Property VariabilnyZavisla As String
        Get
            Return _variabilnyZavisla
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("VariabilnyZavisla", _variabilnyZavisla, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(10) limits the KS columns to ten characters. The values VygenerujUcty writes are four
    ''' characters long.
    ''' </summary>
    <ShowInGrid(InGrid.No), DXDisplayName(GetType(tDanovyUrad), "SelneRixDataRes", "KonstantnyZavisla", "KS ZČ"), DevExpress.Xpo.Size(10)>
    Public Property KonstantnyZavisla As String
        Get
            Return _konstantnyZavisla
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KonstantnyZavisla", _konstantnyZavisla, value)
        End Set
    End Property

    <ShowInGrid(InGrid.No), DXDisplayName(GetType(tDanovyUrad), "SelneRixDataRes", "SpecifickyZavisla", "Špecifický symbol ZČ")>
    Public Property SpecifickyZavisla As String
        Get
            Return _specifickyZavisla
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SpecifickyZavisla", _specifickyZavisla, value)
        End Set
    End Property

    <ShowInGrid(InGrid.No), DXDisplayName(GetType(tDanovyUrad), "SelneRixDataRes", "UcetDPH", "Účet DPH")>
    Public Property UcetDPH As tBankovyUcet
        Get
            Return _ucetDPH
        End Get
        Set(ByVal value As tBankovyUcet)
            SetPropertyValue(Of tBankovyUcet)("UcetDPH", _ucetDPH, value)
        End Set
    End Property

    <ShowInGrid(InGrid.No), DXDisplayName(GetType(tDanovyUrad), "SelneRixDataRes", "KonstantnyDPH", "KS DPH"), DevExpress.Xpo.Size(10)>
    Public Property KonstantnyDPH As String
        Get
            Return _konstantnyDPH
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KonstantnyDPH", _konstantnyDPH, value)
        End Set
    End Property

    ''' <summary>
    ''' UcetDPPO and UcetDzMV, with their symbol properties below, carry no grid or display-name
    ''' attributes, unlike the accounts above. VygenerujUcty still fills them the same way.
    ''' </summary>
    Public Property UcetDPPO As tBankovyUcet
        Get
            Return _UcetDPPO
        End Get
        Set(ByVal value As tBankovyUcet)
            SetPropertyValue(Of tBankovyUcet)("UcetDPPO", _UcetDPPO, value)
        End Set
    End Property

    <DevExpress.Xpo.Size(10)>
    Public Property KonstantnyDPPOPreddavky As String
        Get
            Return _konstantnyDPPOPreddavky
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KonstantnyDPPOPreddavky", _konstantnyDPPOPreddavky, value)
        End Set
    End Property

    <DevExpress.Xpo.Size(10)>
    Public Property KonstantnyDPPOVyuctovanie As String
        Get
            Return _konstantnyDPPOVyuctovanie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KonstantnyDPPOVyuctovanie", _konstantnyDPPOVyuctovanie, value)
        End Set
    End Property

    Public Property UcetDzMV As tBankovyUcet
        Get
            Return _UcetDzMV
        End Get
        Set(ByVal value As tBankovyUcet)
            SetPropertyValue(Of tBankovyUcet)("UcetDzMV", _UcetDzMV, value)
        End Set
    End Property

    <DevExpress.Xpo.Size(10)>
    Public Property KonstantnyDzMVPreddavky As String
        Get
            Return _konstantnyDzMVPreddavky
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KonstantnyDzMVPreddavky", _konstantnyDzMVPreddavky, value)
        End Set
    End Property

    <DevExpress.Xpo.Size(10)>
    Public Property KonstantnyDzMVVyuctovanie As String
        Get
            Return _konstantnyDzMVVyuctovanie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KonstantnyDzMVVyuctovanie", _konstantnyDzMVVyuctovanie, value)
        End Set
    End Property

    ''' <summary>
    ''' The log text is just the inherited Nazov, so two offices with the same name produce
    ''' identical log entries.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    ''' <summary>
    ''' The base handler runs first, so change notification happens even when generation is skipped.
    ''' The setters called inside VygenerujUcty re-enter this method with other property names,
    ''' which fall through, so generation does not recurse. Setting OUD to Nothing or to an empty
    ''' string leaves the accounts generated earlier unchanged.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then Return
        If propertyName = "OUD" Then
            If newValue IsNot Nothing AndAlso Not newValue.ToString().IsEmpty() Then
                VygenerujUcty()
                ' Ends the current edit once all generated values are in place.
                Me.EndEdit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Assigns the four accounts in a fixed order, each with bank code 8180 and its own prefix,
    ''' then sets the constant symbols. DajBankovyUcet matches on these prefix literals, so changing
    ''' one makes the next run create a new account instead of updating the old one.
    ''' </summary>
    Public Sub VygenerujUcty()
        UcetDPPO = DajBankovyUcet(OUD, "8180", "500224")
        KonstantnyDPPOPreddavky = "1144"
        KonstantnyDPPOVyuctovanie = "1744"
        UcetDPH = DajBankovyUcet(OUD, "8180", "500240")
        KonstantnyDPH = "1144"
        ' VariabilnyZavisla and SpecifickyZavisla are not set here and keep whatever value they
        ' already had.
        UcetZavislaCinnost = DajBankovyUcet(OUD, "8180", "500259")
        KonstantnyZavisla = "1144"
        UcetDzMV = DajBankovyUcet(OUD, "8180", "501163")
        KonstantnyDzMVPreddavky = "1144"
        KonstantnyDzMVVyuctovanie = "1744"
    End Sub

    ''' <summary>
    ''' Finds the account in BankoveUcty whose PredCisloUctu equals pc, or creates one and adds it
    ''' to that same collection. It then overwrites the bank, number, prefix and IBAN. Matching uses
    ''' the prefix only, so if OUD changes from A to B, the account with prefix 500224 is reused and
    ''' its CisloUctu becomes B; no second account is added.
    ''' </summary>
    Public Function DajBankovyUcet(ByVal cislouctu As String, ByVal stpokl As String, ByVal pc As String) As tBankovyUcet
        Dim ucet As tBankovyUcet = DirectCast(BankoveUcty.NajdiObjekt(CriteriaOperator.Parse("PredCisloUctu=?", pc)), tBankovyUcet)
        If ucet Is Nothing Then
            ucet = New tBankovyUcet(Uow)
            CType(BankoveUcty, XPCollection).Add(ucet)
        End If
        ' stpokl is looked up as the Kod of a tBankovyUstav in the same unit of work. The IBAN
        ' step below reads Kod and SWIFT from this result.
        ucet.BankUstav = DataSpolFun.GetObject(Of tBankovyUstav)("Kod", stpokl, Uow, False)
        ucet.CisloUctu = cislouctu
        ucet.PredCisloUctu = pc
        ' The IBAN is computed last because it depends on the prefix, number and bank set just
        ' above.
        ucet.IBAN = IbanUctu.VratIbanUctuSK(ucet.PredCisloUctu, ucet.CisloUctu, ucet.BankUstav.Kod, False, ucet.BankUstav.SWIFT)
        Return ucet
    End Function
End Class

End Namespace
