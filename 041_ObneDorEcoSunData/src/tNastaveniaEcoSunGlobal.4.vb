' Declares the stored global settings on a partial persistent class: on/off flags for the VTZ,
' UTZ, PU, JU and Fenrevel module groups, notification settings, per-category web protocol
' template texts, and six-slot inspection naming settings with a separator. Every property here
' follows one pattern. The getter returns its backing field unchanged, and the setter hands the
' field, by reference, to SetPropertyValue together with a string equal to the property's own
' name, so the inherited change tracking sees each write. No property validates, clamps or derives
' a value, and none reads another property. The properties can therefore be set in any order, and
' each one persists on its own.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Partial Public Class tNastaveniaEcoSunGlobal
    Inherits ObneDor.Fw.Data.XPObjectObneDor

#Region "Moduly systému"

    ''' <summary>
    ''' The DXDisplayName arguments are a type used to locate the resource file, the resource file
    ''' EcoSunDataRes, the resource key and the fallback caption; here the key and the fallback are
    ''' both the property name.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzModulyNastenneHydranty", "VtzModulyNastenneHydranty")>
    Public Property VtzModulyNastenneHydranty As Boolean
        Get
            ' Returns the stored field as is, so a new, never-assigned settings object reports
            ' False, the Boolean default.
            Return _VtzModulyNastenneHydranty
        End Get
        Set(ByVal value As Boolean)
            ' The literal passed here must stay identical to the property name. SetPropertyValue
            ' raises the change notification under that string, so after a rename a mismatch would
            ' report the change against the wrong property.
            SetPropertyValue(Of Boolean)("VtzModulyNastenneHydranty", _VtzModulyNastenneHydranty, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzModulyNezaradeneZariadenia", "VtzModulyNezaradeneZariadenia")>
    Public Property VtzModulyNezaradeneZariadenia As Boolean
        Get
            ' Plain field read with no dependency on the other module flags; turning this flag on
            ' does not require or set any other setting.
            Return _VtzModulyNezaradeneZariadenia
        End Get
        Set(ByVal value As Boolean)
            ' SetPropertyValue receives the field ByRef, so the actual assignment to
            ' _VtzModulyNezaradeneZariadenia happens inside that call and not in this setter body.
            SetPropertyValue(Of Boolean)("VtzModulyNezaradeneZariadenia", _VtzModulyNezaradeneZariadenia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzModulyKalibraciaZariadenia", "VtzModulyKalibraciaZariadenia")>
    Public Property VtzModulyKalibraciaZariadenia As Boolean
        Get
            ' Returns the stored value directly; nothing here is computed from other settings.
            Return _VtzModulyKalibraciaZariadenia
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VtzModulyKalibraciaZariadenia", _VtzModulyKalibraciaZariadenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Same persisted-flag pattern as the flags above, with its own resource key, so the caption
    ''' can be changed in EcoSunDataRes without touching code.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzModulyVykazyPrac", "VtzModulyVykazyPrac")>
    Public Property VtzModulyVykazyPrac As Boolean
        Get
            Return _VtzModulyVykazyPrac
        End Get
        Set(ByVal value As Boolean)
            ' As with the other setters, assigning the value it already holds still goes through
            ' SetPropertyValue, which decides whether the value has changed.
            SetPropertyValue(Of Boolean)("VtzModulyVykazyPrac", _VtzModulyVykazyPrac, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzModulyPrehliadky", "VtzModulyPrehliadky")>
    Public Property VtzModulyPrehliadky As Boolean
        Get
            ' Independent of UtzModulyPrehliadky further down: the two names differ only by prefix
            ' but have separate backing fields and separate keys.
            Return _VtzModulyPrehliadky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VtzModulyPrehliadky", _VtzModulyPrehliadky, value)
        End Set
    End Property

    ''' <summary>
    ''' Independent of UtzModulyPoruchy; enabling one does not enable the other.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzModulyPoruchy", "VtzModulyPoruchy")>
    Public Property VtzModulyPoruchy As Boolean
        Get
            Return _VtzModulyPoruchy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VtzModulyPoruchy", _VtzModulyPoruchy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzModulyMerania", "VtzModulyMerania")>
    Public Property VtzModulyMerania As Boolean
        Get
            ' Stored separately from the two VtzMerania flags outside this region; the three
            ' values can be combined freely.
            Return _VtzModulyMerania
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VtzModulyMerania", _VtzModulyMerania, value)
        End Set
    End Property

    ''' <summary>
    ''' Independent of UtzModulyNedostatky, which has its own field and key.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzModulyNedostatky", "VtzModulyNedostatky")>
    Public Property VtzModulyNedostatky As Boolean
        Get
            Return _VtzModulyNedostatky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VtzModulyNedostatky", _VtzModulyNedostatky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzModulyRevizneSpravy", "VtzModulyRevizneSpravy")>
    Public Property VtzModulyRevizneSpravy As Boolean
        Get
            ' Plain read of the stored flag with no fallback.
            Return _VtzModulyRevizneSpravy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VtzModulyRevizneSpravy", _VtzModulyRevizneSpravy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzModulyOsvedcenia", "VtzModulyOsvedcenia")>
    Public Property VtzModulyOsvedcenia As Boolean
        Get
            ' Independent of VtzOsvedceniaNotifikacia below; notification settings for this area
            ' are stored whether this module flag is True or False.
            Return _VtzModulyOsvedcenia
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VtzModulyOsvedcenia", _VtzModulyOsvedcenia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzModulySkolenia", "VtzModulySkolenia")>
    Public Property VtzModulySkolenia As Boolean
        Get
            ' Independent of UtzModulySkolenia and of the integer SposobSkoleniaOsob; neither is
            ' checked or adjusted here.
            Return _VtzModulySkolenia
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VtzModulySkolenia", _VtzModulySkolenia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzModulyFakturacia", "VtzModulyFakturacia")>
    Public Property VtzModulyFakturacia As Boolean
        Get
            ' Plain stored flag; nothing else in the class reads it.
            Return _VtzModulyFakturacia
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VtzModulyFakturacia", _VtzModulyFakturacia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzModulyVykonyPrac", "VtzModulyVykonyPrac")>
    Public Property VtzModulyVykonyPrac As Boolean
        Get
            Return _VtzModulyVykonyPrac
        End Get
        Set(ByVal value As Boolean)
            ' Last flag of the VTZ module region; a new flag added to this region needs its own
            ' backing field, its own resource key and a matching name literal in this call.
            SetPropertyValue(Of Boolean)("VtzModulyVykonyPrac", _VtzModulyVykonyPrac, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' This flag and the next are two separate Booleans with no mutual exclusion, so both can be
    ''' True, or both False, at the same time.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzMeraniaZPredchadzajucejPrehliadky", "VtzMeraniaZPredchadzajucejPrehliadky")>
    Public Property VtzMeraniaZPredchadzajucejPrehliadky As Boolean
        Get
            Return _vtzMeraniaZPredchadzajucejPrehliadky
        End Get
        Set(ByVal value As Boolean)
            ' Writes only this flag; VtzMeraniaPriVykonaniPrehliadky is not reset or adjusted when
            ' this one changes.
            SetPropertyValue(Of Boolean)("VtzMeraniaZPredchadzajucejPrehliadky", _vtzMeraniaZPredchadzajucejPrehliadky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzMeraniaPriVykonaniPrehliadky", "VtzMeraniaPriVykonaniPrehliadky")>
    Public Property VtzMeraniaPriVykonaniPrehliadky As Boolean
        Get
            Return _vtzMeraniaPriVykonaniPrehliadky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VtzMeraniaPriVykonaniPrehliadky", _vtzMeraniaPriVykonaniPrehliadky, value)
        End Set
    End Property

#Region "Prehliadky VTZ"

    ''' <summary>
    ''' On/off switch for one notification type; the day count, holder flag and copy address below
    ''' stay stored when this is False.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzOsvedceniaNotifikacia", "VtzOsvedceniaNotifikacia")>
    Public Property VtzOsvedceniaNotifikacia As Boolean
        Get
            Return _vtzOsvedceniaNotifikacia
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VtzOsvedceniaNotifikacia", _vtzOsvedceniaNotifikacia, value)
        End Set
    End Property

    ''' <summary>
    ''' No range check: 0, negative or very large integers are stored as given. For example, 30 is
    ''' kept as 30, and any meaning of the count comes from the code that reads it.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzOsvedceniaNotifPocDniPred", "VtzOsvedceniaNotifPocDniPred")>
    Public Property VtzOsvedceniaNotifPocDniPred As Integer
        Get
            Return _vtzOsvedceniaNotifPocDniPred
        End Get
        Set(ByVal value As Integer)
            ' Integer default is 0, so a record that never had this set reports zero days.
            SetPropertyValue(Of Integer)("VtzOsvedceniaNotifPocDniPred", _vtzOsvedceniaNotifPocDniPred, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzOsvedceniaNotifikaciaDrzitel", "VtzOsvedceniaNotifikaciaDrzitel")>
    Public Property VtzOsvedceniaNotifikaciaDrzitel As Boolean
        Get
            ' Stored independently of VtzOsvedceniaNotifikacia; True here does not switch the
            ' notification on.
            Return _vtzOsvedceniaNotifikaciaDrzitel
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VtzOsvedceniaNotifikaciaDrzitel", _vtzOsvedceniaNotifikaciaDrzitel, value)
        End Set
    End Property

    ''' <summary>
    ''' No Size attribute, so the column gets XPO's default string length rather than the unlimited
    ''' size used for the template fields; a value longer than that limit may not fit the column.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzOsvedceniaNotifikaciaKopia", "VtzOsvedceniaNotifikaciaKopia")>
    Public Property VtzOsvedceniaNotifikaciaKopia As String
        Get
            Return _vtzOsvedceniaNotifikaciaKopia
        End Get
        Set(ByVal value As String)
            ' Nothing and empty strings are passed through unchanged; the setter does no trimming
            ' or format check of the text.
            SetPropertyValue(Of String)("VtzOsvedceniaNotifikaciaKopia", _vtzOsvedceniaNotifikaciaKopia, value)
        End Set
    End Property

    'Prehliadky
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzPrehliadkyNotifikacia", "VtzPrehliadkyNotifikacia")>
    Public Property VtzPrehliadkyNotifikacia As Boolean
        Get
            ' On/off switch for inspection notifications. The day count, repeat value and
            ' additional recipients below are stored separately and are not cleared when this is
            ' False.
            Return _vtzPrehliadkyNotifikacia
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VtzPrehliadkyNotifikacia", _vtzPrehliadkyNotifikacia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzPrehliadkyNotifPocDniPred", "VtzPrehliadkyNotifPocDniPred")>
    Public Property VtzPrehliadkyNotifPocDniPred As Integer
        Get
            ' Integer stored without validation; a value such as -5 is accepted exactly as it is
            ' written.
            Return _vtzPrehliadkyNotifPocDniPred
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("VtzPrehliadkyNotifPocDniPred", _vtzPrehliadkyNotifPocDniPred, value)
        End Set
    End Property

    ''' <summary>
    ''' Integer without bounds; 0 is both the default and a storable value, so a stored 0 does not
    ''' show whether it was ever set.
    ''' </summary>
    Public Property VtzPrehliadkyNotifOpakovanie As Integer
        <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzPrehliadkyNotifOpakovanie", "VtzPrehliadkyNotifOpakovanie")>
        Get
            Return _vtzPrehliadkyNotifOpakovanie
        End Get
        Set(ByVal value As Integer)
            ' Changing this does not touch VtzPrehliadkyNotifPocDniPred; the two integers are
            ' independent columns.
            SetPropertyValue(Of Integer)("VtzPrehliadkyNotifOpakovanie", _vtzPrehliadkyNotifOpakovanie, value)
        End Set
    End Property

    ''' <summary>
    ''' Plain string without a Size attribute, so it falls under XPO's default string length; a long
    ''' recipient list can exceed it where Size(-1) would not.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzPrehliadkyNotifikaciaDalsieAdresy", "VtzPrehliadkyNotifikaciaDalsieAdresy")>
    Public Property VtzPrehliadkyNotifikaciaDalsieAdresy As String
        Get
            Return _vtzPrehliadkyNotifikaciaDalsieAdresy
        End Get
        Set(ByVal value As String)
            ' The text is stored exactly as supplied: no splitting, deduplication or address check
            ' happens here.
            SetPropertyValue(Of String)("VtzPrehliadkyNotifikaciaDalsieAdresy", _vtzPrehliadkyNotifikaciaDalsieAdresy, value)
        End Set
    End Property

#End Region

#Region "Web šablóny protokolov pre zariadenia VTZ"
    ' Draha
    <Size(-1)>
    Public Property SablonyWebProtokolovDraha As String
        Get
            ' The Size(-1) attribute above maps this property to an unlimited-length text column
            ' in XPO, which is why the template texts carry it while short settings do not.
            Return _sablonyWebProtokolovDraha
        End Get
        Set(ByVal value As String)
            ' Only this category's template is written; each category template below has its own
            ' field, so editing one leaves the others untouched.
            SetPropertyValue(Of String)("SablonyWebProtokolovDraha", _sablonyWebProtokolovDraha, value)
        End Set
    End Property

    ' Elektricke
    <Size(-1)>
    Public Property SablonyWebProtokolovElektrickeZariadenia As String
        Get
            ' Same unlimited-length storage as the other template fields; an empty or Nothing
            ' template is stored without complaint.
            Return _sablonyWebProtokolovElektrickeZariadenia
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SablonyWebProtokolovElektrickeZariadenia", _sablonyWebProtokolovElektrickeZariadenia, value)
        End Set
    End Property

    ' PHP
    <Size(-1)>
    Public Property SablonyWebProtokolovPHP As String
        Get
            ' Separate template column for this category; no fallback to another template happens
            ' in this getter.
            Return _sablonyWebProtokolovPHP
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SablonyWebProtokolovPHP", _sablonyWebProtokolovPHP, value)
        End Set
    End Property

    '  Plynové zariadenia
    <Size(-1)>
    Public Property SablonyWebProtokolovPlynoveZariadenia As String
        Get
            ' Returns the raw stored text with no defaulting when it is Nothing.
            Return _sablonyWebProtokolovPlynoveZariadenia
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SablonyWebProtokolovPlynoveZariadenia", _sablonyWebProtokolovPlynoveZariadenia, value)
        End Set
    End Property

    ' Tlakove
    <Size(-1)>
    Public Property SablonyWebProtokolovTlakoveZariadenia As String
        Get
            ' Same unlimited-size template pattern; the getter does not cache or transform the
            ' text.
            Return _sablonyWebProtokolovTlakoveZariadenia
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SablonyWebProtokolovTlakoveZariadenia", _sablonyWebProtokolovTlakoveZariadenia, value)
        End Set
    End Property

    ' Zdvihacie
    <Size(-1)>
    Public Property SablonyWebProtokolovZdvihacieZariadenia As String
        Get
            ' Independent template; assigning it does not copy any value into the other
            ' categories.
            Return _sablonyWebProtokolovZdvihacieZariadenia
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SablonyWebProtokolovZdvihacieZariadenia", _sablonyWebProtokolovZdvihacieZariadenia, value)
        End Set
    End Property

    ' Poziarne uzavery
    <Size(-1)>
    Public Property SablonyWebProtokolovPoziarneUzavery As String
        Get
            ' Separate unlimited-length column; the text is persisted as given.
            Return _sablonyWebProtokolovPoziarneUzavery
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SablonyWebProtokolovPoziarneUzavery", _sablonyWebProtokolovPoziarneUzavery, value)
        End Set
    End Property

    ' Hydrantove systemy
    <Size(-1)>
    Public Property SablonyWebProtokolovHydrantoveSystemy As String
        Get
            ' Same pattern as the other template texts: raw storage with no parsing at this level.
            Return _sablonyWebProtokolovHydrantoveSystemy
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SablonyWebProtokolovHydrantoveSystemy", _sablonyWebProtokolovHydrantoveSystemy, value)
        End Set
    End Property

    ' Ostatne zariadenia
    <Size(-1)>
    Public Property SablonyWebProtokolovNezaradeneZariadenia As String
        Get
            ' Template for the remaining equipment category, stored like the others; it is not
            ' used as a default for the category templates above.
            Return _sablonyWebProtokolovNezaradeneZariadenia
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SablonyWebProtokolovNezaradeneZariadenia", _sablonyWebProtokolovNezaradeneZariadenia, value)
        End Set
    End Property
#End Region

#Region "Nastavenia prehliadok"

    ''' <summary>
    ''' The six slots share one enum type and are independent, so nothing prevents two slots from
    ''' holding the same value. An unset slot holds the enum's zero value, the .NET default for any
    ''' enum.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzNazovPrehliadky1", "VtzNazovPrehliadky1")>
    Public Property VtzNazovPrehliadky1 As enumUdajePrehliadky
        Get
            Return _vtzNazovPrehliadky1
        End Get
        Set(ByVal value As enumUdajePrehliadky)
            ' Only slot 1 is written; the other five slots keep their values.
            SetPropertyValue(Of enumUdajePrehliadky)("VtzNazovPrehliadky1", _vtzNazovPrehliadky1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzNazovPrehliadky2", "VtzNazovPrehliadky2")>
    Public Property VtzNazovPrehliadky2 As enumUdajePrehliadky
        Get
            Return _vtzNazovPrehliadky2
        End Get
        Set(ByVal value As enumUdajePrehliadky)
            ' Same rule as slot 1: any enumUdajePrehliadky value, including one already used in
            ' another slot, is accepted.
            SetPropertyValue(Of enumUdajePrehliadky)("VtzNazovPrehliadky2", _vtzNazovPrehliadky2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzNazovPrehliadky3", "VtzNazovPrehliadky3")>
    Public Property VtzNazovPrehliadky3 As enumUdajePrehliadky
        Get
            Return _vtzNazovPrehliadky3
        End Get
        Set(ByVal value As enumUdajePrehliadky)
            ' Slot setters do not reorder or compact the slots; a gap such as slot 3 left at the
            ' default while slot 4 is set stays as stored.
            SetPropertyValue(Of enumUdajePrehliadky)("VtzNazovPrehliadky3", _vtzNazovPrehliadky3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzNazovPrehliadky4", "VtzNazovPrehliadky4")>
    Public Property VtzNazovPrehliadky4 As enumUdajePrehliadky
        Get
            Return _vtzNazovPrehliadky4
        End Get
        Set(ByVal value As enumUdajePrehliadky)
            ' Independent slot, written through the same change-tracked path as the others.
            SetPropertyValue(Of enumUdajePrehliadky)("VtzNazovPrehliadky4", _vtzNazovPrehliadky4, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzNazovPrehliadky5", "VtzNazovPrehliadky5")>
    Public Property VtzNazovPrehliadky5 As enumUdajePrehliadky
        Get
            Return _vtzNazovPrehliadky5
        End Get
        Set(ByVal value As enumUdajePrehliadky)
            ' Independent slot; no cross-slot check is made.
            SetPropertyValue(Of enumUdajePrehliadky)("VtzNazovPrehliadky5", _vtzNazovPrehliadky5, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzNazovPrehliadky6", "VtzNazovPrehliadky6")>
    Public Property VtzNazovPrehliadky6 As enumUdajePrehliadky
        Get
            Return _vtzNazovPrehliadky6
        End Get
        Set(ByVal value As enumUdajePrehliadky)
            ' Last of the six VTZ slots; nothing here limits the count to these six beyond the
            ' properties themselves.
            SetPropertyValue(Of enumUdajePrehliadky)("VtzNazovPrehliadky6", _vtzNazovPrehliadky6, value)
        End Set
    End Property

    ''' <summary>
    ''' The separator is stored as any string: empty, Nothing or multi-character values are all
    ''' accepted without checks.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzOddelovacUdajov", "VtzOddelovacUdajov")>
    Public Property VtzOddelovacUdajov As String
        Get
            Return _vtzOddelovacUdajov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("VtzOddelovacUdajov", _vtzOddelovacUdajov, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) gives this text an unlimited-length column, unlike the separator string above,
    ''' which falls under the default length.
    ''' </summary>
    <Size(-1)>
    Public Property VtzZodpovedni As String
        Get
            Return _vtzZodpovedni
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("VtzZodpovedni", _vtzZodpovedni, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Plain Integer, not an enum, so any integer value can be stored; the setter does not check it
    ''' against a known set.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "SposobEvidencieOsvedceni", "Spôsob evidencie osvedčení")>
    Public Property SposobEvidencieOsvedceni As Integer
        Get
            Return _sposobEvidencieOsvedceni
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("SposobEvidencieOsvedceni", _sposobEvidencieOsvedceni, value)
        End Set
    End Property

    ''' <summary>
    ''' Same unchecked Integer storage as SposobEvidencieOsvedceni; the two values are independent.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "SposobSkoleniaOsob", "Spôsob školenia osôb")>
    Public Property SposobSkoleniaOsob As Integer
        Get
            Return _sposobSkoleniaOsob
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("SposobSkoleniaOsob", _sposobSkoleniaOsob, value)
        End Set
    End Property

    ''' <summary>
    ''' Persistent() explicitly marks this property for storage, and ShowInGrid is given
    ''' InGrid.Never. Until it is assigned, the value is Date.MinValue, the default for Date.
    ''' </summary>
    <Persistent()>
    <ShowInGrid(InGrid.Never)>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzDatumNotifikacieNevysielaSa", "VtzDatumNotifikacieNevysielaSa")>
    Public Property VtzDatumNotifikacieNevysielaSa As Date
        Get
            Return _vtzDatumNotifikacieNevysielaSa
        End Get
        Set(ByVal value As Date)
            ' Any Date is accepted; setting a past or a future date is not checked here.
            SetPropertyValue(Of Date)("VtzDatumNotifikacieNevysielaSa", _vtzDatumNotifikacieNevysielaSa, value)
        End Set
    End Property

    ''' <summary>
    ''' Holds an object reference rather than a scalar; assigning Nothing clears it, and the getter
    ''' returns whatever object was last stored.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzUzivatelPreNotifikacie", "Užívateľ pre notifikácie")>
    Public Property VtzUzivatelPreNotifikacie As tUzivatel
        Get
            Return _vtzUzivatelPreNotifikacie
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue(Of tUzivatel)("VtzUzivatelPreNotifikacie", _vtzUzivatelPreNotifikacie, value)
        End Set
    End Property

#Region "*** PRE UTZ *** príznak využitia modulov"

    ''' <summary>
    ''' The UTZ flags are separate columns from the VTZ flags, even where the names differ only by
    ''' prefix.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzModulyDopravneZariadenia", "UtzModulyDopravneZariadenia")>
    Public Property UtzModulyDopravneZariadenia As Boolean
        Get
            Return _UtzModulyDopravneZariadenia
        End Get
        Set(ByVal value As Boolean)
            ' Same change-tracked write as the VTZ flags; the name literal must match the property
            ' name.
            SetPropertyValue(Of Boolean)("UtzModulyDopravneZariadenia", _UtzModulyDopravneZariadenia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzModulyElektrickeZariadenia", "UtzModulyElektrickeZariadenia")>
    Public Property UtzModulyElektrickeZariadenia As Boolean
        Get
            Return _UtzModulyElektrickeZariadenia
        End Get
        Set(ByVal value As Boolean)
            ' Plain stored flag; it does not affect the electrical template text above.
            SetPropertyValue(Of Boolean)("UtzModulyElektrickeZariadenia", _UtzModulyElektrickeZariadenia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzModulyPlynoveZariadenia", "UtzModulyPlynoveZariadenia")>
    Public Property UtzModulyPlynoveZariadenia As Boolean
        Get
            Return _UtzModulyPlynoveZariadenia
        End Get
        Set(ByVal value As Boolean)
            ' Independent flag; no other setting is enabled or checked when it changes.
            SetPropertyValue(Of Boolean)("UtzModulyPlynoveZariadenia", _UtzModulyPlynoveZariadenia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzModulyTlakoveZariadenia", "UtzModulyTlakoveZariadenia")>
    Public Property UtzModulyTlakoveZariadenia As Boolean
        Get
            Return _UtzModulyTlakoveZariadenia
        End Get
        Set(ByVal value As Boolean)
            ' Independent flag with its own resource key.
            SetPropertyValue(Of Boolean)("UtzModulyTlakoveZariadenia", _UtzModulyTlakoveZariadenia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzModulyZdvihacieZariadenia", "UtzModulyZdvihacieZariadenia")>
    Public Property UtzModulyZdvihacieZariadenia As Boolean
        Get
            Return _UtzModulyZdvihacieZariadenia
        End Get
        Set(ByVal value As Boolean)
            ' Independent flag; writing it changes only this field.
            SetPropertyValue(Of Boolean)("UtzModulyZdvihacieZariadenia", _UtzModulyZdvihacieZariadenia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzModulyKontajnery", "UtzModulyKontajnery")>
    Public Property UtzModulyKontajnery As Boolean
        Get
            Return _UtzModulyKontajnery
        End Get
        Set(ByVal value As Boolean)
            ' Independent flag; default False when never set.
            SetPropertyValue(Of Boolean)("UtzModulyKontajnery", _UtzModulyKontajnery, value)
        End Set
    End Property

#Region "Aktuálne"

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzModulyPrehliadky", "UtzModulyPrehliadky")>
    Public Property UtzModulyPrehliadky As Boolean
        Get
            Return _UtzModulyPrehliadky
        End Get
        Set(ByVal value As Boolean)
            ' Separate from VtzModulyPrehliadky; each side has its own field.
            SetPropertyValue(Of Boolean)("UtzModulyPrehliadky", _UtzModulyPrehliadky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzModulyPoruchy", "UtzModulyPoruchy")>
    Public Property UtzModulyPoruchy As Boolean
        Get
            Return _UtzModulyPoruchy
        End Get
        Set(ByVal value As Boolean)
            ' Separate from VtzModulyPoruchy; the two are never synchronised here.
            SetPropertyValue(Of Boolean)("UtzModulyPoruchy", _UtzModulyPoruchy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzModulyNedostatky", "UtzModulyNedostatky")>
    Public Property UtzModulyNedostatky As Boolean
        Get
            Return _UtzModulyNedostatky
        End Get
        Set(ByVal value As Boolean)
            ' Separate from VtzModulyNedostatky.
            SetPropertyValue(Of Boolean)("UtzModulyNedostatky", _UtzModulyNedostatky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzModulySkolenia", "UtzModulySkolenia")>
    Public Property UtzModulySkolenia As Boolean
        Get
            Return _UtzModulySkolenia
        End Get
        Set(ByVal value As Boolean)
            ' Separate from VtzModulySkolenia and from SposobSkoleniaOsob.
            SetPropertyValue(Of Boolean)("UtzModulySkolenia", _UtzModulySkolenia, value)
        End Set
    End Property

#End Region

#End Region


#Region " *** PRE UTZ. Notifikačný systém pre Utz. prehliadky, poruchy a kontroly *** "

    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "UtzPrehliadkyNotifikacia", "UtzPrehliadkyNotifikacia")>
    Public Property UtzPrehliadkyNotifikacia As Boolean
        Get
            ' UTZ counterpart of the VTZ inspection notification switch, stored in its own field;
            ' changing one does not change the other.
            Return _utzPrehliadkyNotifikacia
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("UtzPrehliadkyNotifikacia", _utzPrehliadkyNotifikacia, value)
        End Set
    End Property

    ' Notifikácie - koľko dní pred vypršaním platnosti sa má notifikácia poslať
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "UtzPrehliadkyNotifPocDniPred", "UtzPrehliadkyNotifPocDniPred")>
    Public Property UtzPrehliadkyNotifPocDniPred As Integer
        Get
            ' Unchecked Integer; 0 or negative values are stored unchanged.
            Return _utzPrehliadkyNotifPocDniPred
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("UtzPrehliadkyNotifPocDniPred", _utzPrehliadkyNotifPocDniPred, value)
        End Set
    End Property

#Region "Nastavenia prehliadok - UTZ"

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzNazovPrehliadky1", "UtzNazovPrehliadky1")>
    Public Property UtzNazovPrehliadky1 As enumUdajePrehliadkyUTZ
        Get
            ' Six UTZ slots use enumUdajePrehliadkyUTZ, a different enum from the VTZ slots, so
            ' values cannot be copied between the two sets without conversion.
            Return _utzNazovPrehliadky1
        End Get
        Set(ByVal value As enumUdajePrehliadkyUTZ)
            SetPropertyValue(Of enumUdajePrehliadkyUTZ)("UtzNazovPrehliadky1", _utzNazovPrehliadky1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzNazovPrehliadky2", "UtzNazovPrehliadky2")>
    Public Property UtzNazovPrehliadky2 As enumUdajePrehliadkyUTZ
        Get
            Return _utzNazovPrehliadky2
        End Get
        Set(ByVal value As enumUdajePrehliadkyUTZ)
            ' Independent slot; duplicates across slots are accepted.
            SetPropertyValue(Of enumUdajePrehliadkyUTZ)("UtzNazovPrehliadky2", _utzNazovPrehliadky2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzNazovPrehliadky3", "UtzNazovPrehliadky3")>
    Public Property UtzNazovPrehliadky3 As enumUdajePrehliadkyUTZ
        Get
            Return _utzNazovPrehliadky3
        End Get
        Set(ByVal value As enumUdajePrehliadkyUTZ)
            SetPropertyValue(Of enumUdajePrehliadkyUTZ)("UtzNazovPrehliadky3", _utzNazovPrehliadky3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzNazovPrehliadky4", "UtzNazovPrehliadky4")>
    Public Property UtzNazovPrehliadky4 As enumUdajePrehliadkyUTZ
        Get
            Return _utzNazovPrehliadky4
        End Get
        Set(ByVal value As enumUdajePrehliadkyUTZ)
            ' Independent slot; an unset slot reports the enum's zero value.
            SetPropertyValue(Of enumUdajePrehliadkyUTZ)("UtzNazovPrehliadky4", _utzNazovPrehliadky4, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzNazovPrehliadky5", "UtzNazovPrehliadky5")>
    Public Property UtzNazovPrehliadky5 As enumUdajePrehliadkyUTZ
        Get
            Return _utzNazovPrehliadky5
        End Get
        Set(ByVal value As enumUdajePrehliadkyUTZ)
            SetPropertyValue(Of enumUdajePrehliadkyUTZ)("UtzNazovPrehliadky5", _utzNazovPrehliadky5, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzNazovPrehliadky6", "UtzNazovPrehliadky6")>
    Public Property UtzNazovPrehliadky6 As enumUdajePrehliadkyUTZ
        Get
            Return _utzNazovPrehliadky6
        End Get
        Set(ByVal value As enumUdajePrehliadkyUTZ)
            ' Last UTZ slot, written through the same tracked path as the others.
            SetPropertyValue(Of enumUdajePrehliadkyUTZ)("UtzNazovPrehliadky6", _utzNazovPrehliadky6, value)
        End Set
    End Property

    ''' <summary>
    ''' UTZ separator, stored separately from VtzOddelovacUdajov; empty or Nothing is accepted as
    ''' is.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "UtzOddelovacUdajov", "UtzOddelovacUdajov")>
    Public Property UtzOddelovacUdajov As String
        Get
            Return _utzOddelovacUdajov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("UtzOddelovacUdajov", _utzOddelovacUdajov, value)
        End Set
    End Property

#End Region

#End Region

#Region "*** PRE PU ***"

    ''' <summary>
    ''' Carries no DXDisplayName attribute, unlike most properties here, so no EcoSunDataRes key is
    ''' tied to it.
    ''' </summary>
    Public Property PuModulyMajetok As Boolean
        Get
            Return _puModulyMajetok
        End Get
        Set(ByVal value As Boolean)
            ' Plain tracked write; this flag has no link to JuModulyMajetok.
            SetPropertyValue(Of Boolean)("PuModulyMajetok", _puModulyMajetok, value)
        End Set
    End Property

#End Region

#Region "*** PRE JU ***"

    ''' <summary>
    ''' Separate from PuModulyMajetok, with its own field and no display-name resource key.
    ''' </summary>
    Public Property JuModulyMajetok As Boolean
        Get
            Return _juModulyMajetok
        End Get
        Set(ByVal value As Boolean)
            ' Same ByRef write pattern; the literal must match the property name.
            SetPropertyValue(Of Boolean)("JuModulyMajetok", _juModulyMajetok, value)
        End Set
    End Property

#End Region

#Region "== FENREVEL ==  Globalne nastavenia systemu EcoSun pre FENREVEL"

    ' Používať modul
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyFaktury", "FenrevelModulyFaktury")>
    Public Property FenrevelModulyFaktury As Boolean
        Get
            ' Invoice module switch for this group, read directly from its field.
            Return _FenrevelModulyFaktury
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("FenrevelModulyFaktury", _FenrevelModulyFaktury, value)
        End Set
    End Property

    ' Zobraziť saldo
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulySaldo", "FenrevelModulySaldo")>
    Public Property FenrevelModulySaldo As Boolean
        Get
            ' Independent of FenrevelModulyFaktury: this flag can be True while the invoicing module
            ' flag is False.
            Return _fenrevelModulySaldo
        End Get
        Set(ByVal value As Boolean)
            ' Writes only this flag; FenrevelModulyFaktury is left unchanged.
            SetPropertyValue(Of Boolean)("FenrevelModulySaldo", _fenrevelModulySaldo, value)
        End Set
    End Property

#End Region

End Class
