' Stores one persistent record of 146 numbered Decimal values and one tKarta reference, each in a
' private backing field behind a public property. Every setter passes the assignment to XPO's
' SetPropertyValue. The values form twelve parallel families: Stav and StavSuma are numbered 00 to
' 12, and the other ten are numbered 01 to 12, so equal suffixes line up across families. The
' class computes nothing and ties no family to another. Whatever code fills the slots is
' responsible for what they mean and whether they agree. An instance is bound to the session given
' to its constructor, and each effective property change is reported through SetPropertyValue.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Aplikacia and NazovTabulky are attribute metadata. They run no code when the class is used, so
''' they only matter where other code reads them by reflection. Changing their arguments alters none
''' of the values this class stores.
''' </summary>
<Aplikacia(eAplikaciaTyp.Rocna)>
<NazovTabulky("FIFO karta", "FIFO karty")>
Public Class tKartaFifo
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' The session argument goes unchanged to the base constructor, which binds the object to it.
    ''' No field is set here, so every Decimal slot starts at zero and Karta starts as Nothing until
    ''' code assigns them.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' XPO calls AfterConstruction for objects created in code, not for objects loaded from
    ''' storage, so defaults placed here reach only new records. At present the override only runs
    ''' the base logic, and new records keep the zero defaults.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        ' Keep this call first if defaults are added below it. A default written afterwards then
        ' overrides what the base sets, rather than being overwritten by it.
        MyBase.AfterConstruction()
    End Sub

#Region "Pocty"
#Region "Stav"
    ''' <summary>
    ''' Stav00 and StavSuma00 are the only slots numbered 00. ON, Prijem, Vydaj and ZaporSuma start
    ''' at 01, so Stav00 has no partner with the same suffix in those families. Like every numeric
    ''' field here it is a Decimal, which keeps exact base-ten values and starts at zero.
    ''' </summary>
    Private _Stav00 As Decimal
    ''' <summary>
    ''' DXDisplayName asks the DevExpress localization to fetch the caption from the resource set
    ''' EcoSunDataRes under the key Stav00, using the last argument when no entry exists. Here the
    ''' key and the fallback are the same text.
    ''' </summary>
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "Stav00", "Stav00")>
    Public Property Stav00() As Decimal
        Get
            ' The getter reads the backing field directly, with no lazy load and no computation.
            ' Reading never marks the object as changed.
            Return _Stav00
        End Get
        Set(ByVal value As Decimal)
            ' SetPropertyValue compares the new value with the field and returns without a change
            ' notice when they are equal. Otherwise it writes the field through the ByRef argument
            ' and raises a change notice for the name given as the first argument. That string
            ' must match the property name exactly, or listeners hear about a member that does not
            ' exist. The Boolean result is discarded.
            SetPropertyValue(Of Decimal)("Stav00", _Stav00, value)
        End Set
    End Property

    ''' <summary>
    ''' Stav01 to Stav12 repeat Stav00's pattern, one backing field per suffix. For example, Stav01
    ''' sits beside ON01, PrijemExt01, VydajInt01 and ZaporSuma01 only by suffix; no code here links
    ''' them.
    ''' </summary>
    Private _Stav01 As Decimal
    ''' <summary>
    ''' These two attributes appear in the opposite order from Stav00. This has no effect, because
    ''' attribute order carries no meaning in .NET metadata.
    ''' </summary>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "Stav01", "Stav01")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property Stav01() As Decimal
        Get
            Return _Stav01
        End Get
        Set(ByVal value As Decimal)
            ' Nothing checks the value, so negative amounts and any Decimal are accepted and
            ' stored as given.
            SetPropertyValue(Of Decimal)("Stav01", _Stav01, value)
        End Set
    End Property

    ''' <summary>
    ''' Each new slot needs four matching pieces kept in step: the field, the property, the name
    ''' string passed to SetPropertyValue and the DXDisplayName key. Copying a block and missing one
    ''' piece leaves a property that notifies or captions under another slot's name.
    ''' </summary>
    Private _Stav02 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "Stav02", "Stav02")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property Stav02() As Decimal
        Get
            Return _Stav02
        End Get
        Set(ByVal value As Decimal)
            ' The field is passed ByRef, so SetPropertyValue writes this exact field. The Of
            ' Decimal type argument must match the field's type for the call to compile.
            SetPropertyValue(Of Decimal)("Stav02", _Stav02, value)
        End Set
    End Property

    ''' <summary>
    ''' Stav03 follows the same layout. No slot reads or depends on its neighbours, so the order of
    ''' assignment between slots does not matter.
    ''' </summary>
    Private _Stav03 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "Stav03", "Stav03")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property Stav03() As Decimal
        Get
            Return _Stav03
        End Get
        Set(ByVal value As Decimal)
            ' Assigning the same value twice raises one change notice at most. For example,
            ' setting Stav03 from 0 to 5 reports a change, and setting it to 5 again reports none.
            SetPropertyValue(Of Decimal)("Stav03", _Stav03, value)
        End Set
    End Property

    ''' <summary>
    ''' Code inside this class that wrote _Stav04 directly would skip SetPropertyValue, so no change
    ''' would be reported. The properties are the only path that keeps change tracking accurate.
    ''' </summary>
    Private _Stav04 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "Stav04", "Stav04")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property Stav04() As Decimal
        Get
            Return _Stav04
        End Get
        Set(ByVal value As Decimal)
            ' The setter has no side effects beyond SetPropertyValue: no other slot, StavSuma
            ' included, is updated when a Stav value changes.
            SetPropertyValue(Of Decimal)("Stav04", _Stav04, value)
        End Set
    End Property

    ''' <summary>
    ''' Stav05 to Stav09 add nothing new beyond their suffix. Their resource keys are the suffixed
    ''' names, so a missing localized entry shows the raw property name.
    ''' </summary>
    Private _Stav05 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "Stav05", "Stav05")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property Stav05() As Decimal
        Get
            Return _Stav05
        End Get
        Set(ByVal value As Decimal)
            ' Any Decimal written here is stored without rounding, because no scale or precision
            ' is applied in this class.
            SetPropertyValue(Of Decimal)("Stav05", _Stav05, value)
        End Set
    End Property

    Private _Stav06 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "Stav06", "Stav06")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property Stav06() As Decimal
        Get
            Return _Stav06
        End Get
        Set(ByVal value As Decimal)
            ' Like every setter here, this one runs only when code assigns the property. Objects
            ' that are only read keep their loaded values untouched.
            SetPropertyValue(Of Decimal)("Stav06", _Stav06, value)
        End Set
    End Property

    Private _Stav07 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "Stav07", "Stav07")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property Stav07() As Decimal
        Get
            Return _Stav07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Stav07", _Stav07, value)
        End Set
    End Property

    Private _Stav08 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "Stav08", "Stav08")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property Stav08() As Decimal
        Get
            Return _Stav08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Stav08", _Stav08, value)
        End Set
    End Property

    ''' <summary>
    ''' Renaming Stav09 means changing the property, the SetPropertyValue string and the
    ''' DXDisplayName key together. Only the backing field name can change alone, since it is
    ''' private and named nowhere else.
    ''' </summary>
    Private _Stav09 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "Stav09", "Stav09")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property Stav09() As Decimal
        Get
            Return _Stav09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Stav09", _Stav09, value)
        End Set
    End Property

    ''' <summary>
    ''' Stav10 to Stav12 complete the family. Stav12 is the highest suffix in every family, and no
    ''' slot 13 exists anywhere in the class.
    ''' </summary>
    Private _Stav10 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "Stav10", "Stav10")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property Stav10() As Decimal
        Get
            Return _Stav10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Stav10", _Stav10, value)
        End Set
    End Property

    Private _Stav11 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "Stav11", "Stav11")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property Stav11() As Decimal
        Get
            Return _Stav11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Stav11", _Stav11, value)
        End Set
    End Property

    ''' <summary>
    ''' Stav12 closes the Stav family at thirteen slots, 00 through 12, one more than each family
    ''' that starts at 01.
    ''' </summary>
    Private _Stav12 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "Stav12", "Stav12")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property Stav12() As Decimal
        Get
            Return _Stav12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Stav12", _Stav12, value)
        End Set
    End Property
#End Region

#Region "StavSuma"
    ''' <summary>
    ''' StavSuma mirrors Stav with thirteen slots, 00 to 12. The class does not derive StavSuma from
    ''' Stav or from any other family: StavSuma03 is not computed here as a sum of earlier Stav
    ''' slots. A caller that needs them to agree must set both.
    ''' </summary>
    Private _StavSuma00 As Decimal
    ''' <summary>
    ''' As with Stav00, ShowInGrid comes first here and DXDisplayName second; later slots in this
    ''' family list them the other way round, without effect.
    ''' </summary>
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "StavSuma00", "StavSuma00")>
    Public Property StavSuma00() As Decimal
        Get
            Return _StavSuma00
        End Get
        Set(ByVal value As Decimal)
            ' Writing StavSuma00 leaves Stav00 unchanged. The two 00 slots are independent fields
            ' that share only a suffix.
            SetPropertyValue(Of Decimal)("StavSuma00", _StavSuma00, value)
        End Set
    End Property

    ''' <summary>
    ''' StavSuma01 to StavSuma12 follow the same field, property and name-string pattern, each
    ''' reporting under its own name.
    ''' </summary>
    Private _StavSuma01 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "StavSuma01", "StavSuma01")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property StavSuma01() As Decimal
        Get
            Return _StavSuma01
        End Get
        Set(ByVal value As Decimal)
            ' The name string here differs from the Stav01 setter only in the family prefix. Using
            ' the wrong prefix would report the change under the other family's property.
            SetPropertyValue(Of Decimal)("StavSuma01", _StavSuma01, value)
        End Set
    End Property

    Private _StavSuma02 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "StavSuma02", "StavSuma02")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property StavSuma02() As Decimal
        Get
            Return _StavSuma02
        End Get
        Set(ByVal value As Decimal)
            ' No range rule applies, so a StavSuma value may be smaller than, larger than or of
            ' opposite sign to the matching Stav value.
            SetPropertyValue(Of Decimal)("StavSuma02", _StavSuma02, value)
        End Set
    End Property

    Private _StavSuma03 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "StavSuma03", "StavSuma03")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property StavSuma03() As Decimal
        Get
            Return _StavSuma03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("StavSuma03", _StavSuma03, value)
        End Set
    End Property

    Private _StavSuma04 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "StavSuma04", "StavSuma04")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property StavSuma04() As Decimal
        Get
            Return _StavSuma04
        End Get
        Set(ByVal value As Decimal)
            ' Setting StavSuma04 to the value it already holds leaves the object unchanged as far
            ' as change tracking is concerned.
            SetPropertyValue(Of Decimal)("StavSuma04", _StavSuma04, value)
        End Set
    End Property

    Private _StavSuma05 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "StavSuma05", "StavSuma05")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property StavSuma05() As Decimal
        Get
            Return _StavSuma05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("StavSuma05", _StavSuma05, value)
        End Set
    End Property

    Private _StavSuma06 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "StavSuma06", "StavSuma06")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property StavSuma06() As Decimal
        Get
            Return _StavSuma06
        End Get
        Set(ByVal value As Decimal)
            ' Each StavSuma setter is independent, so updating several slots raises one notice per
            ' changed slot, in the order the caller assigns them.
            SetPropertyValue(Of Decimal)("StavSuma06", _StavSuma06, value)
        End Set
    End Property

    Private _StavSuma07 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "StavSuma07", "StavSuma07")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property StavSuma07() As Decimal
        Get
            Return _StavSuma07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("StavSuma07", _StavSuma07, value)
        End Set
    End Property

    Private _StavSuma08 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "StavSuma08", "StavSuma08")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property StavSuma08() As Decimal
        Get
            Return _StavSuma08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("StavSuma08", _StavSuma08, value)
        End Set
    End Property

    Private _StavSuma09 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "StavSuma09", "StavSuma09")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property StavSuma09() As Decimal
        Get
            Return _StavSuma09
        End Get
        Set(ByVal value As Decimal)
            ' A value written here is kept until reassigned or until the session discards the
            ' object's changes. No later slot overwrites it.
            SetPropertyValue(Of Decimal)("StavSuma09", _StavSuma09, value)
        End Set
    End Property

    Private _StavSuma10 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "StavSuma10", "StavSuma10")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property StavSuma10() As Decimal
        Get
            Return _StavSuma10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("StavSuma10", _StavSuma10, value)
        End Set
    End Property

    Private _StavSuma11 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "StavSuma11", "StavSuma11")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property StavSuma11() As Decimal
        Get
            Return _StavSuma11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("StavSuma11", _StavSuma11, value)
        End Set
    End Property

    ''' <summary>
    ''' StavSuma12 ends the thirteen-slot family and pairs by suffix with Stav12 and with slot 12 of
    ''' the ten families numbered 01 to 12.
    ''' </summary>
    Private _StavSuma12 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "StavSuma12", "StavSuma12")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property StavSuma12() As Decimal
        Get
            Return _StavSuma12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("StavSuma12", _StavSuma12, value)
        End Set
    End Property
#End Region

#Region "Obrat"
    ''' <summary>
    ''' The backing field is the lower-case _on01, while the property and the name string use ON01.
    ''' VB identifiers are case-insensitive, but the string must still follow the property name ON01
    ''' and not the field name.
    ''' </summary>
    Private _on01 As Decimal
    ''' <summary>
    ''' The ON family has twelve slots, 01 to 12, with no 00. ON01 lines up with Stav01 and
    ''' StavSuma01 only by suffix, and nothing here computes ON01 from a difference of Stav values.
    ''' </summary>
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ON01", "ON01")>
    Public Property ON01() As Decimal
        Get
            Return _on01
        End Get
        Set(ByVal value As Decimal)
            ' As elsewhere, equal values raise no change notice, and any Decimal, positive,
            ' negative or zero, is stored as given.
            SetPropertyValue(Of Decimal)("ON01", _on01, value)
        End Set
    End Property

    ''' <summary>
    ''' ON02 to ON12 repeat the ON01 pattern, each with its own lower-case backing field and
    ''' upper-case property name.
    ''' </summary>
    Private _on02 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ON02", "ON02")>
    Public Property ON02() As Decimal
        Get
            Return _on02
        End Get
        Set(ByVal value As Decimal)
            ' If a property here were renamed, this string and the DXDisplayName key would have to
            ' change together; the field name _on02 can stay as it is.
            SetPropertyValue(Of Decimal)("ON02", _on02, value)
        End Set
    End Property

    Private _on03 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ON03", "ON03")>
    Public Property ON03() As Decimal
        Get
            Return _on03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ON03", _on03, value)
        End Set
    End Property

    Private _on04 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ON04", "ON04")>
    Public Property ON04() As Decimal
        Get
            Return _on04
        End Get
        Set(ByVal value As Decimal)
            ' Assigning ON04 affects only _on04. No other ON slot and no Stav slot is
            ' recalculated.
            SetPropertyValue(Of Decimal)("ON04", _on04, value)
        End Set
    End Property

    Private _on05 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ON05", "ON05")>
    Public Property ON05() As Decimal
        Get
            Return _on05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ON05", _on05, value)
        End Set
    End Property

    Private _on06 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ON06", "ON06")>
    Public Property ON06() As Decimal
        Get
            Return _on06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ON06", _on06, value)
        End Set
    End Property

    Private _on07 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ON07", "ON07")>
    Public Property ON07() As Decimal
        Get
            Return _on07
        End Get
        Set(ByVal value As Decimal)
            ' Each ON setter reports under its own name, so a bound view refreshes only the ON
            ' column that actually changed.
            SetPropertyValue(Of Decimal)("ON07", _on07, value)
        End Set
    End Property

    Private _on08 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ON08", "ON08")>
    Public Property ON08() As Decimal
        Get
            Return _on08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ON08", _on08, value)
        End Set
    End Property

    Private _on09 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ON09", "ON09")>
    Public Property ON09() As Decimal
        Get
            Return _on09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ON09", _on09, value)
        End Set
    End Property

    Private _on10 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ON10", "ON10")>
    Public Property ON10() As Decimal
        Get
            Return _on10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ON10", _on10, value)
        End Set
    End Property

    Private _on11 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ON11", "ON11")>
    Public Property ON11() As Decimal
        Get
            Return _on11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ON11", _on11, value)
        End Set
    End Property

    ''' <summary>
    ''' ON12 is the last ON slot. Both enclosing regions close after it, and regions only group code
    ''' in the editor without changing compiled behaviour.
    ''' </summary>
    Private _on12 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ON12", "ON12")>
    Public Property ON12() As Decimal
        Get
            Return _on12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ON12", _on12, value)
        End Set
    End Property
#End Region
#End Region

#Region "Ceny"

#Region "PrijemSumaExt"

    ''' <summary>
    ''' The Ceny region opens with PrijemSumaExt01 to 12. Each pairs by suffix with PrijemSumaInt of
    ''' the same number, but the class neither adds, compares nor copies one into the other.
    ''' </summary>
    Private _PrijemSumaExt01 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaExt01", "PrijemSumaExt01")>
    Public Property PrijemSumaExt01() As Decimal
        Get
            Return _PrijemSumaExt01
        End Get
        Set(ByVal value As Decimal)
            ' The setter stores the value as given. A PrijemSumaExt slot is never derived from the
            ' PrijemExt slot with the same suffix, so both must be written by callers.
            SetPropertyValue(Of Decimal)("PrijemSumaExt01", _PrijemSumaExt01, value)
        End Set
    End Property

    Private _PrijemSumaExt02 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaExt02", "PrijemSumaExt02")>
    Public Property PrijemSumaExt02() As Decimal
        Get
            Return _PrijemSumaExt02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaExt02", _PrijemSumaExt02, value)
        End Set
    End Property

    Private _PrijemSumaExt03 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaExt03", "PrijemSumaExt03")>
    Public Property PrijemSumaExt03() As Decimal
        Get
            Return _PrijemSumaExt03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaExt03", _PrijemSumaExt03, value)
        End Set
    End Property

    Private _PrijemSumaExt04 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaExt04", "PrijemSumaExt04")>
    Public Property PrijemSumaExt04() As Decimal
        Get
            Return _PrijemSumaExt04
        End Get
        Set(ByVal value As Decimal)
            ' Like the others, PrijemSumaExt04 starts at zero on a new record until code assigns
            ' it.
            SetPropertyValue(Of Decimal)("PrijemSumaExt04", _PrijemSumaExt04, value)
        End Set
    End Property

    Private _PrijemSumaExt05 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaExt05", "PrijemSumaExt05")>
    Public Property PrijemSumaExt05() As Decimal
        Get
            Return _PrijemSumaExt05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaExt05", _PrijemSumaExt05, value)
        End Set
    End Property

    Private _PrijemSumaExt06 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaExt06", "PrijemSumaExt06")>
    Public Property PrijemSumaExt06() As Decimal
        Get
            Return _PrijemSumaExt06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaExt06", _PrijemSumaExt06, value)
        End Set
    End Property

    Private _PrijemSumaExt07 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaExt07", "PrijemSumaExt07")>
    Public Property PrijemSumaExt07() As Decimal
        Get
            Return _PrijemSumaExt07
        End Get
        Set(ByVal value As Decimal)
            ' A change here is reported only under PrijemSumaExt07. Listeners watching PrijemExt07
            ' or PrijemSumaInt07 get no notice.
            SetPropertyValue(Of Decimal)("PrijemSumaExt07", _PrijemSumaExt07, value)
        End Set
    End Property

    Private _PrijemSumaExt08 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaExt08", "PrijemSumaExt08")>
    Public Property PrijemSumaExt08() As Decimal
        Get
            Return _PrijemSumaExt08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaExt08", _PrijemSumaExt08, value)
        End Set
    End Property

    Private _PrijemSumaExt09 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaExt09", "PrijemSumaExt09")>
    Public Property PrijemSumaExt09() As Decimal
        Get
            Return _PrijemSumaExt09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaExt09", _PrijemSumaExt09, value)
        End Set
    End Property

    Private _PrijemSumaExt10 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaExt10", "PrijemSumaExt10")>
    Public Property PrijemSumaExt10() As Decimal
        Get
            Return _PrijemSumaExt10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaExt10", _PrijemSumaExt10, value)
        End Set
    End Property

    Private _PrijemSumaExt11 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaExt11", "PrijemSumaExt11")>
    Public Property PrijemSumaExt11() As Decimal
        Get
            Return _PrijemSumaExt11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaExt11", _PrijemSumaExt11, value)
        End Set
    End Property

    ''' <summary>
    ''' PrijemSumaExt12 closes its family of twelve slots, 01 to 12, with no 00 slot.
    ''' </summary>
    Private _PrijemSumaExt12 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaExt12", "PrijemSumaExt12")>
    Public Property PrijemSumaExt12() As Decimal
        Get
            Return _PrijemSumaExt12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaExt12", _PrijemSumaExt12, value)
        End Set
    End Property

#End Region

#Region "PrijemSumaInt"
    ''' <summary>
    ''' PrijemSumaInt01 to 12 sit in their own region, parallel to PrijemSumaExt. For example,
    ''' PrijemSumaInt05 and PrijemSumaExt05 are independent fields that share only the suffix.
    ''' </summary>
    Private _PrijemSumaInt01 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaInt01", "PrijemSumaInt01")>
    Public Property PrijemSumaInt01() As Decimal
        Get
            Return _PrijemSumaInt01
        End Get
        Set(ByVal value As Decimal)
            ' The name string carries the Int infix. Swapping it with Ext would make this setter
            ' report a change under the Ext property.
            SetPropertyValue(Of Decimal)("PrijemSumaInt01", _PrijemSumaInt01, value)
        End Set
    End Property

    Private _PrijemSumaInt02 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaInt02", "PrijemSumaInt02")>
    Public Property PrijemSumaInt02() As Decimal
        Get
            Return _PrijemSumaInt02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaInt02", _PrijemSumaInt02, value)
        End Set
    End Property

    Private _PrijemSumaInt03 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaInt03", "PrijemSumaInt03")>
    Public Property PrijemSumaInt03() As Decimal
        Get
            Return _PrijemSumaInt03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaInt03", _PrijemSumaInt03, value)
        End Set
    End Property

    Private _PrijemSumaInt04 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaInt04", "PrijemSumaInt04")>
    Public Property PrijemSumaInt04() As Decimal
        Get
            Return _PrijemSumaInt04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaInt04", _PrijemSumaInt04, value)
        End Set
    End Property

    Private _PrijemSumaInt05 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaInt05", "PrijemSumaInt05")>
    Public Property PrijemSumaInt05() As Decimal
        Get
            Return _PrijemSumaInt05
        End Get
        Set(ByVal value As Decimal)
            ' No validation applies: zero, negative and very large Decimal values are all
            ' accepted.
            SetPropertyValue(Of Decimal)("PrijemSumaInt05", _PrijemSumaInt05, value)
        End Set
    End Property

    Private _PrijemSumaInt06 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaInt06", "PrijemSumaInt06")>
    Public Property PrijemSumaInt06() As Decimal
        Get
            Return _PrijemSumaInt06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaInt06", _PrijemSumaInt06, value)
        End Set
    End Property

    Private _PrijemSumaInt07 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaInt07", "PrijemSumaInt07")>
    Public Property PrijemSumaInt07() As Decimal
        Get
            Return _PrijemSumaInt07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaInt07", _PrijemSumaInt07, value)
        End Set
    End Property

    Private _PrijemSumaInt08 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaInt08", "PrijemSumaInt08")>
    Public Property PrijemSumaInt08() As Decimal
        Get
            Return _PrijemSumaInt08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaInt08", _PrijemSumaInt08, value)
        End Set
    End Property

    Private _PrijemSumaInt09 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaInt09", "PrijemSumaInt09")>
    Public Property PrijemSumaInt09() As Decimal
        Get
            Return _PrijemSumaInt09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaInt09", _PrijemSumaInt09, value)
        End Set
    End Property

    Private _PrijemSumaInt10 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaInt10", "PrijemSumaInt10")>
    Public Property PrijemSumaInt10() As Decimal
        Get
            Return _PrijemSumaInt10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaInt10", _PrijemSumaInt10, value)
        End Set
    End Property

    Private _PrijemSumaInt11 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaInt11", "PrijemSumaInt11")>
    Public Property PrijemSumaInt11() As Decimal
        Get
            Return _PrijemSumaInt11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemSumaInt11", _PrijemSumaInt11, value)
        End Set
    End Property

    Private _PrijemSumaInt12 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemSumaInt12", "PrijemSumaInt12")>
    Public Property PrijemSumaInt12() As Decimal
        Get
            Return _PrijemSumaInt12
        End Get
        Set(ByVal value As Decimal)
            ' PrijemSumaInt12 is the last slot of this family, and the region closes after it.
            SetPropertyValue(Of Decimal)("PrijemSumaInt12", _PrijemSumaInt12, value)
        End Set
    End Property
#End Region


#Region "Prijem"
    ''' <summary>
    ''' The Prijem region holds two families, PrijemExt01 to 12 followed by PrijemInt01 to 12,
    ''' twenty-four properties in all. The region name covers both.
    ''' </summary>
    Private _PrijemExt01 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemExt01", "PrijemExt01")>
    Public Property PrijemExt01() As Decimal
        Get
            Return _PrijemExt01
        End Get
        Set(ByVal value As Decimal)
            ' Writing PrijemExt01 does not update PrijemSumaExt01 or any other slot. Totals, if
            ' needed, must be maintained by the code that writes these values.
            SetPropertyValue(Of Decimal)("PrijemExt01", _PrijemExt01, value)
        End Set
    End Property

    Private _PrijemExt02 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemExt02", "PrijemExt02")>
    Public Property PrijemExt02() As Decimal
        Get
            Return _PrijemExt02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemExt02", _PrijemExt02, value)
        End Set
    End Property

    Private _PrijemExt03 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemExt03", "PrijemExt03")>
    Public Property PrijemExt03() As Decimal
        Get
            Return _PrijemExt03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemExt03", _PrijemExt03, value)
        End Set
    End Property

    Private _PrijemExt04 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemExt04", "PrijemExt04")>
    Public Property PrijemExt04() As Decimal
        Get
            Return _PrijemExt04
        End Get
        Set(ByVal value As Decimal)
            ' The backing field is written through ByRef inside SetPropertyValue, so the getter
            ' returns the new value right after a changing assignment.
            SetPropertyValue(Of Decimal)("PrijemExt04", _PrijemExt04, value)
        End Set
    End Property

    Private _PrijemExt05 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemExt05", "PrijemExt05")>
    Public Property PrijemExt05() As Decimal
        Get
            Return _PrijemExt05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemExt05", _PrijemExt05, value)
        End Set
    End Property

    Private _PrijemExt06 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemExt06", "PrijemExt06")>
    Public Property PrijemExt06() As Decimal
        Get
            Return _PrijemExt06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemExt06", _PrijemExt06, value)
        End Set
    End Property

    Private _PrijemExt07 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemExt07", "PrijemExt07")>
    Public Property PrijemExt07() As Decimal
        Get
            Return _PrijemExt07
        End Get
        Set(ByVal value As Decimal)
            ' Assigning the value already stored raises no notice, so repeated writes of unchanged
            ' figures leave the object's tracked state unchanged.
            SetPropertyValue(Of Decimal)("PrijemExt07", _PrijemExt07, value)
        End Set
    End Property

    Private _PrijemExt08 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemExt08", "PrijemExt08")>
    Public Property PrijemExt08() As Decimal
        Get
            Return _PrijemExt08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemExt08", _PrijemExt08, value)
        End Set
    End Property

    Private _PrijemExt09 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemExt09", "PrijemExt09")>
    Public Property PrijemExt09() As Decimal
        Get
            Return _PrijemExt09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemExt09", _PrijemExt09, value)
        End Set
    End Property

    Private _PrijemExt10 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemExt10", "PrijemExt10")>
    Public Property PrijemExt10() As Decimal
        Get
            Return _PrijemExt10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemExt10", _PrijemExt10, value)
        End Set
    End Property

    Private _PrijemExt11 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemExt11", "PrijemExt11")>
    Public Property PrijemExt11() As Decimal
        Get
            Return _PrijemExt11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemExt11", _PrijemExt11, value)
        End Set
    End Property

    ''' <summary>
    ''' PrijemExt12 ends the Ext half of this region. The Int half begins immediately below with its
    ''' own suffixes 01 to 12.
    ''' </summary>
    Private _PrijemExt12 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemExt12", "PrijemExt12")>
    Public Property PrijemExt12() As Decimal
        Get
            Return _PrijemExt12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemExt12", _PrijemExt12, value)
        End Set
    End Property

    ''' <summary>
    ''' PrijemInt01 to 12 mirror PrijemExt slot for slot. PrijemInt01 and PrijemExt01 share only the
    ''' suffix; neither reads the other.
    ''' </summary>
    Private _PrijemInt01 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemInt01", "PrijemInt01")>
    Public Property PrijemInt01() As Decimal
        Get
            Return _PrijemInt01
        End Get
        Set(ByVal value As Decimal)
            ' Like its Ext counterpart, this setter reports only under its own property name and
            ' changes only _PrijemInt01.
            SetPropertyValue(Of Decimal)("PrijemInt01", _PrijemInt01, value)
        End Set
    End Property

    Private _PrijemInt02 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemInt02", "PrijemInt02")>
    Public Property PrijemInt02() As Decimal
        Get
            Return _PrijemInt02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemInt02", _PrijemInt02, value)
        End Set
    End Property

    Private _PrijemInt03 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemInt03", "PrijemInt03")>
    Public Property PrijemInt03() As Decimal
        Get
            Return _PrijemInt03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemInt03", _PrijemInt03, value)
        End Set
    End Property

    Private _PrijemInt04 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemInt04", "PrijemInt04")>
    Public Property PrijemInt04() As Decimal
        Get
            Return _PrijemInt04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemInt04", _PrijemInt04, value)
        End Set
    End Property

    Private _PrijemInt05 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemInt05", "PrijemInt05")>
    Public Property PrijemInt05() As Decimal
        Get
            Return _PrijemInt05
        End Get
        Set(ByVal value As Decimal)
            ' Negative values are stored unchanged, as no sign or range rule exists in this class.
            SetPropertyValue(Of Decimal)("PrijemInt05", _PrijemInt05, value)
        End Set
    End Property

    Private _PrijemInt06 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemInt06", "PrijemInt06")>
    Public Property PrijemInt06() As Decimal
        Get
            Return _PrijemInt06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemInt06", _PrijemInt06, value)
        End Set
    End Property

    Private _PrijemInt07 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemInt07", "PrijemInt07")>
    Public Property PrijemInt07() As Decimal
        Get
            Return _PrijemInt07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemInt07", _PrijemInt07, value)
        End Set
    End Property

    Private _PrijemInt08 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemInt08", "PrijemInt08")>
    Public Property PrijemInt08() As Decimal
        Get
            Return _PrijemInt08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemInt08", _PrijemInt08, value)
        End Set
    End Property

    Private _PrijemInt09 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemInt09", "PrijemInt09")>
    Public Property PrijemInt09() As Decimal
        Get
            Return _PrijemInt09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemInt09", _PrijemInt09, value)
        End Set
    End Property

    Private _PrijemInt10 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemInt10", "PrijemInt10")>
    Public Property PrijemInt10() As Decimal
        Get
            Return _PrijemInt10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemInt10", _PrijemInt10, value)
        End Set
    End Property

    Private _PrijemInt11 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemInt11", "PrijemInt11")>
    Public Property PrijemInt11() As Decimal
        Get
            Return _PrijemInt11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemInt11", _PrijemInt11, value)
        End Set
    End Property

    Private _PrijemInt12 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "PrijemInt12", "PrijemInt12")>
    Public Property PrijemInt12() As Decimal
        Get
            Return _PrijemInt12
        End Get
        Set(ByVal value As Decimal)
            ' PrijemInt12 is the last Prijem slot. The region closes after it.
            SetPropertyValue(Of Decimal)("PrijemInt12", _PrijemInt12, value)
        End Set
    End Property
#End Region

#Region "VydajSuma"
    ''' <summary>
    ''' The VydajSuma region holds both VydajSumaExt01 to 12 and VydajSumaInt01 to 12, whereas the
    ''' PrijemSuma families are split across two regions. The grouping has no effect on behaviour.
    ''' </summary>
    Private _VydajSumaExt01 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaExt01", "VydajSumaExt01")>
    Public Property VydajSumaExt01() As Decimal
        Get
            Return _VydajSumaExt01
        End Get
        Set(ByVal value As Decimal)
            ' VydajSumaExt01 is stored independently: it is not offset against PrijemSumaExt01 or
            ' any Stav slot, and nothing here computes a balance from Prijem and Vydaj.
            SetPropertyValue(Of Decimal)("VydajSumaExt01", _VydajSumaExt01, value)
        End Set
    End Property

    Private _VydajSumaExt02 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaExt02", "VydajSumaExt02")>
    Public Property VydajSumaExt02() As Decimal
        Get
            Return _VydajSumaExt02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaExt02", _VydajSumaExt02, value)
        End Set
    End Property

    Private _VydajSumaExt03 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaExt03", "VydajSumaExt03")>
    Public Property VydajSumaExt03() As Decimal
        Get
            Return _VydajSumaExt03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaExt03", _VydajSumaExt03, value)
        End Set
    End Property

    Private _VydajSumaExt04 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaExt04", "VydajSumaExt04")>
    Public Property VydajSumaExt04() As Decimal
        Get
            Return _VydajSumaExt04
        End Get
        Set(ByVal value As Decimal)
            ' Each assignment that changes the value raises exactly one notice for VydajSumaExt04.
            ' Equal values raise none.
            SetPropertyValue(Of Decimal)("VydajSumaExt04", _VydajSumaExt04, value)
        End Set
    End Property

    Private _VydajSumaExt05 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaExt05", "VydajSumaExt05")>
    Public Property VydajSumaExt05() As Decimal
        Get
            Return _VydajSumaExt05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaExt05", _VydajSumaExt05, value)
        End Set
    End Property

    Private _VydajSumaExt06 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaExt06", "VydajSumaExt06")>
    Public Property VydajSumaExt06() As Decimal
        Get
            Return _VydajSumaExt06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaExt06", _VydajSumaExt06, value)
        End Set
    End Property

    Private _VydajSumaExt07 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaExt07", "VydajSumaExt07")>
    Public Property VydajSumaExt07() As Decimal
        Get
            Return _VydajSumaExt07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaExt07", _VydajSumaExt07, value)
        End Set
    End Property

    Private _VydajSumaExt08 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaExt08", "VydajSumaExt08")>
    Public Property VydajSumaExt08() As Decimal
        Get
            Return _VydajSumaExt08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaExt08", _VydajSumaExt08, value)
        End Set
    End Property

    Private _VydajSumaExt09 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaExt09", "VydajSumaExt09")>
    Public Property VydajSumaExt09() As Decimal
        Get
            Return _VydajSumaExt09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaExt09", _VydajSumaExt09, value)
        End Set
    End Property

    Private _VydajSumaExt10 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaExt10", "VydajSumaExt10")>
    Public Property VydajSumaExt10() As Decimal
        Get
            Return _VydajSumaExt10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaExt10", _VydajSumaExt10, value)
        End Set
    End Property

    Private _VydajSumaExt11 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaExt11", "VydajSumaExt11")>
    Public Property VydajSumaExt11() As Decimal
        Get
            Return _VydajSumaExt11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaExt11", _VydajSumaExt11, value)
        End Set
    End Property

    ''' <summary>
    ''' VydajSumaExt12 ends the Ext half of this region, and VydajSumaInt starts below.
    ''' </summary>
    Private _VydajSumaExt12 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaExt12", "VydajSumaExt12")>
    Public Property VydajSumaExt12() As Decimal
        Get
            Return _VydajSumaExt12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaExt12", _VydajSumaExt12, value)
        End Set
    End Property

    ''' <summary>
    ''' VydajSumaInt01 to 12 follow the same pattern and pair by suffix with VydajSumaExt, with no
    ''' computed link between the two.
    ''' </summary>
    Private _VydajSumaInt01 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaInt01", "VydajSumaInt01")>
    Public Property VydajSumaInt01() As Decimal
        Get
            Return _VydajSumaInt01
        End Get
        Set(ByVal value As Decimal)
            ' The string passed must stay VydajSumaInt01 to match the property. The private field
            ' name could change without affecting notifications.
            SetPropertyValue(Of Decimal)("VydajSumaInt01", _VydajSumaInt01, value)
        End Set
    End Property

    Private _VydajSumaInt02 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaInt02", "VydajSumaInt02")>
    Public Property VydajSumaInt02() As Decimal
        Get
            Return _VydajSumaInt02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaInt02", _VydajSumaInt02, value)
        End Set
    End Property

    Private _VydajSumaInt03 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaInt03", "VydajSumaInt03")>
    Public Property VydajSumaInt03() As Decimal
        Get
            Return _VydajSumaInt03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaInt03", _VydajSumaInt03, value)
        End Set
    End Property

    Private _VydajSumaInt04 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaInt04", "VydajSumaInt04")>
    Public Property VydajSumaInt04() As Decimal
        Get
            Return _VydajSumaInt04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaInt04", _VydajSumaInt04, value)
        End Set
    End Property

    Private _VydajSumaInt05 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaInt05", "VydajSumaInt05")>
    Public Property VydajSumaInt05() As Decimal
        Get
            Return _VydajSumaInt05
        End Get
        Set(ByVal value As Decimal)
            ' Any Decimal is accepted; the class does not require this value to stay below or
            ' above the matching PrijemSumaInt slot.
            SetPropertyValue(Of Decimal)("VydajSumaInt05", _VydajSumaInt05, value)
        End Set
    End Property

    Private _VydajSumaInt06 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaInt06", "VydajSumaInt06")>
    Public Property VydajSumaInt06() As Decimal
        Get
            Return _VydajSumaInt06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaInt06", _VydajSumaInt06, value)
        End Set
    End Property

    Private _VydajSumaInt07 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaInt07", "VydajSumaInt07")>
    Public Property VydajSumaInt07() As Decimal
        Get
            Return _VydajSumaInt07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaInt07", _VydajSumaInt07, value)
        End Set
    End Property

    Private _VydajSumaInt08 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaInt08", "VydajSumaInt08")>
    Public Property VydajSumaInt08() As Decimal
        Get
            Return _VydajSumaInt08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaInt08", _VydajSumaInt08, value)
        End Set
    End Property

    Private _VydajSumaInt09 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaInt09", "VydajSumaInt09")>
    Public Property VydajSumaInt09() As Decimal
        Get
            Return _VydajSumaInt09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaInt09", _VydajSumaInt09, value)
        End Set
    End Property

    Private _VydajSumaInt10 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaInt10", "VydajSumaInt10")>
    Public Property VydajSumaInt10() As Decimal
        Get
            Return _VydajSumaInt10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaInt10", _VydajSumaInt10, value)
        End Set
    End Property

    Private _VydajSumaInt11 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaInt11", "VydajSumaInt11")>
    Public Property VydajSumaInt11() As Decimal
        Get
            Return _VydajSumaInt11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaInt11", _VydajSumaInt11, value)
        End Set
    End Property

    ''' <summary>
    ''' VydajSumaInt12 closes this family and the region.
    ''' </summary>
    Private _VydajSumaInt12 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajSumaInt12", "VydajSumaInt12")>
    Public Property VydajSumaInt12() As Decimal
        Get
            Return _VydajSumaInt12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajSumaInt12", _VydajSumaInt12, value)
        End Set
    End Property
#End Region

#Region "Vydaj"
    ''' <summary>
    ''' The Vydaj region holds VydajExt01 to 12 followed by VydajInt01 to 12, twenty-four properties
    ''' that mirror the Prijem region's layout.
    ''' </summary>
    Private _VydajExt01 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajExt01", "VydajExt01")>
    Public Property VydajExt01() As Decimal
        Get
            Return _VydajExt01
        End Get
        Set(ByVal value As Decimal)
            ' Writing VydajExt01 updates no sum slot. VydajSumaExt01 keeps whatever value it last
            ' received.
            SetPropertyValue(Of Decimal)("VydajExt01", _VydajExt01, value)
        End Set
    End Property

    Private _VydajExt02 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajExt02", "VydajExt02")>
    Public Property VydajExt02() As Decimal
        Get
            Return _VydajExt02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajExt02", _VydajExt02, value)
        End Set
    End Property

    Private _VydajExt03 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajExt03", "VydajExt03")>
    Public Property VydajExt03() As Decimal
        Get
            Return _VydajExt03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajExt03", _VydajExt03, value)
        End Set
    End Property

    Private _VydajExt04 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajExt04", "VydajExt04")>
    Public Property VydajExt04() As Decimal
        Get
            Return _VydajExt04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajExt04", _VydajExt04, value)
        End Set
    End Property

    Private _VydajExt05 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajExt05", "VydajExt05")>
    Public Property VydajExt05() As Decimal
        Get
            Return _VydajExt05
        End Get
        Set(ByVal value As Decimal)
            ' A setter runs only on assignment, so a value loaded with the record stays as loaded
            ' until code writes a different one.
            SetPropertyValue(Of Decimal)("VydajExt05", _VydajExt05, value)
        End Set
    End Property

    Private _VydajExt06 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajExt06", "VydajExt06")>
    Public Property VydajExt06() As Decimal
        Get
            Return _VydajExt06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajExt06", _VydajExt06, value)
        End Set
    End Property

    Private _VydajExt07 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajExt07", "VydajExt07")>
    Public Property VydajExt07() As Decimal
        Get
            Return _VydajExt07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajExt07", _VydajExt07, value)
        End Set
    End Property

    Private _VydajExt08 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajExt08", "VydajExt08")>
    Public Property VydajExt08() As Decimal
        Get
            Return _VydajExt08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajExt08", _VydajExt08, value)
        End Set
    End Property

    Private _VydajExt09 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajExt09", "VydajExt09")>
    Public Property VydajExt09() As Decimal
        Get
            Return _VydajExt09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajExt09", _VydajExt09, value)
        End Set
    End Property

    Private _VydajExt10 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajExt10", "VydajExt10")>
    Public Property VydajExt10() As Decimal
        Get
            Return _VydajExt10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajExt10", _VydajExt10, value)
        End Set
    End Property

    Private _VydajExt11 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajExt11", "VydajExt11")>
    Public Property VydajExt11() As Decimal
        Get
            Return _VydajExt11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajExt11", _VydajExt11, value)
        End Set
    End Property

    ''' <summary>
    ''' VydajExt12 ends the Ext half; VydajInt01 begins just below.
    ''' </summary>
    Private _VydajExt12 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajExt12", "VydajExt12")>
    Public Property VydajExt12() As Decimal
        Get
            Return _VydajExt12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajExt12", _VydajExt12, value)
        End Set
    End Property

    ''' <summary>
    ''' VydajInt01 to 12 follow VydajExt slot for slot and pair by suffix with PrijemInt; nothing
    ''' here subtracts one from the other.
    ''' </summary>
    Private _VydajInt01 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajInt01", "VydajInt01")>
    Public Property VydajInt01() As Decimal
        Get
            Return _VydajInt01
        End Get
        Set(ByVal value As Decimal)
            ' The name string matches the property VydajInt01 exactly, which change notifications
            ' depend on.
            SetPropertyValue(Of Decimal)("VydajInt01", _VydajInt01, value)
        End Set
    End Property

    Private _VydajInt02 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajInt02", "VydajInt02")>
    Public Property VydajInt02() As Decimal
        Get
            Return _VydajInt02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajInt02", _VydajInt02, value)
        End Set
    End Property

    Private _VydajInt03 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajInt03", "VydajInt03")>
    Public Property VydajInt03() As Decimal
        Get
            Return _VydajInt03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajInt03", _VydajInt03, value)
        End Set
    End Property

    Private _VydajInt04 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajInt04", "VydajInt04")>
    Public Property VydajInt04() As Decimal
        Get
            Return _VydajInt04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajInt04", _VydajInt04, value)
        End Set
    End Property

    Private _VydajInt05 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajInt05", "VydajInt05")>
    Public Property VydajInt05() As Decimal
        Get
            Return _VydajInt05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajInt05", _VydajInt05, value)
        End Set
    End Property

    Private _VydajInt06 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajInt06", "VydajInt06")>
    Public Property VydajInt06() As Decimal
        Get
            Return _VydajInt06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajInt06", _VydajInt06, value)
        End Set
    End Property

    Private _VydajInt07 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajInt07", "VydajInt07")>
    Public Property VydajInt07() As Decimal
        Get
            Return _VydajInt07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajInt07", _VydajInt07, value)
        End Set
    End Property

    Private _VydajInt08 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajInt08", "VydajInt08")>
    Public Property VydajInt08() As Decimal
        Get
            Return _VydajInt08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajInt08", _VydajInt08, value)
        End Set
    End Property

    Private _VydajInt09 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajInt09", "VydajInt09")>
    Public Property VydajInt09() As Decimal
        Get
            Return _VydajInt09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajInt09", _VydajInt09, value)
        End Set
    End Property

    Private _VydajInt10 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajInt10", "VydajInt10")>
    Public Property VydajInt10() As Decimal
        Get
            Return _VydajInt10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajInt10", _VydajInt10, value)
        End Set
    End Property

    Private _VydajInt11 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajInt11", "VydajInt11")>
    Public Property VydajInt11() As Decimal
        Get
            Return _VydajInt11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajInt11", _VydajInt11, value)
        End Set
    End Property

    ''' <summary>
    ''' VydajInt12 is the last Vydaj slot before the ZaporSuma region.
    ''' </summary>
    Private _VydajInt12 As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "VydajInt12", "VydajInt12")>
    Public Property VydajInt12() As Decimal
        Get
            Return _VydajInt12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VydajInt12", _VydajInt12, value)
        End Set
    End Property
#End Region

#Region "ZaporSuma"
    ''' <summary>
    ''' ZaporSuma has twelve slots, 01 to 12, and unlike Prijem and Vydaj it has no Ext/Int split
    ''' and no separate non-sum family. As elsewhere, nothing here fills it from other slots.
    ''' </summary>
    Private _ZaporSuma01 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ZaporSuma01", "ZaporSuma01")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property ZaporSuma01() As Decimal
        Get
            Return _ZaporSuma01
        End Get
        Set(ByVal value As Decimal)
            ' The setter accepts any Decimal; a zero, positive or negative value is stored and
            ' reported the same way.
            SetPropertyValue(Of Decimal)("ZaporSuma01", _ZaporSuma01, value)
        End Set
    End Property

    Private _ZaporSuma02 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ZaporSuma02", "ZaporSuma02")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property ZaporSuma02() As Decimal
        Get
            Return _ZaporSuma02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZaporSuma02", _ZaporSuma02, value)
        End Set
    End Property

    Private _ZaporSuma03 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ZaporSuma03", "ZaporSuma03")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property ZaporSuma03() As Decimal
        Get
            Return _ZaporSuma03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZaporSuma03", _ZaporSuma03, value)
        End Set
    End Property

    Private _ZaporSuma04 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ZaporSuma04", "ZaporSuma04")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property ZaporSuma04() As Decimal
        Get
            Return _ZaporSuma04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZaporSuma04", _ZaporSuma04, value)
        End Set
    End Property

    Private _ZaporSuma05 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ZaporSuma05", "ZaporSuma05")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property ZaporSuma05() As Decimal
        Get
            Return _ZaporSuma05
        End Get
        Set(ByVal value As Decimal)
            ' Writing ZaporSuma05 leaves every other slot with suffix 05 unchanged.
            SetPropertyValue(Of Decimal)("ZaporSuma05", _ZaporSuma05, value)
        End Set
    End Property

    Private _ZaporSuma06 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ZaporSuma06", "ZaporSuma06")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property ZaporSuma06() As Decimal
        Get
            Return _ZaporSuma06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZaporSuma06", _ZaporSuma06, value)
        End Set
    End Property

    Private _ZaporSuma07 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ZaporSuma07", "ZaporSuma07")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property ZaporSuma07() As Decimal
        Get
            Return _ZaporSuma07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZaporSuma07", _ZaporSuma07, value)
        End Set
    End Property

    Private _ZaporSuma08 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ZaporSuma08", "ZaporSuma08")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property ZaporSuma08() As Decimal
        Get
            Return _ZaporSuma08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZaporSuma08", _ZaporSuma08, value)
        End Set
    End Property

    Private _ZaporSuma09 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ZaporSuma09", "ZaporSuma09")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property ZaporSuma09() As Decimal
        Get
            Return _ZaporSuma09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZaporSuma09", _ZaporSuma09, value)
        End Set
    End Property

    Private _ZaporSuma10 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ZaporSuma10", "ZaporSuma10")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property ZaporSuma10() As Decimal
        Get
            Return _ZaporSuma10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZaporSuma10", _ZaporSuma10, value)
        End Set
    End Property

    Private _ZaporSuma11 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ZaporSuma11", "ZaporSuma11")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property ZaporSuma11() As Decimal
        Get
            Return _ZaporSuma11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZaporSuma11", _ZaporSuma11, value)
        End Set
    End Property

    ''' <summary>
    ''' ZaporSuma12 is the last numbered slot in the class. After it, both the ZaporSuma region and
    ''' the outer Ceny region close.
    ''' </summary>
    Private _ZaporSuma12 As Decimal
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "ZaporSuma12", "ZaporSuma12")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property ZaporSuma12() As Decimal
        Get
            Return _ZaporSuma12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZaporSuma12", _ZaporSuma12, value)
        End Set
    End Property
#End Region

#End Region

    ''' <summary>
    ''' Karta is the only non-numeric property and the only one without ShowInGrid. It holds a
    ''' reference to a tKarta, so several records can point to the same instance.
    ''' </summary>
    Private _Karta As tKarta
    <DXDisplayName(GetType(tKartaFifo), "EcoSunDataRes", "Karta", "Karta")>
    Public Property Karta As tKarta
        Get
            Return _Karta
        End Get
        Set(ByVal value As tKarta)
            ' Nothing checks the value, so Nothing is accepted and clears the reference.
            ' Reassigning the instance already held raises no change notice.
            SetPropertyValue(Of tKarta)("Karta", _Karta, value)
        End Set
    End Property

    ''' <summary>
    ''' The override returns a fixed result that reads no field. Every instance gives the same
    ''' LogString, whatever its slots or Karta hold.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
