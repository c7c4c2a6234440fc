' Extends the tKatalog persistent catalog object with the sales-price tiers 2 through 8, with one
' #Region per tier. Each stored value sits in a private backing field and is written through XPO's
' SetPropertyValue, so the session learns of every change. These values are prices with and
' without Dph, their S variants, validity dates, markups, units, price kinds and block flags. The
' read-only markup columns do no arithmetic themselves: they pass the tier number and the current
' object to DajAktualnuPrirazku or DajHodnotuPrirazky. Attributes on each property decide its grid
' display, its group under "Predajné Ceny|Cena N" and, for markup columns, the VidietPredajneCeny
' permission.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel


Partial Public Class tKatalog
    Inherits XpoEcoSunStav
    Implements IOasisCeny, IStromKategorii
#Region "VerejneStlpceCena2"
    ''' <summary>
    ''' Computed rather than stored, with no backing field. Each read asks DajAktualnuPrirazku
    ''' again, so the value follows whatever the tier-2 data is at that moment. It is grouped under
    ''' the Cena 2 subgroup, and it shares the VidietPredajneCeny string with every markup column in
    ''' this file.
    ''' </summary>
    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 2"), OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "AktualnaPrirazka2", "Aktuálna prirážka 2")>
    Public ReadOnly Property AktualnaPrirazka2 As [Decimal]
        Get
            ' The literal 2 is the tier index handed to the helper together with this object.
            ' Every Cena N region repeats this getter with its own digit, so a copied property
            ' must have both this number and its GroupField path changed.
            Return DajAktualnuPrirazku(2, Me)
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as AktualnaPrirazka2, but routed through DajHodnotuPrirazky. Neither getter
    ''' caches, so a grid showing both columns calls the helpers on every read of every row.
    ''' </summary>
    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 2"), OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HodnotaPrirazky2", "Hodnota prirážky 2")>
    Public ReadOnly Property HodnotaPrirazky2 As [Decimal]
        Get
            ' Passes tier 2 and Me; the helper receives the whole object, so its result can depend
            ' on any field of this catalog item.
            Return DajHodnotuPrirazky(2, Me)
        End Get
    End Property

    ''' <summary>
    ''' Holds a reference to a tMjPV object for tier 2 rather than a plain value. Unlike the markup
    ''' columns above, it has no OpravnenieStlpca attribute.
    ''' </summary>
    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 2")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MjPreCenu2", "MJ pre cenu 2")>
    Public Property MjPreCenu2 As tMjPV
        Get
            Return _MjPreCenu2
        End Get
        Set(value As tMjPV)
            ' SetPropertyValue compares the new value with _MjPreCenu2 and stores it only when it
            ' differs, then raises the change notification under the given name. That string must
            ' match the property name exactly, or listeners are told about a property that does
            ' not exist.
            SetPropertyValue("MjPreCenu2", _MjPreCenu2, value)
        End Set
    End Property

    ''' <summary>
    ''' ShowInGrid combines two InGrid flags with a bitwise Or, so the column carries both. The same
    ''' attribute set appears on each DruhCeny property from 2 to 7, so changing how price kinds are
    ''' shown or bulk-edited means editing all six copies.
    ''' </summary>
    <ShowInGrid(InGrid.TypNaColumnChooseri Or InGrid.Key), [GroupField]("Predajné Ceny|Cena 2"), HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "DruhCeny2", "Druh ceny 2")>
    Public Property DruhCeny2 As eDruhCeny
        Get
            Return _druhCeny2
        End Get
        Set(value As eDruhCeny)
            ' NameOf keeps the notified name in step with the property if it is renamed. The
            ' string literals used by most other setters in this file give no such guarantee.
            SetPropertyValue(NameOf(DruhCeny2), _druhCeny2, value)
        End Set
    End Property

    ''' <summary>
    ''' Has no ShowInGrid attribute, unlike its tier-2 neighbours. _blokovana2 is a Boolean field,
    ''' so it reads False until something assigns or loads a value.
    ''' </summary>
    <[GroupField]("Predajné Ceny|Cena 2")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Blokovana2", "Blokovaná cena 2")>
    Public Property Blokovana2 As Boolean
        Get
            Return _blokovana2
        End Get
        Set(value As Boolean)
            SetPropertyValue("Blokovana2", _blokovana2, value)
        End Set
    End Property
#End Region

#Region "VerejneStlpceCena3"
    ''' <summary>
    ''' The first stored price in this file bound to IOasisCeny. Code that only knows the interface
    ''' reads and writes tier-3 values through these members. The name after Implements must match
    ''' the interface member; it is the property name that sits after Public Property.
    ''' </summary>
    Public Property CenaDph3 As Decimal Implements IOasisCeny.CenaDph3
        Get
            Return _cenaDph3
        End Get

        Set(value As Decimal)
            ' Decimal is a value type, so assigning the same price again is seen as no change, and
            ' no notification is raised.
            SetPropertyValue("CenaDph3", _cenaDph3, value)
        End Set
    End Property

    Public Property CenaBezDph3 As Decimal Implements IOasisCeny.CenaBezDph3
        Get
            Return _cenaBezDph3
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaBezDph3", _cenaBezDph3, value)
        End Set
    End Property

    ''' <summary>
    ''' The S suffix marks a second pair beside CenaDph3 and CenaBezDph3. The two pairs have
    ''' separate fields and setters, and nothing in this file keeps them consistent with each other.
    ''' </summary>
    Public Property CenaDph3S As Decimal Implements IOasisCeny.CenaDph3S
        Get
            Return _cenaDph3S
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaDph3S", _cenaDph3S, value)
        End Set
    End Property

    Public Property CenaBezDph3S As Decimal Implements IOasisCeny.CenaBezDph3S
        Get
            Return _cenaBezDph3S
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaBezDph3S", _cenaBezDph3S, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so an unassigned validity holds Date.MinValue instead of Nothing. Any
    ''' comparison against today must allow for that value.
    ''' </summary>
    Public Property PlatnostCeny3 As Date Implements IOasisCeny.PlatnostCeny3
        Get
            Return _platnostCeny3
        End Get

        Set(value As Date)
            SetPropertyValue("PlatnostCeny3", _platnostCeny3, value)
        End Set
    End Property

    ''' <summary>
    ''' The stored markup. Its setter touches only _prirazka3 and does nothing to AktualnaPrirazka3
    ''' or HodnotaPrirazky3 below; those are separate members.
    ''' </summary>
    Public Property Prirazka3 As [Decimal] Implements IOasisCeny.Prirazka3
        Get
            Return _prirazka3
        End Get

        Set(value As [Decimal])
            SetPropertyValue("Prirazka3", _prirazka3, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 3"), OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "AktualnaPrirazka3", "Aktuálna prirážka 3")>
    Public ReadOnly Property AktualnaPrirazka3 As [Decimal]
        Get
            ' Tier number 3 here. Because the helper gets Me, a change to any tier-3 field above
            ' can change what this getter returns on its next read.
            Return DajAktualnuPrirazku(3, Me)
        End Get
    End Property

    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 3"), OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HodnotaPrirazky3", "Hodnota prirážky 3")>
    Public ReadOnly Property HodnotaPrirazky3 As Decimal
        Get
            Return DajHodnotuPrirazky(3, Me)
        End Get
    End Property

    ''' <summary>
    ''' Among the MjPreCenu properties, only this one carries FormatField(eFormatField.Citanie);
    ''' tiers 2 and 4 to 7 omit it.
    ''' </summary>
    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 3"), FormatField(eFormatField.Citanie)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MjPreCenu3", "MJ pre cenu 3")>
    Public Property MjPreCenu3 As tMjPV
        Get
            Return _MjPreCenu3
        End Get
        Set(value As tMjPV)
            ' As in the other unit setters, the assigned tMjPV reference is stored as given; no
            ' check against the other tiers' units is made here.
            SetPropertyValue("MjPreCenu3", _MjPreCenu3, value)
        End Set
    End Property


    <ShowInGrid(InGrid.TypNaColumnChooseri Or InGrid.Key), [GroupField]("Predajné Ceny|Cena 3"), HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "DruhCeny3", "Druh ceny 3")>
    Public Property DruhCeny3 As eDruhCeny
        Get
            Return _druhCeny3
        End Get
        Set(value As eDruhCeny)
            SetPropertyValue(NameOf(DruhCeny3), _druhCeny3, value)
        End Set
    End Property

    <[GroupField]("Predajné Ceny|Cena 3")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Blokovana3", "Blokovaná cena 3")>
    Public Property Blokovana3 As Boolean
        Get
            Return _blokovana3
        End Get
        Set(value As Boolean)
            SetPropertyValue("Blokovana3", _blokovana3, value)
        End Set
    End Property
#End Region

#Region "VerejneStlpceCena4"
    ''' <summary>
    ''' Tier 4 repeats the tier-3 layout member for member. Only the digit changes, in property
    ''' names, field names, notified names and the GroupField path.
    ''' </summary>
    Public Property CenaDph4 As Decimal Implements IOasisCeny.CenaDph4
        Get
            Return _cenaDph4
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaDph4", _cenaDph4, value)
        End Set
    End Property

    Public Property CenaBezDph4 As Decimal Implements IOasisCeny.CenaBezDph4
        Get
            Return _cenaBezDph4
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaBezDph4", _cenaBezDph4, value)
        End Set
    End Property

    Public Property CenaDph4S As Decimal Implements IOasisCeny.CenaDph4S
        Get
            Return _cenaDph4S
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaDph4S", _cenaDph4S, value)
        End Set
    End Property

    Public Property CenaBezDph4S As Decimal Implements IOasisCeny.CenaBezDph4S
        Get
            Return _cenaBezDph4S
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaBezDph4S", _cenaBezDph4S, value)
        End Set
    End Property

    Public Property PlatnostCeny4 As Date Implements IOasisCeny.PlatnostCeny4
        Get
            Return _platnostCeny4
        End Get

        Set(value As Date)
            SetPropertyValue("PlatnostCeny4", _platnostCeny4, value)
        End Set
    End Property

    Public Property Prirazka4 As [Decimal] Implements IOasisCeny.Prirazka4
        Get
            Return _prirazka4
        End Get

        Set(value As [Decimal])
            SetPropertyValue("Prirazka4", _prirazka4, value)
        End Set
    End Property

    ''' <summary>
    ''' Passes 4 to the helper. If this number and the GroupField path disagree, one tier's markup
    ''' would appear under another tier's header.
    ''' </summary>
    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 4"), OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "AktualnaPrirazka4", "Aktuálna prirážka 4")>
    Public ReadOnly Property AktualnaPrirazka4 As [Decimal]
        Get
            Return DajAktualnuPrirazku(4, Me)
        End Get
    End Property

    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 4"), OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HodnotaPrirazky4", "Hodnota prirážky 4")>
    Public ReadOnly Property HodnotaPrirazky4 As [Decimal]
        Get
            Return DajHodnotuPrirazky(4, Me)
        End Get
    End Property

    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 4")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MjPreCenu4", "MJ pre cenu 4")>
    Public Property MjPreCenu4 As tMjPV
        Get
            ' VB identifiers ignore case, so _MjPrecenu4 and _MjPreCenu4 name the same field.
            Return _MjPrecenu4
        End Get
        Set(value As tMjPV)
            ' The notified name keeps the property's spelling "MjPreCenu4"; only the field
            ' reference differs in case.
            SetPropertyValue("MjPreCenu4", _MjPrecenu4, value)
        End Set
    End Property

    <ShowInGrid(InGrid.TypNaColumnChooseri Or InGrid.Key), [GroupField]("Predajné Ceny|Cena 4"), HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "DruhCeny4", "Druh ceny 4")>
    Public Property DruhCeny4 As eDruhCeny
        Get
            Return _druhCeny4
        End Get
        Set(value As eDruhCeny)
            ' Uses NameOf like the other DruhCeny setters, so the notified name cannot drift from
            ' the property name.
            SetPropertyValue(NameOf(DruhCeny4), _druhCeny4, value)
        End Set
    End Property

    <[GroupField]("Predajné Ceny|Cena 4")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Blokovana4", "Blokovaná cena 4")>
    Public Property Blokovana4 As Boolean
        Get
            Return _blokovana4
        End Get
        Set(value As Boolean)
            SetPropertyValue("Blokovana4", _blokovana4, value)
        End Set
    End Property
#End Region

#Region "VerejneStlpceCena5"
    ''' <summary>
    ''' Tier 5 follows the same layout. The getter and setter only read and write _cenaDph5, with no
    ''' rounding or validation, so any Decimal is stored as given, zero and negatives included.
    ''' </summary>
    Public Property CenaDph5 As Decimal Implements IOasisCeny.CenaDph5
        Get
            Return _cenaDph5
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaDph5", _cenaDph5, value)
        End Set
    End Property

    Public Property CenaBezDph5 As Decimal Implements IOasisCeny.CenaBezDph5
        Get
            Return _cenaBezDph5
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaBezDph5", _cenaBezDph5, value)
        End Set
    End Property

    Public Property CenaDph5S As Decimal Implements IOasisCeny.CenaDph5S
        Get
            Return _cenaDph5S
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaDph5S", _cenaDph5S, value)
        End Set
    End Property

    Public Property CenaBezDph5S As Decimal Implements IOasisCeny.CenaBezDph5S
        Get
            Return _cenaBezDph5S
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaBezDph5S", _cenaBezDph5S, value)
        End Set
    End Property

    Public Property PlatnostCeny5 As Date Implements IOasisCeny.PlatnostCeny5
        Get
            Return _platnostCeny5
        End Get

        Set(value As Date)
            SetPropertyValue("PlatnostCeny5", _platnostCeny5, value)
        End Set
    End Property

    ''' <summary>
    ''' No range check here, so a zero or negative markup is stored exactly as entered. It is then
    ''' visible to the helpers through Me.
    ''' </summary>
    Public Property Prirazka5 As [Decimal] Implements IOasisCeny.Prirazka5
        Get
            Return _prirazka5
        End Get

        Set(value As [Decimal])
            SetPropertyValue("Prirazka5", _prirazka5, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 5"), OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "AktualnaPrirazka5", "Aktuálna prirážka 5")>
    Public ReadOnly Property AktualnaPrirazka5 As [Decimal]
        Get
            ' Tier 5 passed with this object; like its siblings, it is recomputed on every read.
            Return DajAktualnuPrirazku(5, Me)
        End Get
    End Property

    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 5"), OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HodnotaPrirazky5", "Hodnota prirážky 5")>
    Public ReadOnly Property HodnotaPrirazky5 As [Decimal]
        Get
            Return DajHodnotuPrirazky(5, Me)
        End Get
    End Property

    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 5")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MjPreCenu5", "MJ pre cenu 5")>
    Public Property MjPreCenu5 As tMjPV
        Get
            Return _MjPreCenu5
        End Get
        Set(value As tMjPV)
            ' Stores the tMjPV reference for tier 5; assigning Nothing is passed to
            ' SetPropertyValue like any other value.
            SetPropertyValue("MjPreCenu5", _MjPreCenu5, value)
        End Set
    End Property

    <ShowInGrid(InGrid.TypNaColumnChooseri Or InGrid.Key), [GroupField]("Predajné Ceny|Cena 5"), HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "DruhCeny5", "Druh ceny 5")>
    Public Property DruhCeny5 As eDruhCeny
        Get
            Return _druhCeny5
        End Get
        Set(value As eDruhCeny)
            SetPropertyValue(NameOf(DruhCeny5), _druhCeny5, value)
        End Set
    End Property

    <[GroupField]("Predajné Ceny|Cena 5")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Blokovana5", "Blokovaná cena 5")>
    Public Property Blokovana5 As Boolean
        Get
            Return _blokovana5
        End Get
        Set(value As Boolean)
            SetPropertyValue("Blokovana5", _blokovana5, value)
        End Set
    End Property
#End Region

#Region "VerejneStlpceCena6"
    ''' <summary>
    ''' Tier 6 region. Like each tier from 3 to 7, it binds six stored members to IOasisCeny: four
    ''' prices, a validity date and a markup. It then adds the two computed markup columns, the
    ''' unit, the price kind and the block flag.
    ''' </summary>
    Public Property CenaDph6 As Decimal Implements IOasisCeny.CenaDph6
        Get
            Return _cenaDph6
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaDph6", _cenaDph6, value)
        End Set
    End Property

    Public Property CenaBezDph6 As Decimal Implements IOasisCeny.CenaBezDph6
        Get
            Return _cenaBezDph6
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaBezDph6", _cenaBezDph6, value)
        End Set
    End Property

    Public Property CenaDph6S As Decimal Implements IOasisCeny.CenaDph6S
        Get
            Return _cenaDph6S
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaDph6S", _cenaDph6S, value)
        End Set
    End Property

    Public Property CenaBezDph6S As Decimal Implements IOasisCeny.CenaBezDph6S
        Get
            Return _cenaBezDph6S
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaBezDph6S", _cenaBezDph6S, value)
        End Set
    End Property

    Public Property PlatnostCeny6 As Date Implements IOasisCeny.PlatnostCeny6
        Get
            Return _platnostCeny6
        End Get

        Set(value As Date)
            ' Writes the tier-6 validity date. Nothing here compares it with the dates of other
            ' tiers, so their order is not enforced.
            SetPropertyValue("PlatnostCeny6", _platnostCeny6, value)
        End Set
    End Property

    Public Property Prirazka6 As [Decimal] Implements IOasisCeny.Prirazka6
        Get
            Return _prirazka6
        End Get

        Set(value As [Decimal])
            SetPropertyValue("Prirazka6", _prirazka6, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 6"), OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "AktualnaPrirazka6", "Aktuálna prirážka 6")>
    Public ReadOnly Property AktualnaPrirazka6 As [Decimal]
        Get
            ' Passes 6; this getter differs from the other tiers' copies only in that digit.
            Return DajAktualnuPrirazku(6, Me)
        End Get
    End Property

    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 6"), OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HodnotaPrirazky6", "Hodnota prirážky 6")>
    Public ReadOnly Property HodnotaPrirazky6 As [Decimal]
        Get
            Return DajHodnotuPrirazky(6, Me)
        End Get
    End Property

    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 6")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MjPreCenu6", "MJ pre cenu 6")>
    Public Property MjPreCenu6 As tMjPV
        Get
            Return _MjPreCenu6
        End Get
        Set(value As tMjPV)
            SetPropertyValue("MjPreCenu6", _MjPreCenu6, value)
        End Set
    End Property

    <ShowInGrid(InGrid.TypNaColumnChooseri Or InGrid.Key), [GroupField]("Predajné Ceny|Cena 6"), HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "DruhCeny6", "Druh ceny 6")>
    Public Property DruhCeny6 As eDruhCeny
        Get
            Return _druhCeny6
        End Get
        Set(value As eDruhCeny)
            ' NameOf(DruhCeny6) resolves at compile time to the literal "DruhCeny6", so it costs
            ' the same as the string form used elsewhere.
            SetPropertyValue(NameOf(DruhCeny6), _druhCeny6, value)
        End Set
    End Property

    <[GroupField]("Predajné Ceny|Cena 6")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Blokovana6", "Blokovaná cena 6")>
    Public Property Blokovana6 As Boolean
        Get
            Return _blokovana6
        End Get
        Set(value As Boolean)
            SetPropertyValue("Blokovana6", _blokovana6, value)
        End Set
    End Property
#End Region

#Region "VerejneStlpceCena7"
    ''' <summary>
    ''' Tier 7 is the last tier in this file to have markup, unit, price-kind and block members.
    ''' </summary>
    Public Property CenaDph7 As Decimal Implements IOasisCeny.CenaDph7
        Get
            Return _cenaDph7
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaDph7", _cenaDph7, value)
        End Set
    End Property

    Public Property CenaBezDph7 As Decimal Implements IOasisCeny.CenaBezDph7
        Get
            Return _cenaBezDph7
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaBezDph7", _cenaBezDph7, value)
        End Set
    End Property

    Public Property CenaDph7S As Decimal Implements IOasisCeny.CenaDph7S
        Get
            Return _cenaDph7S
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaDph7S", _cenaDph7S, value)
        End Set
    End Property

    Public Property CenaBezDph7S As Decimal Implements IOasisCeny.CenaBezDph7S
        Get
            Return _cenaBezDph7S
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaBezDph7S", _cenaBezDph7S, value)
        End Set
    End Property

    Public Property PlatnostCeny7 As Date Implements IOasisCeny.PlatnostCeny7
        Get
            Return _platnostCeny7
        End Get

        Set(value As Date)
            SetPropertyValue("PlatnostCeny7", _platnostCeny7, value)
        End Set
    End Property

    Public Property Prirazka7 As [Decimal] Implements IOasisCeny.Prirazka7
        Get
            Return _prirazka7
        End Get

        Set(value As [Decimal])
            SetPropertyValue("Prirazka7", _prirazka7, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 7"), OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "AktualnaPrirazka7", "Aktuálna prirážka 7")>
    Public ReadOnly Property AktualnaPrirazka7 As [Decimal]
        Get
            ' Passes 7, the highest tier number sent to DajAktualnuPrirazku from this file.
            Return DajAktualnuPrirazku(7, Me)
        End Get
    End Property

    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 7"), OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HodnotaPrirazky7", "Hodnota prirážky 7")>
    Public ReadOnly Property HodnotaPrirazky7 As [Decimal]
        Get
            ' Passes 7 to DajHodnotuPrirazky, the highest tier number sent to that helper from
            ' this file.
            Return DajHodnotuPrirazky(7, Me)
        End Get
    End Property

    <ShowInGrid(InGrid.Prazdny), [GroupField]("Predajné Ceny|Cena 7")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MjPreCenu7", "MJ pre cenu 7")>
    Public Property MjPreCenu7 As tMjPV
        Get
            Return _MjPreCenu7
        End Get
        Set(value As tMjPV)
            SetPropertyValue("MjPreCenu7", _MjPreCenu7, value)
        End Set
    End Property

    <ShowInGrid(InGrid.TypNaColumnChooseri Or InGrid.Key), [GroupField]("Predajné Ceny|Cena 7"), HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "DruhCeny7", "Druh ceny 7")>
    Public Property DruhCeny7 As eDruhCeny
        Get
            Return _druhCeny7
        End Get
        Set(value As eDruhCeny)
            SetPropertyValue(NameOf(DruhCeny7), _druhCeny7, value)
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False like the other block flags, until assigned or loaded.
    ''' </summary>
    <[GroupField]("Predajné Ceny|Cena 7")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Blokovana7", "Blokovaná cena 7")>
    Public Property Blokovana7 As Boolean
        Get
            Return _blokovana7
        End Get
        Set(value As Boolean)
            SetPropertyValue("Blokovana7", _blokovana7, value)
        End Set
    End Property
#End Region

#Region "VerejneStlpceCena8"
    ''' <summary>
    ''' Tier 8 has only the four prices and the validity date, each bound to IOasisCeny. It has no
    ''' markup, unit, kind or block members here, so neither helper is called with 8 from this file.
    ''' </summary>
    Public Property CenaDph8 As Decimal Implements IOasisCeny.CenaDph8
        Get
            Return _cenaDph8
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaDph8", _cenaDph8, value)
        End Set
    End Property

    Public Property CenaBezDph8 As Decimal Implements IOasisCeny.CenaBezDph8
        Get
            Return _cenaBezDph8
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaBezDph8", _cenaBezDph8, value)
        End Set
    End Property

    Public Property CenaDph8S As Decimal Implements IOasisCeny.CenaDph8S
        Get
            Return _cenaDph8S
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaDph8S", _cenaDph8S, value)
        End Set
    End Property

    ''' <summary>
    ''' The S-variant price without Dph for tier 8. It is stored independently of CenaBezDph8, just
    ''' as in the lower tiers.
    ''' </summary>
    Public Property CenaBezDph8S As Decimal Implements IOasisCeny.CenaBezDph8S
        Get
            Return _cenaBezDph8S
        End Get

        Set(value As Decimal)
            SetPropertyValue("CenaBezDph8S", _cenaBezDph8S, value)
        End Set
    End Property

    ''' <summary>
    ''' Closes the tier-8 region. Like the other validity dates, it is a plain Date that holds
    ''' Date.MinValue until a value is assigned.
    ''' </summary>
    Public Property PlatnostCeny8 As Date Implements IOasisCeny.PlatnostCeny8
        Get
            Return _platnostCeny8
        End Get

        Set(value As Date)
            SetPropertyValue("PlatnostCeny8", _platnostCeny8, value)
        End Set
    End Property

#End Region

End Class
