' Defines five XPO persistent code-list classes. Each is bound to a UnitOfWorkEcoSun session
' through its constructor and ordered by a decimal row number exposed via IPoradie. Every property
' setter routes the new value through the inherited SetPropertyValue, so change tracking and
' persistence stay with the XpoEcoSun base rather than these classes. LogString returns Nazov in
' all five, so a record appears in logs under its display name, or as Nothing when no name is set.
' Two classes link to other persistent objects (tObce, tMelvavelOsoba), which XPO stores as
' references to those records. Attributes supply the table type, application, grid visibility,
' column size and localized captions from the EcoSunDataRes resource.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
''' <summary>
''' Class-level attributes tag the table as a data code list for the CrmECO application; the other
''' four classes carry the same pair.
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Data)>
<Aplikacia(eAplikaciaTyp.CrmECO)>
Public Class tZamestnavatelia
    Inherits XpoEcoSun
    Implements IPoradie
    ''' <summary>
    ''' Formulár, ktorý sa otvorí keď chceme editovať, kliknutím na enter, double click
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type


    ''' <summary>
    ''' Formulár, v ktorom sa nachádza zoznam organizácií
    ''' </summary>
    <NonPersistent()>
    Public Shared GridForm As Type
    ''' <summary>
    ''' XPO needs this session constructor to load and create instances; the object belongs to the
    ''' passed unit of work, and saving or discarding it goes through that session.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' Backing field for the row order; the getter reads it directly, and the shown code writes it
    ''' only through SetPropertyValue so change notification fires.
    ''' </summary>
    Private _PoradieRiadku As Decimal
    ''' <summary>
    ''' Číselný identifikátor objektu v card filer-i 
    ''' </summary>
    <Indexed()>
    <DXDisplayName(GetType(tZamestnavatelia), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <GroupField("Systémové polia")>
    Public Property iPoradieRiadku() As Decimal Implements IPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal Value As Decimal)
            ' The string names the persisted member under which the change is reported; the
            ' backing field is handed over so the inherited setter can both compare and store the
            ' value.
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, Value)
        End Set
    End Property

    ''' <summary>
    ''' Display name capped at 50 characters by the Size attribute, so longer text will not fit the
    ''' column; it also feeds LogString.
    ''' </summary>
    Private _Nazov As String
    ''' <summary>
    ''' Zobrazovaný názov v card filer-i
    ''' </summary>
    <Size(50)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tZamestnavatelia), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal Value As String)
            ' Same setter pattern as the row order; a value longer than 50 characters is not
            ' trimmed here.
            SetPropertyValue(Of String)("Nazov", _Nazov, Value)
        End Set
    End Property


    ''' <summary>
    ''' Description without a Size attribute, so its column falls back to XPO's default string
    ''' length.
    ''' </summary>
    Private _Popis As String
    ''' <summary>
    ''' Popis hodnoty ( popis predmetu )
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tZamestnavatelia), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _Popis
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Popis", _Popis, Value)
        End Set
    End Property

    ''' <summary>
    ''' Reference to a tObce record; XPO persists it as a link to that object, and Nothing leaves
    ''' the employer without a place.
    ''' </summary>
    Private _miestoZamestnavatela As tObce
    <DXDisplayName(GetType(tZamestnavatelia), "EcoSunDataRes", "miestoZamestnavatela", "Miesto zamestnavatela")>
    Public Property miestoZamestnavatela() As tObce
        Get
            Return _miestoZamestnavatela
        End Get
        Set(ByVal Value As tObce)
            SetPropertyValue(Of tObce)("miestoZamestnavatela", _miestoZamestnavatela, Value)
        End Set
    End Property

    ''' <summary>
    ''' Log text is just Nazov, e.g. an employer named Alfa logs as Alfa; an unset name yields
    ''' Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tZamestnavatelia), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class




''' <summary>
''' Same shape as tZamestnavatelia minus the shared form types and the place reference: order, name,
''' description and LogString.
''' </summary>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Data)>
<AplikaciaAttribute(eAplikaciaTyp.CrmECO)>
Public Class tDohodaOPriezviskachDeti
    Inherits XpoEcoSun
    Implements IPoradie
    ''' <summary>
    ''' Session constructor required by XPO; the instance lives in the given unit of work.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _PoradieRiadku As Decimal
    ''' <summary>
    ''' Číselný identifikátor objektu v card filer-i 
    ''' </summary>
    <Indexed()>
    <DXDisplayName(GetType(tDohodaOPriezviskachDeti), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <GroupField("Systémové polia")>
    Public Property iPoradieRiadku() As Decimal Implements IPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, Value)
        End Set
    End Property

    Private _Nazov As String
    ''' <summary>
    ''' Zobrazovaný názov v card filer-i
    ''' </summary>
    <Size(50)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tDohodaOPriezviskachDeti), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, Value)
        End Set
    End Property


    Private _Popis As String
    ''' <summary>
    ''' Popis hodnoty ( popis predmetu )
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tDohodaOPriezviskachDeti), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _Popis
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Popis", _Popis, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tDohodaOPriezviskachDeti), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property
End Class  

''' <summary>
''' Identical in structure to tDohodaOPriezviskachDeti; only the type named in the display-name
''' attributes differs.
''' </summary>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Data)>
<AplikaciaAttribute(eAplikaciaTyp.CrmECO)>
Public Class tDohodaOVierovyzDeti
    Inherits XpoEcoSun
    Implements IPoradie
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Same ordering field and index as in the other code lists.
    ''' </summary>
    Private _PoradieRiadku As Decimal
    ''' <summary>
    ''' Číselný identifikátor objektu v card filer-i 
    ''' </summary>
    <Indexed()>
    <DXDisplayName(GetType(tDohodaOVierovyzDeti), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <GroupField("Systémové polia")>
    Public Property iPoradieRiadku() As Decimal Implements IPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, Value)
        End Set
    End Property

    Private _Nazov As String
    ''' <summary>
    ''' Zobrazovaný názov v card filer-i
    ''' </summary>
    <Size(50)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tDohodaOVierovyzDeti), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, Value)
        End Set
    End Property


    Private _Popis As String
    ''' <summary>
    ''' Popis hodnoty ( popis predmetu )
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tDohodaOVierovyzDeti), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _Popis
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Popis", _Popis, Value)
        End Set
    End Property


    <DXDisplayName(GetType(tDohodaOVierovyzDeti), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property
End Class  


''' <summary>
''' Richest code list here: besides order, name and description it holds a type from
''' EnumTypFililaky, an 8-character code, a town reference and a manager reference.
''' </summary>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Data)>
<AplikaciaAttribute(eAplikaciaTyp.CrmECO)>
Public Class tCirkevnyZbor
    Inherits XpoEcoSun
    Implements IPoradie
    ''' <summary>
    ''' Formulár, ktorý sa otvorí keď chceme editovať, kliknutím na enter, double click
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type

    ''' <summary>
    ''' Enum-typed value shown in the grid; XPO stores the enum member's underlying value.
    ''' </summary>
    Private _TypCirkZboru As EnumTypFililaky
    <ShowInGrid()>
    <DXDisplayName(GetType(tCirkevnyZbor), "EcoSunDataRes", "TypCirkZboru", "Typ cirk.zboru")>
    Public Property TypCirkZboru() As EnumTypFililaky
        Get
            Return _TypCirkZboru
        End Get
        Set(ByVal Value As EnumTypFililaky)
            SetPropertyValue(Of EnumTypFililaky)("TypCirkZboru", _TypCirkZboru, Value)
        End Set
    End Property


    ''' <summary>
    ''' Formulár, v ktorom sa nachádza zoznam organizácií
    ''' </summary>
    <NonPersistent()>
    Public Shared GridForm As Type

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _PoradieRiadku As Decimal
    ''' <summary>
    ''' Číselný identifikátor objektu v card filer-i
    ''' </summary>
    <Indexed()>
    <DXDisplayName(GetType(tCirkevnyZbor), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <GroupField("Systémové polia")>
    Public Property iPoradieRiadku() As Decimal Implements IPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, Value)
        End Set
    End Property

    Private _kod As String
    ''' <summary>
    ''' Short code limited to 8 characters, e.g. a 10-character entry exceeds the column width.
    ''' </summary>
    <Size(8)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCirkevnyZbor), "EcoSunDataRes", "Kod", "Kod")>
    Public Property Kod() As String
        Get
            Return _kod
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Kod", _kod, Value)
        End Set
    End Property

    ''' <summary>
    ''' Name capped at 50 characters, same as the other code lists.
    ''' </summary>
    Private _Nazov As String
    ''' <summary>
    ''' Zobrazovaný názov v card filer-i
    ''' </summary>
    <Size(50)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCirkevnyZbor), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, Value)
        End Set
    End Property


    Private _Popis As String
    ''' <summary>
    ''' Popis hodnoty ( popis predmetu )
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCirkevnyZbor), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _Popis
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Popis", _Popis, Value)
        End Set
    End Property

    ''' <summary>
    ''' Town of this entry as a tObce reference; Nothing when unassigned.
    ''' </summary>
    Private _MestoCirkZborbu As tObce
    <DXDisplayName(GetType(tCirkevnyZbor), "EcoSunDataRes", "MestoCirkZborbu", "Mesto cirk.zboru")>
    Public Property MestoCirkZborbu() As tObce
        Get
            Return _MestoCirkZborbu
        End Get
        Set(ByVal Value As tObce)
            SetPropertyValue(Of tObce)("MestoCirkZborbu", _MestoCirkZborbu, Value)
        End Set
    End Property

    ''' <summary>
    ''' Manager as a tMelvavelOsoba reference, so the referenced person must be loaded in the same
    ''' session as this entry.
    ''' </summary>
    Private _SpravcaCirkZboru As tMelvavelOsoba
    <DXDisplayName(GetType(tCirkevnyZbor), "EcoSunDataRes", "SpravcaCirkZboru", "Správca cirk.zboru")>
    Public Property SpravcaCirkZboru() As tMelvavelOsoba
        Get
            Return _SpravcaCirkZboru
        End Get
        Set(ByVal Value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("SpravcaCirkZboru", _SpravcaCirkZboru, Value)
        End Set
    End Property

    ''' <summary>
    ''' Logs under Nazov, so two entries with the same name are indistinguishable in the log.
    ''' </summary>
    <DXDisplayName(GetType(tKategoriaOsoby1), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class

''' <summary>
''' Plain code list with order, name and description only, built exactly like
''' tDohodaOPriezviskachDeti.
''' </summary>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Data)>
<AplikaciaAttribute(eAplikaciaTyp.CrmECO)>
Public Class tVierovyznanie
    Inherits XpoEcoSun
    Implements IPoradie
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The indexed order column lets sorting and lookups by row number use a database index.
    ''' </summary>
    Private _PoradieRiadku As Decimal
    ''' <summary>
    ''' Číselný identifikátor objektu v card filer-i 
    ''' </summary>
    <Indexed()>
    <DXDisplayName(GetType(tVierovyznanie), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <GroupField("Systémové polia")>
    Public Property iPoradieRiadku() As Decimal Implements IPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, Value)
        End Set
    End Property

    Private _Nazov As String
    ''' <summary>
    ''' Zobrazovaný názov v card filer-i
    ''' </summary>
    <Size(50)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVierovyznanie), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, Value)
        End Set
    End Property


    Private _Popis As String
    ''' <summary>
    ''' Popis hodnoty ( popis predmetu )
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVierovyznanie), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _Popis
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Popis", _Popis, Value)
        End Set
    End Property


    <DXDisplayName(GetType(tVierovyznanie), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns the name unchanged; no trimming or fallback is applied.
            Return Nazov
        End Get
    End Property
End Class
