' Defines the columns shared by attachments, which the persistent subclasses map into their own
' tables. The file's bytes sit in the delayed Data property, which is loaded only when it is read.
' Its size (Velkost), hash (HashCode) and location flag (JeMimoDatabazy) are read by the other
' partial parts. These are FileSystemCesta, VelkostFormat and the size and hash check in OnSaving.
' Captions come from the FwDataRes resources, with the Slovak text as the fallback.
Imports DevExpress.Xpo
Imports System.IO

''' <summary>
''' Common members of every attachment (a file kept with a record): its name, extension, size, dates,
''' description, category and the file's bytes. NonPersistent: each persistent subclass
''' (tPrilohaBase, the yearly attachments, module attachments) holds these columns in its own table.
''' </summary>
<NonPersistent>
Public Class tPrilohaNpBase
    Inherits XPObjectObneDor

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Trim removes the gap when Cislo is empty; for example, Cislo Nothing and the name
            ' a.pdf give "a.pdf".
            Return $"{Cislo} {NazovSuboru}".Trim
        End Get
    End Property

    ''' <summary>
    ''' This is text, so leading zeros survive and sorting is by characters, not by number.
    ''' </summary>
    Private _Cislo As String
    ''' <summary> Poradové číslo prílohy pri zázname (text, napr. "1" alebo "00010"). </summary>
    <Size(10), ShowInGrid(InGrid.Visible), DXDisplayName(GetType(tPrilohaNpBase), "FwDataRes", "Cislo", "Číslo")>
    Public Property Cislo As String
        Get
            Return _Cislo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Cislo), _Cislo, value)
        End Set
    End Property

    ''' <summary>
    ''' FileSystemSubor joins this name to a folder path, and the OnSaving error messages quote it.
    ''' </summary>
    Private _NazovSuboru As String
    <Size(100), ShowInGrid(InGrid.Visible), DXDisplayName(GetType(tPrilohaNpBase), "FwDataRes", "NazovSuboru", "Názov súboru")>
    Public Property NazovSuboru As String
        Get
            Return _NazovSuboru
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(NazovSuboru), _NazovSuboru, value)
        End Set
    End Property

    Private _Pripona As String
    <Size(20), ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tPrilohaNpBase), "FwDataRes", "Pripona", "Prípona")>
    Public Property Pripona As String
        Get
            Return _Pripona
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Pripona), _Pripona, value)
        End Set
    End Property

    Private _Popis As String
    <Size(255), ShowInGrid(InGrid.Visible), DXDisplayName(GetType(tPrilohaNpBase), "FwDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis), _Popis, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving compares this with Data.Length when KontrolovatSubor is set, and VelkostFormat
    ''' clamps a negative value to zero.
    ''' </summary>
    Private _Velkost As Long
    <ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tPrilohaNpBase), "FwDataRes", "Velkost", "Veľkosť")>
    Public Property Velkost As Long
        Get
            Return _Velkost
        End Get
        Set(value As Long)
            SetPropertyValue(NameOf(Velkost), _Velkost, value)
        End Set
    End Property

    Private _DatumOriginalu As Date
    <ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tPrilohaNpBase), "FwDataRes", "DatumOriginalu", "Dátum originálu")>
    Public Property DatumOriginalu As Date
        Get
            Return _DatumOriginalu
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumOriginalu), _DatumOriginalu, value)
        End Set
    End Property

    Private _DatumPridania As Date
    <ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tPrilohaNpBase), "FwDataRes", "DatumPridania", "Dátum pridania")>
    Public Property DatumPridania As Date
        Get
            Return _DatumPridania
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumPridania), _DatumPridania, value)
        End Set
    End Property

    Private _DatumUlozenia As Date
    <ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tPrilohaNpBase), "FwDataRes", "DatumUlozenia", "Dátum zmeny")>
    Public Property DatumUlozenia As Date
        Get
            Return _DatumUlozenia
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumUlozenia), _DatumUlozenia, value)
        End Set
    End Property

    ''' <summary>
    ''' FileSystemCesta returns this only when JeMimoDatabazy is true; otherwise it returns an empty
    ''' string.
    ''' </summary>
    Private _PovodnaCesta As String
    <Size(255), ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tPrilohaNpBase), "FwDataRes", "PovodnaCesta", "Pôvodná cesta")>
    Public Property PovodnaCesta As String
        Get
            Return _PovodnaCesta
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PovodnaCesta), _PovodnaCesta, value)
        End Set
    End Property

    ''' <summary>
    ''' The OnSaving check compares this with the MD5 of Data, written as hex without dashes in
    ''' BitConverter's uppercase. A value stored in another form fails that check. An empty value
    ''' skips the hash check.
    ''' </summary>
    Private _HashCode As String
    ''' <summary> Hash obsahu súboru (Subory.Hash); podľa neho sa hľadá rovnaký súbor. </summary>
    <Size(100), Indexed, ShowInGrid(InGrid.Never)>
    Public Property HashCode As String
        Get
            Return _HashCode
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(HashCode), _HashCode, value)
        End Set
    End Property

    Private _JeSablona As Boolean
    <ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tPrilohaNpBase), "FwDataRes", "JeSablona", "Šablóna")>
    Public Property JeSablona As Boolean
        Get
            Return _JeSablona
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(JeSablona), _JeSablona, value)
        End Set
    End Property

    ''' <summary>
    ''' When this is true, OnSaving skips the size and hash check and FileSystemCesta returns the
    ''' original path.
    ''' </summary>
    Private _JeMimoDatabazy As Boolean
    ''' <summary> True, keď obsah súboru neleží v stĺpci Data, ale v úložisku mimo databázy. </summary>
    <ShowInGrid(InGrid.Hidden)>
    Public Property JeMimoDatabazy As Boolean
        Get
            Return _JeMimoDatabazy
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(JeMimoDatabazy), _JeMimoDatabazy, value)
        End Set
    End Property

    Private _Tag1 As String
    <Size(50), ShowInGrid(InGrid.Never)>
    Public Property Tag1 As String
        Get
            Return _Tag1
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Tag1), _Tag1, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a reference to a category record; PodKategoria below is a separate reference.
    ''' </summary>
    Private _Kategoria As tKategoriaPrilohy
    <ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tPrilohaNpBase), "FwDataRes", "Kategoria", "Kategória")>
    Public Property Kategoria As tKategoriaPrilohy
        Get
            Return _Kategoria
        End Get
        Set(value As tKategoriaPrilohy)
            SetPropertyValue(NameOf(Kategoria), _Kategoria, value)
        End Set
    End Property

    Private _PodKategoria As tpodKategoriaPrilohy
    <ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tPrilohaNpBase), "FwDataRes", "PodKategoria", "Podkategória")>
    Public Property PodKategoria As tpodKategoriaPrilohy
        Get
            Return _PodKategoria
        End Get
        Set(value As tpodKategoriaPrilohy)
            SetPropertyValue(NameOf(PodKategoria), _PodKategoria, value)
        End Set
    End Property

    ''' <summary> Obsah súboru; načíta sa až pri prvom čítaní. </summary>
    <Delayed(True), Size(SizeAttribute.Unlimited), ShowInGrid(InGrid.Never)>
    Public Property Data As Byte()
        Get
            ' Delayed loading means lists of attachments do not fetch the bytes; the first read of
            ' Data queries them.
            Return GetDelayedPropertyValue(Of Byte())(NameOf(Data))
        End Get
        Set(value As Byte())
            SetDelayedPropertyValue(NameOf(Data), value)
        End Set
    End Property

    ''' <summary> Zapíše obsah prílohy do dočasného priečinka pod jej názvom a vráti ten súbor. </summary>
    Public Function UlozSuborDoTemp() As FileInfo
        ' The file path comes from the application data; if no path is returned, no FileInfo is
        ' created.
        Dim cesta As String = oAplikaciaData.PrilohaTempSubor(Me)
        If cesta Is Nothing Then Return Nothing
        Return New FileInfo(cesta)
    End Function

End Class
