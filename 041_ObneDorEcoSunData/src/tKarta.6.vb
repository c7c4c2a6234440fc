' Holds price levels 5 through 8 of tKarta, plus VAT, discount, component and scratch values, as
' properties on a partial class derived from XpoEcoSunStav. Stored values pass through XPO's
' SetPropertyValue, which writes the backing field and raises change notification under the string
' it is given. The markup figures for levels 6 to 8 are not stored: each read asks Katalog for
' them. In this part, the price, old price, validity and markup properties of levels 6 to 8 fulfil
' IOasisCeny, so code working through that interface reaches these same fields. Attributes on each
' member drive grid visibility, grouping under the Predajné Ceny captions, number formatting and a
' column permission check.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class tKarta
    Inherits XpoEcoSunStav

    Implements IOasisCeny

    ''' <summary>
    ''' Only the type and block flag of level 5 appear in this part, both grouped under the Cena 5
    ''' caption. Like every DruhCeny and Blokovana property here, neither implements an IOasisCeny
    ''' member.
    ''' </summary>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Predajné Ceny|Cena 5")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DruhCeny5", "Druh ceny N 5")>
    Public Property DruhCeny5Neviazana As eDruhCeny
        Get
            Return _druhCeny5Neviazana
        End Get
        Set(value As eDruhCeny)
            ' SetPropertyValue compares the new value with the field, assigns it and raises change
            ' notification named DruhCeny5Neviazana. Most setters below follow this pattern, each
            ' passing its own name string.
            SetPropertyValue(Of eDruhCeny)("DruhCeny5Neviazana", _druhCeny5Neviazana, value)
        End Set
    End Property

    ''' <summary>
    ''' Carries no ShowInGrid or OpravnenieStlpca attribute, unlike the price fields in the same
    ''' group.
    ''' </summary>
    <GroupField("Predajné Ceny|Cena 5")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Blokovana5", "Blokovaná cena N 5")>
    Public Property Blokovana5Neviazana As Boolean
        Get
            Return _blokovana5Neviazana
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Blokovana5Neviazana", _blokovana5Neviazana, value)
        End Set
    End Property

    ''' <summary>
    ''' Exposed as CenaDph6 but reported as changed under the name CenaDph6Neviazana. Anything that
    ''' tracks changes by name must therefore use that string.
    ''' </summary>
    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 6")>
    <FormatField(eFormatField.Suma)>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph6", "Cena N 6 s DPH")>
    Public Property CenaDph6 As Decimal Implements IOasisCeny.CenaDph6
        Get
            Return _cenaDph6Neviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CenaDph6Neviazana", _cenaDph6Neviazana, value)
        End Set
    End Property

    ''' <summary>
    ''' Net counterpart of CenaDph6. The two are separate stored fields and nothing here keeps them
    ''' in step, so changing one leaves the other as it was.
    ''' </summary>
    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 6")>
    <FormatField(eFormatField.Suma)>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph6", "Cena N 6 bez DPH")>
    Public Property CenaBezDph6 As Decimal Implements IOasisCeny.CenaBezDph6
        Get
            Return _cenaBezDph6Neviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CenaBezDph6Neviazana", _cenaBezDph6Neviazana, value)
        End Set
    End Property

    ''' <summary>
    ''' Marked Nekopirovat, as are the other S prices and the validity dates, while the current
    ''' prices and markups are not. This field is independent of CenaDph6, whose setter does not
    ''' touch it.
    ''' </summary>
    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 6")>
    <FormatField(eFormatField.Suma)>
    <Nekopirovat>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph6S", "Cena N 6 s DPH stará")>
    Public Property CenaDph6S As Decimal Implements IOasisCeny.CenaDph6S
        Get
            Return _CenaDph6SNeviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CenaDph6SNeviazana", _CenaDph6SNeviazana, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 6")>
    <FormatField(eFormatField.Suma)>
    <Nekopirovat>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph6S", "Cena N 6 bez DPH stará")>
    Public Property CenaBezDph6S As Decimal Implements IOasisCeny.CenaBezDph6S
        Get
            Return _CenaBezDph6SNeviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CenaBezDph6SNeviazana", _CenaBezDph6SNeviazana, value)
        End Set
    End Property

    ''' <summary>
    ''' Typed as Date, so it can never return Nothing; an unset value reads as the Date default.
    ''' </summary>
    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 6")>
    <Nekopirovat>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PlatnostCeny6", "Platnosť ceny N 6")>
    Public Property PlatnostCeny6 As Date Implements IOasisCeny.PlatnostCeny6
        Get
            Return _platnostCeny6Neviazana
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("PlatnostCeny6Neviazana", _platnostCeny6Neviazana, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored markup for level 6, kept apart from the two read-only markup properties that follow,
    ''' which are derived through Katalog on each read.
    ''' </summary>
    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 6")>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Prirazka6", "Prirážka N 6")>
    Public Property Prirazka6 As Decimal Implements IOasisCeny.Prirazka6
        Get
            Return _prirazka6Neviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Prirazka6Neviazana", _prirazka6Neviazana, value)
        End Set
    End Property

    ''' <summary>
    ''' Read-only and without a backing field. Each read asks Katalog for level 6 and passes this
    ''' card cast to XPObjectObneDor. Since nothing is stored, its value can shift with Katalog data
    ''' without this object raising any notification.
    ''' </summary>
    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 6")>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "AktualnaPrirazka6Neviazana", "Aktuálna prirážka N 6")>
    Public ReadOnly Property AktualnaPrirazka6Neviazana As Decimal
        Get
            Return Katalog.DajAktualnuPrirazku(6, CType(Me, XPObjectObneDor))
        End Get
    End Property

    ''' <summary>
    ''' Also derived on every read, but it passes Me without a cast. Its display name is registered
    ''' against tKatalog rather than tKarta, as is also done for DphSadzba and MnozstevnaZlavaId.
    ''' </summary>
    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 6")>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HodnotaPrirazky6", "Hodnota prirážky N 6")>
    Public ReadOnly Property HodnotaPrirazky6 As Decimal
        Get
            Return Katalog.DajHodnotuPrirazky(6, Me)
        End Get
    End Property

    ''' <summary>
    ''' Shown in the grid by default, while the level 6 prices and markups use InGrid.Nie.
    ''' </summary>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Predajné Ceny|Cena 6")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DruhCeny6", "Druh ceny N 6")>
    Public Property DruhCeny6Neviazana As eDruhCeny
        Get
            Return _druhCeny6Neviazana
        End Get
        Set(value As eDruhCeny)
            SetPropertyValue(Of eDruhCeny)("DruhCeny6Neviazana", _druhCeny6Neviazana, value)
        End Set
    End Property

    <GroupField("Predajné Ceny|Cena 6")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Blokovana6", "Blokovaná cena N 6")>
    Public Property Blokovana6Neviazana As Boolean
        Get
            Return _blokovana6Neviazana
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Blokovana6Neviazana", _blokovana6Neviazana, value)
        End Set
    End Property

    ''' <summary>
    ''' Level 7 repeats the level 6 layout field for field: stored prices with and without VAT,
    ''' their S counterparts, validity, stored markup, two Katalog-derived markups, type and block
    ''' flag.
    ''' </summary>
    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 7")>
    <FormatField(eFormatField.Suma)>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph7", "Cena N 7 s DPH")>
    Public Property CenaDph7 As Decimal Implements IOasisCeny.CenaDph7
        Get
            Return _cenaDph7Neviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CenaDph7Neviazana", _cenaDph7Neviazana, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 7")>
    <FormatField(eFormatField.Suma)>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph7", "Cena N 7 bez DPH")>
    Public Property CenaBezDph7 As Decimal Implements IOasisCeny.CenaBezDph7
        Get
            Return _cenaBezDph7Neviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CenaBezDph7Neviazana", _cenaBezDph7Neviazana, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 7")>
    <FormatField(eFormatField.Suma)>
    <Nekopirovat>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph7S", "Cena N 7 s DPH stará")>
    Public Property CenaDph7S As Decimal Implements IOasisCeny.CenaDph7S
        Get
            Return _CenaDph7SNeviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CenaDph7SNeviazana", _CenaDph7SNeviazana, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 7")>
    <FormatField(eFormatField.Suma)>
    <Nekopirovat>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph7S", "Cena N 7 bez DPH stará")>
    Public Property CenaBezDph7S As Decimal Implements IOasisCeny.CenaBezDph7S
        Get
            Return _CenaBezDph7SNeviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CenaBezDph7SNeviazana", _CenaBezDph7SNeviazana, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 7")>
    <Nekopirovat>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PlatnostCeny7", "Platnosť ceny N 7")>
    Public Property PlatnostCeny7 As Date Implements IOasisCeny.PlatnostCeny7
        Get
            Return _platnostCeny7Neviazana
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("PlatnostCeny7Neviazana", _platnostCeny7Neviazana, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 7")>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Prirazka7", "Prirážka N 7")>
    Public Property Prirazka7 As Decimal Implements IOasisCeny.Prirazka7
        Get
            Return _prirazka7Neviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Prirazka7Neviazana", _prirazka7Neviazana, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 7")>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "AktualnaPrirazka7Neviazana", "Aktuálna prirážka N 7")>
    Public ReadOnly Property AktualnaPrirazka7Neviazana As Decimal
        Get
            ' Same call as for level 6, with 7 as the level argument. Copying a block to make
            ' another level requires changing this literal together with the GroupField caption,
            ' the backing fields and every notification name string.
            Return Katalog.DajAktualnuPrirazku(7, CType(Me, XPObjectObneDor))
        End Get
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 7")>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HodnotaPrirazky7", "Hodnota prirážky N 7")>
    Public ReadOnly Property HodnotaPrirazky7 As Decimal
        Get
            ' The level argument here must match the one in AktualnaPrirazka7Neviazana for the two
            ' markup views of Cena 7 to refer to the same level.
            Return Katalog.DajHodnotuPrirazky(7, Me)
        End Get
    End Property

    <ShowInGrid(InGrid.Ano)>
    <GroupField("Predajné Ceny|Cena 7")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DruhCeny7", "Druh ceny N 7")>
    Public Property DruhCeny7Neviazana As eDruhCeny
        Get
            Return _druhCeny7Neviazana
        End Get
        Set(value As eDruhCeny)
            SetPropertyValue(Of eDruhCeny)("DruhCeny7Neviazana", _druhCeny7Neviazana, value)
        End Set
    End Property

    <GroupField("Predajné Ceny|Cena 7")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Blokovana7", "Blokovaná cena N 7")>
    Public Property Blokovana7Neviazana As Boolean
        Get
            Return _blokovana7Neviazana
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Blokovana7Neviazana", _blokovana7Neviazana, value)
        End Set
    End Property

    ''' <summary>
    ''' Last level in this part. It follows the level 6 pattern, with 8 as the argument to both
    ''' Katalog calls.
    ''' </summary>
    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 8")>
    <FormatField(eFormatField.Suma)>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph8", "Cena N 8 s DPH")>
    Public Property CenaDph8 As Decimal Implements IOasisCeny.CenaDph8
        Get
            Return _cenaDph8Neviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CenaDph8Neviazana", _cenaDph8Neviazana, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 8")>
    <FormatField(eFormatField.Suma)>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph8", "Cena N 8 bez DPH")>
    Public Property CenaBezDph8 As Decimal Implements IOasisCeny.CenaBezDph8
        Get
            Return _cenaBezDph8Neviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CenaBezDph8Neviazana", _cenaBezDph8Neviazana, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 8")>
    <FormatField(eFormatField.Suma)>
    <Nekopirovat>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph8S", "Cena N 8 s DPH stará")>
    Public Property CenaDph8S As Decimal Implements IOasisCeny.CenaDph8S
        Get
            Return _CenaDph8SNeviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CenaDph8SNeviazana", _CenaDph8SNeviazana, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 8")>
    <FormatField(eFormatField.Suma)>
    <Nekopirovat>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph8S", "Cena N 8 bez DPH stará")>
    Public Property CenaBezDph8S As Decimal Implements IOasisCeny.CenaBezDph8S
        Get
            Return _CenaBezDph8SNeviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CenaBezDph8SNeviazana", _CenaBezDph8SNeviazana, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 8")>
    <Nekopirovat>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PlatnostCeny8", "Platnosť ceny N 8")>
    Public Property PlatnostCeny8 As Date Implements IOasisCeny.PlatnostCeny8
        Get
            Return _platnostCeny8Neviazana
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("PlatnostCeny8Neviazana", _platnostCeny8Neviazana, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 8")>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Prirazka8", "Prirážka N 8")>
    Public Property Prirazka8 As Decimal Implements IOasisCeny.Prirazka8
        Get
            Return _prirazka8Neviazana
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Prirazka8Neviazana", _prirazka8Neviazana, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 8")>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "AktualnaPrirazka8Neviazana", "Aktuálna prirážka N 8")>
    Public ReadOnly Property AktualnaPrirazka8Neviazana As Decimal
        Get
            Return Katalog.DajAktualnuPrirazku(8, CType(Me, XPObjectObneDor))
        End Get
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Predajné Ceny|Cena 8")>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HodnotaPrirazky8", "Hodnota prirážky N 8")>
    Public ReadOnly Property HodnotaPrirazky8 As Decimal
        Get
            Return Katalog.DajHodnotuPrirazky(8, Me)
        End Get
    End Property

    ''' <summary>
    ''' Like DruhCeny6Neviazana and DruhCeny7Neviazana, this setter notifies under the property's
    ''' own name, so no name mapping is needed for the type fields.
    ''' </summary>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Predajné Ceny|Cena 8")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DruhCeny8", "Druh ceny N 8")>
    Public Property DruhCeny8Neviazana As eDruhCeny
        Get
            Return _druhCeny8Neviazana
        End Get
        Set(value As eDruhCeny)
            SetPropertyValue(Of eDruhCeny)("DruhCeny8Neviazana", _druhCeny8Neviazana, value)
        End Set
    End Property

    <GroupField("Predajné Ceny|Cena 8")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Blokovana8", "Blokovaná cena N 8")>
    Public Property Blokovana8Neviazana As Boolean
        Get
            Return _blokovana8Neviazana
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Blokovana8Neviazana", _blokovana8Neviazana, value)
        End Set
    End Property

    ''' <summary>
    ''' NonPersistent and without a setter, so it is summed afresh on every read and never saved.
    ''' </summary>
    <NonPersistent>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Ďalšie Ceny")>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaKomponentov", "Cena komponentov")>
    Public ReadOnly Property CenaKomponentov As Decimal
        Get
            ' Starts at the Decimal default of zero, so a card with no components yields 0.
            Dim cena As Decimal
            For Each k As tKomponentar In Komponenty
                ' Adds price times quantity for each component. For components of 10 × 2 and 5 ×
                ' 3, the sum is 20 + 15 = 35. Decimal arithmetic applies no rounding here.
                cena += k.Cena * k.Mnozstvo
            Next
            Return cena
        End Get
    End Property

    ''' <summary>
    ''' The card's own stored rate. DajDphSadzba returns it only when the Sklad allows an
    ''' independent rate; otherwise that method ignores it.
    ''' </summary>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "DphSadzba", "DPH sadzba")>
    Public Property DphSadzba As tDphSadzba
        Get
            Return _dphSadzba
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue(Of tDphSadzba)("DphSadzba", _dphSadzba, value)
        End Set
    End Property

    ''' <summary>
    ''' Chooses the VAT rate that applies: the card's own DphSadzba when its Sklad has
    ''' NezavislaSadzbaDPH set, otherwise the rate held on Katalog.
    ''' </summary>
    Public Function DajDphSadzba() As tDphSadzba
        ' The null-conditional turns a missing Sklad into Nothing, which If treats as False. A
        ' card without a Sklad therefore falls back to Katalog.DphSadzba rather than failing at
        ' this check.
        If Sklad?.NezavislaSadzbaDPH Then
            Return DphSadzba
        Else
            Return Katalog.DphSadzba
        End If
    End Function

    ''' <summary>
    ''' Holds a tZlavaMnozstevna object reference, not a plain key, and notifies under its own
    ''' property name.
    ''' </summary>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MnozstevnaZlavaId", "Množstevná zľava")>
    <HromadnaZmenaPovolena("Nazov", False, Nothing, Nothing, False, "Oid")>
    Public Property MnozstevnaZlavaId As tZlavaMnozstevna
        Get
            Return _MnozstevnaZlavaId
        End Get
        Set(value As tZlavaMnozstevna)
            SetPropertyValue(Of tZlavaMnozstevna)("MnozstevnaZlavaId", _MnozstevnaZlavaId, value)
        End Set
    End Property

    ''' <summary>
    ''' NonPersistent yet still routed through SetPropertyValue, so it raises change notification
    ''' while never being saved.
    ''' </summary>
    <NonPersistent>
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "RucneZadaneMnozstvo", "Množstvo")>
    Public Property RucneZadaneMnozstvo As Decimal
        Get
            Return _rucneZadaneMnozstvo
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("RucneZadaneMnozstvo", _rucneZadaneMnozstvo, value)
        End Set
    End Property

    <NonPersistent>
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "RucneZadaneMJPV", "Merné jednotky")>
    Public Property RucneZadaneMJPV As tMjPV
        Get
            Return _rucneZadaneMJPV
        End Get
        Set(value As tMjPV)
            ' A plain assignment with no SetPropertyValue call, so setting it raises no change
            ' notification, unlike RucneZadaneMnozstvo beside it.
            _rucneZadaneMJPV = value
        End Set
    End Property

    ''' <summary>
    ''' Suma1 and Suma2 carry no attributes. As public read/write properties of an XPO class without
    ''' NonPersistent, they are persisted by default.
    ''' </summary>
    Public Property Suma1 As Decimal
        Get
            Return _suma1
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Suma1", _suma1, value)
        End Set
    End Property

    Public Property Suma2 As Decimal
        Get
            Return _suma2
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Suma2", _suma2, value)
        End Set
    End Property

    ''' <summary>
    ''' A runtime-only flag, as is SomVI below. Both are set by direct assignment, so neither is
    ''' saved nor reported as changed.
    ''' </summary>
    <NonPersistent>
    Public Property SomOPF As Boolean
        Get
            Return _somOPF
        End Get
        Set(value As Boolean)
            _somOPF = value
        End Set
    End Property

    <NonPersistent>
    Public Property SomVI As Boolean
        Get
            Return _somVI
        End Get
        Set(value As Boolean)
            _somVI = value
        End Set
    End Property

End Class
