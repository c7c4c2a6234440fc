' Defines the persistent attachment class and two small lookup classes used to classify it. A
' Priloha can point through named associations to several kinds of owner records and carries file
' metadata such as name, number, description, dates, size, original path, extension and hash. The
' file bytes sit in a delayed property that XPO loads only when it is first read. It also exposes
' non-persisted values computed from Velkost and Pripona. Before each save, OnSaving shortens a
' NazovSuboru longer than 100 characters while keeping its extension. KategoriaPrilohy and
' FormaPrilohy each hold only a generated key and a 30-character name that also serves as their
' log text.
Imports Microsoft.VisualBasic
Imports DevExpress.Xpo
Imports System.Diagnostics
Imports System.Drawing

Namespace CRM
    ''' <summary>
    ''' Each Association attribute below names one end of a one-to-many link whose other end is a
    ''' collection on the owning class. Prevadzka.Prilohy is such an end, and because it is
    ''' aggregated, deleting a Prevadzka also deletes its attachments.
    ''' </summary>
    Public Class Priloha
        Inherits XPObjectObneDor

        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' The Session form is the one XPO uses when it loads attachments from the database.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

#Region "Hlavicka"

        Private _Oid As Guid
        ''' <summary>
        ''' Key(True) has XPO generate this Guid key for new attachments.
        ''' </summary>
        <Key(True)> Public Property Oid As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        Private _Kontakt As Organizacia
        ''' <summary>
        ''' Several owner references exist side by side. Nothing in this class requires exactly one
        ''' of them to be set, so an attachment may belong to any combination of owners or to none.
        ''' </summary>
        <Association("Kontakt-Prilohy")> Public Property Kontakt As Organizacia
            Get
                Return _Kontakt
            End Get
            Set(ByVal value As Organizacia)
                SetPropertyValue("Kontakt", _Kontakt, value)
            End Set
        End Property


        Private _Prevadzka As Prevadzka
        ''' <summary>
        ''' Pairs with Prevadzka.Prilohy. Setting this property adds the attachment to that
        ''' collection, and with it to the count behind the Prevadzka.Priloha flag.
        ''' </summary>
        <Association("Prevadzka-Prilohy")> Public Property Prevadzka As Prevadzka
            Get
                Return _Prevadzka
            End Get
            Set(ByVal value As Prevadzka)
                SetPropertyValue("Prevadzka", _Prevadzka, value)
            End Set
        End Property


        Private _Osoba As Osoba
        <Association("Osoba-Prilohy")> Public Property Osoba As Osoba
            Get
                Return _Osoba
            End Get
            Set(ByVal value As Osoba)
                SetPropertyValue("Osoba", _Osoba, value)
            End Set
        End Property


        Private _Projekt As Projekt
        <Association("Projekt-Prilohy")> Public Property Projekt As Projekt
            Get
                Return _Projekt
            End Get
            Set(ByVal value As Projekt)
                SetPropertyValue("Projekt", _Projekt, value)
            End Set
        End Property


        '''<summary>
        '''Úloha
        '''</summary>
        Private _Uloha As Uloha
        <Association("Uloha-Prilohy"), DisplayName("Úloha")> _
        <ShowInGrid(GlobalData.InGrid.Hidden)> Public Property Uloha As Uloha
            Get
                Return _Uloha
            End Get
            Set(ByVal value As Uloha)
                SetPropertyValue("Uloha", _Uloha, value)
            End Set
        End Property

        Private _HistoriaUlohy As Aktivita
        ''' <summary>
        ''' The property and association are named HistoriaUlohy, while the type and display name
        ''' are Aktivita. XPO matches the association by the string "HistoriaUlohy-Prilohy", so the
        ''' collection on the Aktivita side must use that exact string, whatever its property is
        ''' called.
        ''' </summary>
        <Association("HistoriaUlohy-Prilohy"), DisplayName("Aktivita") _
        , ShowInGrid(GlobalData.InGrid.Hidden)> Public Property HistoriaUlohy As Aktivita
            Get
                Return _HistoriaUlohy
            End Get
            Set(ByVal value As Aktivita)
                SetPropertyValue("HistoriaUlohy", _HistoriaUlohy, value)
            End Set
        End Property

        ''' <summary>
        '''Zariadenie 
        ''' </summary>
        ''' <value> </value>
        ''' <returns> </returns>
        ''' <remarks></remarks>
        Private _Produkt As Zariadenie
        <Association("Produkt-Prilohy"), DisplayName("Zariadenie")> Public Property Produkt As Zariadenie
            Get
                Return _Produkt
            End Get
            Set(ByVal value As Zariadenie)
                SetPropertyValue("Produkt", _Produkt, value)
            End Set
        End Property
        ''' <summary>
        '''Posta 
        ''' </summary>
        ''' <value> </value>
        ''' <returns> </returns>
        ''' <remarks></remarks>
        Private _Posta As Posta
        <Association("Posta-Prilohy")> Public Property Posta As Posta
            Get
                Return _Posta
            End Get
            Set(ByVal value As Posta)
                SetPropertyValue("Posta", _Posta, value)
            End Set
        End Property
        ''' <summary>
        ''' Dokument
        ''' </summary>
        ''' <value>Boolean</value>
        ''' <returns>Boolean</returns>
        ''' <remarks></remarks>
        Private _dokument As Boolean

        Public Property Dokument() As Boolean
            Get
                Return _dokument
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Dokument", _dokument, value)
            End Set
        End Property


        '''<summary>
        ''' Nazov suboru
        '''</summary>
        Private _NazovSuboru As String
        <ShowInGrid(), DisplayName("Názov súboru")> Public Property NazovSuboru As String
            Get
                Return _NazovSuboru
            End Get
            Set(ByVal value As String)
                SetPropertyValue("NazovSuboru", _NazovSuboru, value)
            End Set
        End Property


        ''' <summary>
        '''Poradie
        ''' </summary>
        ''' <value>String</value>
        ''' <returns>String</returns>
        ''' <remarks></remarks>
        Private _cislo As String
        ''' <summary>
        ''' Stored as text of at most 10 characters, so database ordering by it is alphabetical; for
        ''' example, "10" sorts before "9".
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Por.číslo"), Size(10)> Public Property Cislo As String
            Get
                Return _cislo
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Cislo", _cislo, value)
            End Set
        End Property


        ''' <summary>
        '''Popis 
        ''' </summary>
        ''' <value>String</value>
        ''' <returns>String</returns>
        ''' <remarks></remarks>
        Private _Popis As String
        <ShowInGrid(), DisplayName("Popis")> Public Property Popis As String
            Get
                Return _Popis
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Popis", _Popis, value)
            End Set
        End Property
        ''' <summary>
        ''' _data is an XPDelayedProperty rather than a plain field. The Delayed attribute naming it
        ''' tells XPO to leave this column out of the normal load and fetch it on first access to
        ''' Value, so listing attachments does not pull in file contents.
        ''' </summary>
        Private _data As New XPDelayedProperty
        <Delayed("_data")> _
        Public Property Data() As Byte()
            Get
                ' On an object loaded from the database, reading Data triggers that separate
                ' fetch; an attachment with no bytes returns Nothing.
                Return CType(_data.Value, Byte())
            End Get
            Set(ByVal value As Byte())
                ' The setter assigns through the delayed property instead of SetPropertyValue, and
                ' XPDelayedProperty records the assignment itself so the bytes are written on the
                ' next save.
                _data.Value = value
            End Set
        End Property

        Private _tag As String
        Public Property Tag As String
            Get
                Return _tag
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Tag", _tag, value)
            End Set
        End Property


        Private _DatumUlozenia As DateTime
        ''' <summary>
        ''' These DateTime values stay at DateTime.MinValue until set, and no code in this class
        ''' fills them in.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Dátum zmeny")> Public Property DatumUlozenia As DateTime
            Get
                Return _DatumUlozenia
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("DatumUlozenia", _DatumUlozenia, value)
            End Set
        End Property
        Private _DatumPridania As DateTime
        <DisplayName("Dátum pridania"), ShowInGrid(GlobalData.InGrid.Hidden)> Public Property DatumPridania As DateTime
            Get
                Return _DatumPridania
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("DatumPridania", _DatumPridania, value)
            End Set
        End Property
        Private _datumOriginalu As DateTime
        <DisplayName("Dátum originálu"), ShowInGrid(GlobalData.InGrid.Hidden)> Public Property DatumOriginalu As DateTime
            Get
                Return _datumOriginalu
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("DatumOriginalu", _datumOriginalu, value)
            End Set
        End Property
        Private _Velkost As Long
        <ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Veľkosť v B")> Public Property Velkost As Long
            Get
                Return _Velkost
            End Get
            Set(ByVal value As Long)
                SetPropertyValue("Velkost", _Velkost, value)
            End Set
        End Property

        ''' <summary>
        ''' NonPersistent means this value is recomputed from Velkost on every read and cannot
        ''' appear in database criteria; it changes only when Velkost changes.
        ''' </summary>
        <ShowInGrid(), DisplayName("Veľkosť"), NonPersistent> Public ReadOnly Property VelkostFormat() As String
            Get
                Return GlobalData.Retazce.VratBajty(Velkost)
            End Get
        End Property

        Private _PovodnaCesta As String
        <ShowInGrid(GlobalData.InGrid.Hidden), Size(255), DisplayName("Pôvodná cesta")> Public Property PovodnaCesta As String
            Get
                Return _PovodnaCesta
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PovodnaCesta", _PovodnaCesta, value)
            End Set
        End Property

        Private _Pripona As String
        ''' <summary>
        ''' Pripona is limited to 10 characters and is the input for the computed Typ and Ikona
        ''' values below.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Prípona"), Size(10)> Public Property Pripona As String
            Get
                Return _Pripona
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Pripona", _Pripona, value)
            End Set
        End Property
        Private _HashCode As String
        Public Property HashCode As String
            Get
                Return _HashCode
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HashCode", _HashCode, value)
            End Set
        End Property
        ''' <summary>
        ''' A public field rather than a property, and NonPersistent. It is never written to the
        ''' database, and because no SetPropertyValue is involved, changing it does not mark the
        ''' object as modified.
        ''' </summary>
        <NonPersistent, DisplayName("Editovaný"), Size(255)> Public Editovany As String
        ''' <summary>
        ''' Typ and Ikona are computed from Pripona on each read and are not stored, so they cannot
        ''' be used in database criteria.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Typ súboru"), NonPersistent> Public ReadOnly Property Typ() As String
            Get
                Return GlobalData.Subory.SuborTyp(Pripona)
            End Get
        End Property

        <DisplayName("Ikona"), NonPersistent, ShowInGrid(GlobalData.InGrid.Hidden)>
        Public ReadOnly Property Ikona() As Bitmap
            Get
                Return GlobalData.Subory.TypSuboruIkona(Pripona)
            End Get
        End Property

        ''' <summary>
        ''' Holds a Process only in memory on this object instance; it is not stored and is absent
        ''' on any freshly loaded copy.
        ''' </summary>
        <NonPersistent> Public Proces As Process


        Private _Kategoria As KategoriaPrilohy
        ''' <summary>
        ''' Kategoria and Forma are plain references to the lookup classes defined below, with no
        ''' association, so those classes keep no list of the attachments that use them.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Kategória")> Public Property Kategoria As KategoriaPrilohy
            Get
                Return _Kategoria
            End Get
            Set(ByVal value As KategoriaPrilohy)
                SetPropertyValue("Kategoria", _Kategoria, value)
            End Set
        End Property
        Private _Forma As FormaPrilohy
        <ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Forma")> Public Property Forma As FormaPrilohy
            Get
                Return _Forma
            End Get
            Set(ByVal value As FormaPrilohy)
                SetPropertyValue("Forma", _Forma, value)
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Aggregated: the Opravnenie objects belong to this attachment, are saved with it and are
        ''' deleted with it.
        ''' </summary>
        <Association("Priloha-Opravnenie", GetType(Opravnenie)), Aggregated> _
        Public ReadOnly Property Opravnenia() As XPCollectionSun
            Get
                Return CType(GetCollection("Opravnenia"), XPCollectionSun)
            End Get
        End Property

        Public Overrides ReadOnly Property LogString() As String
            Get
                ' Returns NazovSuboru unchanged, which is Nothing for an attachment without a
                ' name.
                Return NazovSuboru
            End Get
        End Property

        ''' <summary>
        ''' Runs when the object is about to be saved, before XPO writes it, so any change made to
        ''' NazovSuboru here is part of this same save.
        ''' </summary>
        Protected Overrides Sub OnSaving()
            ' An attachment without NazovSuboru skips the check and is saved unchanged.
            If NazovSuboru IsNot Nothing Then
                Dim fi As IO.FileInfo = Nothing
                Try
                    ' The FileInfo is used only to split the name into Name and Extension for the
                    ' shortening step below; the file does not need to exist.
                    fi = New IO.FileInfo(NazovSuboru) 'Try to create a instantiated FileInfo
                Catch ex As ArgumentException 'if it can't, then...
                    ' Only ArgumentException is handled. If the name contains a dot, the text
                    ' after the last dot is kept and a FileInfo is built on a fixed placeholder
                    ' name ending in that text. NazovSuboru itself is not changed at this point.
                    If NazovSuboru.IndexOf(".") <> -1 Then
                        Dim Format As String = NazovSuboru.Substring(NazovSuboru.LastIndexOf("."c) + 1)
                        fi = New IO.FileInfo("Súbor mal neplatný názov." & Format)
                    End If
                End Try
                ' Names of up to 100 characters are kept as they are; longer names are cut to 99.
                ' For a 120-character "report….pdf" with no folder part, Extension is ".pdf" (4
                ' characters), so Left keeps the first 95 characters of fi.Name and ".pdf" is
                ' appended, giving 99.
                If NazovSuboru.Length > 100 Then
                    ' Assigning through the property runs SetPropertyValue, so the shortened name
                    ' is tracked as a change.
                    NazovSuboru = Microsoft.VisualBasic.Left(fi.Name, 99 - fi.Extension.Length) + fi.Extension
                End If
                fi = Nothing
            End If
            ' The base OnSaving runs last, after the name has been adjusted.
            MyBase.OnSaving()
        End Sub

    End Class

    ''' <summary>
    ''' Kategória prílohy
    ''' </summary>
    ''' <remarks></remarks>
    Public Class KategoriaPrilohy
        Inherits XPObjectObneDor


        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
#Region "Hlavicka"

        Private _Oid As Guid
        <Key(True)> Public Property Oid As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        ''' <summary>
        ''' Názov 
        ''' </summary>
        ''' <value>Text</value>
        ''' <returns>Text</returns>
        ''' <remarks></remarks>
        Private _Nazov As String
        ''' <summary>
        ''' Size(30) limits the category name to 30 characters. It is the only data field here, and
        ''' LogString returns it, which is Nothing when it is unset.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Visible), DisplayName("Názov"), Size(30)> Public Property Nazov As String
            Get
                Return _Nazov
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Nazov", _Nazov, value)
            End Set
        End Property

#End Region

#Region "Funkcie"
        Public Overrides ReadOnly Property LogString() As String
            Get
                Return Nazov
            End Get
        End Property

#End Region

    End Class


    ''' <summary>
    ''' Forma prílohy
    ''' </summary>
    ''' <remarks></remarks>
    Public Class FormaPrilohy
        Inherits XPObjectObneDor


        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
#Region "Hlavicka"

        Private _Oid As Guid
        <Key(True)> Public Property Oid As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        ''' <summary>
        ''' Názov 
        ''' </summary>
        ''' <value>Text</value>
        ''' <returns>Text</returns>
        ''' <remarks></remarks>
        Private _Nazov As String
        ''' <summary>
        ''' FormaPrilohy has the same structure as KategoriaPrilohy: a generated Guid key plus a
        ''' 30-character name used as log text. Priloha.Forma refers to it without an association.
        ''' </summary>
        <DisplayName("Názov"), ShowInGrid(GlobalData.InGrid.Visible), Size(30)> Public Property Nazov As String
            Get
                Return _Nazov
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Nazov", _Nazov, value)
            End Set
        End Property

#End Region

#Region "Funkcie"
        Public Overrides ReadOnly Property LogString() As String
            Get
                Return Nazov
            End Get
        End Property

#End Region

    End Class

End Namespace
