' Shared helpers around tPripad and tKategoriaPripadu data: they look up carrier types by Kod,
' build relative paths and <href> text for a tPripad and its attachments, and flatten selected
' tPripad objects with their related ones into (Oid, Cislo, level) tuples. The nested
' non-persistent classes are print rows, and the timeline row rebuilds its attachment-link rows
' from its Uloha on every read using the same path helpers. VratUplnyZoznamNosicov fills one list
' in a fixed order (selected, then parent chains, then descendants) and de-duplicates it by Oid
' through NosiceComparer. VratNosicUroven later reads a level back from that list.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class AldeRixData

    Public Shared ZoznamSuvisiacich As List(Of Tuple(Of Guid, String, Integer))

#Region "Typy nosicov"
    ''' <summary>
    ''' Matches tKategoriaPripadu by exact Kod and returns the first Nazov, or Nothing when no row
    ''' has that Kod.
    ''' </summary>
    Public Shared Function NazovNosica(uow As UnitOfWorkSun, kod As String) As String
        Return (From k In uow.Query(Of tKategoriaPripadu) Where k.Kod = kod Select k.Nazov).FirstOrDefault()
    End Function
    Public Shared Function TypyNosicov(uow As UnitOfWorkSun) As List(Of ObneDor.Fw.Data.TypNosica)
        ' Rows whose Kod is Nothing or empty are left out and the rest come sorted by Kod, so the
        ' list never offers a blank code.
        Return (From k In uow.Query(Of tKategoriaPripadu) Where Not String.IsNullOrEmpty(k.Kod) Order By k.Kod Select New ObneDor.Fw.Data.TypNosica With {.Kod = k.Kod, .Nazov = k.Nazov}).ToList
    End Function
    Public Shared Function DajTypNosica(uow As UnitOfWorkSun, kod As String) As ObneDor.Fw.Data.TypNosica
        ' Same lookup as NazovNosica, but returns a TypNosica carrying both Kod and Nazov, or
        ' Nothing when nothing matches.
        Return (From k In uow.Query(Of tKategoriaPripadu) Where k.Kod = kod Select New ObneDor.Fw.Data.TypNosica With {.Kod = k.Kod, .Nazov = k.Nazov}).FirstOrDefault()
    End Function

    Public Shared Function DajKodOpravneniaNosica(Kod As String) As String
        ' No query runs here: a transient TypNosica with only Kod set is built just to read its
        ' KodOpravneniaAgenda, so the result depends on Kod alone.
        Dim lTypNosica As New ObneDor.Fw.Data.TypNosica With {.Kod = Kod}
        Return lTypNosica.KodOpravneniaAgenda
    End Function
#End Region

#Region "Hyperlinky"
    'nosic pripad alebo uloha
    'priloha uloha neni Priloha navrhu pripadu
    Private Shared Function VratHyperLinkFormat(pOdkaz As String, pText As String) As String
        ' Wraps a path and a label as <href="path">label</href>; for example ("P1/a.pdf", "a")
        ' gives <href="P1/a.pdf">a</href>.
        Return String.Format("<href=""{0}"">{1}</href>", pOdkaz, pText)
    End Function
    Public Shared Function VratHyperLinkPrilohaUrl(pNosic As tPripad, pPriloha As tPriloha) As String
        ' Attachment paths are relative: a folder named by the tPripad's CisloPopisKorektny, then
        ' the attachment's NazovSuboruUnique40, e.g. P1/x.pdf when those values are P1 and x.pdf.
        Return String.Format("{0}/{1}", pNosic.CisloPopisKorektny, pPriloha.NazovSuboruUnique40)
    End Function
    Public Shared Function VratHyperLinkPrilohaUrlFormat(pNosic As tPripad, pPriloha As tPriloha) As String
        Return VratHyperLinkFormat(VratHyperLinkPrilohaUrl(pNosic, pPriloha), pPriloha.NazovSuboruNosiceHTML)
    End Function
    Public Shared Function VratHyperLinkNosicUrl(pNosicHlavny As tPripad, pNosic As tPripad) As String
        Dim lNosicUrl As String
        ' The path is relative to the page of pNosicHlavny. A level-0 main page links down into
        ' its own folder (main P1, target P2 gives P1/P2.html). A deeper page links up with ../ to
        ' a level-0 target, and to any other target as a file in the same folder (P2.html).
        If pNosicHlavny.AldeRixUroven = 0 Then
            lNosicUrl = String.Format("{0}/{1}.html", pNosicHlavny.CisloPopisKorektny, pNosic.CisloPopisKorektny)
        Else
            If pNosic.AldeRixUroven = 0 Then
                lNosicUrl = String.Format("../{0}.html", pNosic.CisloPopisKorektny)
            Else
                lNosicUrl = String.Format("{0}.html", pNosic.CisloPopisKorektny)
            End If
        End If
        Return lNosicUrl
    End Function
    Public Shared Function VratHyperLinkNosicUrlFormat(pNosicHlavny As tPripad, pNosic As tPripad) As String
        ' The label is the target's Popis, while the path uses its CisloPopisKorektny.
        Return VratHyperLinkFormat(VratHyperLinkNosicUrl(pNosicHlavny, pNosic), pNosic.Popis)
    End Function
#End Region


#Region "Casova os"

    ''' <summary>
    ''' Non-persistent print row for one attachment of a timeline Uloha: Nazov is the file name, Url
    ''' the relative path, and UrlFormat the same path wrapped in &lt;href&gt; text.
    ''' </summary>
    <Aplikacia(eAplikaciaTyp.Pripady)>
    <Aplikacia(eAplikaciaTyp.Ulohy)>
    <NonPersistent>
    Public Class tPrilohyHyperLinkyPreTlac
        Inherits XPObjectObneDor

        Public Sub New(session As UnitOfWorkSun)
            MyBase.New(session)
        End Sub

        Private _nazov As String
        Public Property Nazov As String
            Get
                Return _nazov
            End Get
            Set(value As String)
                MyBase.SetPropertyValue(Of String)(NameOf(Nazov), _nazov, value)
            End Set
        End Property
        Private _url As String
        Public Property Url As String
            Get
                Return _url
            End Get
            Set(value As String)
                MyBase.SetPropertyValue(Of String)(NameOf(Url), _url, value)
            End Set
        End Property
        Private _urlFormat As String
        Public Property UrlFormat As String
            Get
                Return _urlFormat
            End Get
            Set(value As String)
                MyBase.SetPropertyValue(Of String)(NameOf(UrlFormat), _urlFormat, value)
            End Set
        End Property

        Public Overrides ReadOnly Property LogString As String
            Get
                Return String.Empty
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Non-persistent row of a printed timeline: Typ gives the kind of entry, Datum its date, and
    ''' Uloha or Pripad the object it came from. Aktivita, Popis and PopisUrl are unlimited-length
    ''' text.
    ''' </summary>
    <Aplikacia(eAplikaciaTyp.Pripady)>
    <Aplikacia(eAplikaciaTyp.Ulohy)>
    <NonPersistent>
    Public Class tCasovaOsPreTlac
        Inherits XPObjectObneDor

        Public Sub New(session As UnitOfWorkSun)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Nedefinovany = 0 is what a new row's Typ holds until it is set.
        ''' </summary>
        Public Enum eTyp
            Nedefinovany = 0
            Uloha = 1
            Aktivita = 2
            Nadpripad = 3
            Podpripad = 4
        End Enum

        Private _typ As eTyp
        Public Property Typ As eTyp
            Get
                Return _typ
            End Get
            Set(value As eTyp)
                MyBase.SetPropertyValue(Of eTyp)(NameOf(Typ), _typ, value)
            End Set
        End Property

        Private _datum As Date
        Public Property Datum As Date
            Get
                Return _datum
            End Get
            Set(value As Date)
                MyBase.SetPropertyValue(Of Date)(NameOf(Datum), _datum, value)
            End Set
        End Property

        Private _aktivita As String
        <Size(SizeAttribute.Unlimited)>
        Public Property Aktivita As String
            Get
                Return _aktivita
            End Get
            Set(value As String)
                MyBase.SetPropertyValue(Of String)(NameOf(Aktivita), _aktivita, value)
            End Set
        End Property
        Private _popis As String
        <Size(SizeAttribute.Unlimited)>
        Public Property Popis As String
            Get
                Return _popis
            End Get
            Set(value As String)
                MyBase.SetPropertyValue(Of String)(NameOf(Popis), _popis, value)
            End Set
        End Property
        Private _popisUrl As String
        <Size(SizeAttribute.Unlimited)>
        Public Property PopisUrl As String
            Get
                Return _popisUrl
            End Get
            Set(value As String)
                MyBase.SetPropertyValue(Of String)(NameOf(PopisUrl), _popisUrl, value)
            End Set
        End Property
        Private _vykonal As String
        Public Property Vykonal As String
            Get
                Return _vykonal
            End Get
            Set(value As String)
                MyBase.SetPropertyValue(Of String)(NameOf(Vykonal), _vykonal, value)
            End Set
        End Property
        Private _uloha As tUloha
        Public Property Uloha As tUloha
            Get
                Return _uloha
            End Get
            Set(value As tUloha)
                MyBase.SetPropertyValue(Of tUloha)(NameOf(Uloha), _uloha, value)
            End Set
        End Property
        Private _pripad As tPripad
        Public Property Pripad As tPripad
            Get
                Return _pripad
            End Get
            Set(value As tPripad)
                MyBase.SetPropertyValue(Of tPripad)(NameOf(Pripad), _pripad, value)
            End Set
        End Property

        Private _PrilohyHyperLinkyPreTlac As XPCollectionSun(Of tPrilohyHyperLinkyPreTlac)
        <VisibleForReport>
        Public ReadOnly Property PrilohyHyperLinkyPreTlac As XPCollectionSun(Of tPrilohyHyperLinkyPreTlac)
            Get
                ' The collection is created on the first read and emptied on later reads before
                ' being refilled. Each read therefore reflects the current Uloha.Prilohy and adds
                ' fresh row objects to Uow rather than piling up earlier ones.
                If _PrilohyHyperLinkyPreTlac Is Nothing Then
                    _PrilohyHyperLinkyPreTlac = New XPCollectionSun(Of tPrilohyHyperLinkyPreTlac)(Me.Uow, False)
                Else
                    _PrilohyHyperLinkyPreTlac.RemoveAll()
                End If
                ' Both Uloha and its Pripad are needed because the attachment paths are built from
                ' that tPripad; if either is missing, the returned collection is empty.
                If Me.Uloha?.Pripad IsNot Nothing Then
                    For Each lPriloha As tPriloha In Me.Uloha.Prilohy
                        _PrilohyHyperLinkyPreTlac.Add(New tPrilohyHyperLinkyPreTlac(Uow) With {.Nazov = lPriloha.NazovSuboru, .Url = VratHyperLinkPrilohaUrl(Me.Uloha.Pripad, lPriloha), .UrlFormat = VratHyperLinkPrilohaUrlFormat(Me.Uloha.Pripad, lPriloha)})
                    Next
                End If
                Return _PrilohyHyperLinkyPreTlac
            End Get
        End Property
        Public Overrides ReadOnly Property LogString As String
            Get
                Return String.Empty
            End Get
        End Property

    End Class

#End Region

    ''' <summary>
    ''' Tuples count as equal when their Oid (Item1) matches, ignoring Cislo and level. The hash
    ''' uses the same Oid, so Distinct groups them consistently.
    ''' </summary>
    Private Class NosiceComparer
        Implements IEqualityComparer(Of Tuple(Of Guid, String, Integer))

        Public Overloads Function Equals(x As Tuple(Of Guid, String, Integer), y As Tuple(Of Guid, String, Integer)) As Boolean Implements IEqualityComparer(Of Tuple(Of Guid, String, Integer)).Equals
            Return x.Item1 = y.Item1
        End Function

        Public Overloads Function GetHashCode(obj As Tuple(Of Guid, String, Integer)) As Integer Implements IEqualityComparer(Of Tuple(Of Guid, String, Integer)).GetHashCode
            Return obj.Item1.GetHashCode
        End Function
    End Class

    ''' <summary>
    ''' Each tPripad in pZoznam gets level 0. With pAjSuvisiace, each parent chain gets negative
    ''' levels and each subtree below a selected tPripad gets levels 1, 2 and so on. Distinct keeps
    ''' the first tuple seen per Oid, so the order of the passes decides which level survives.
    ''' </summary>
    Public Shared Function VratUplnyZoznamNosicov(pZoznam As List(Of tPripad), pAjSuvisiace As Boolean) As List(Of Tuple(Of Guid, String, Integer))
        Dim lZoznam As New List(Of Tuple(Of Guid, String, Integer))
        For Each lNosic As tPripad In pZoznam
            lZoznam.Add(New Tuple(Of Guid, String, Integer)(lNosic.Oid, lNosic.Cislo, 0))
        Next
        ' Trace for a selected S with parent P, grandparent G and sibling T: the list starts S0,
        ' then gets P-1, G-2, G's whole subtree at -2 (P, S, T), and P's children at -1. After
        ' Distinct, S stays 0, P -1, G -2 and T -2.
        If pAjSuvisiace Then
            For Each lNosic As tPripad In pZoznam
                If lNosic.Pripad Is Nothing Then
                    Continue For
                End If
                VratUplnyZoznamNosicovPridajNadpripad(lNosic.Pripad, -1, lZoznam)
            Next
            ' The descendant pass runs last, so it sets levels only for tPripad objects not
            ' already reached; delta 1 puts children at 1 and grandchildren at 2.
            For Each lNosic As tPripad In pZoznam
                If lNosic.PodPripady.Count = 0 Then
                    Continue For
                End If
                VratUplnyZoznamNosicovPridajPodpripady(lNosic.PodPripady, 1, 1, lZoznam)
            Next
        End If
        Return lZoznam.Distinct(New NosiceComparer).ToList
    End Function

    ''' <summary>
    ''' Adds pNadpripad at pUroven, climbs to its parent at pUroven - 1, then adds its whole subtree
    ''' at pUroven with delta 0. Adding before climbing makes each parent precede its ancestors in
    ''' the list.
    ''' </summary>
    Private Shared Sub VratUplnyZoznamNosicovPridajNadpripad(pNadpripad As tPripad, pUroven As Integer, ByRef pZoznam As List(Of Tuple(Of Guid, String, Integer)))
        pZoznam.Add(New Tuple(Of Guid, String, Integer)(pNadpripad.Oid, pNadpripad.Cislo, pUroven))
        If pNadpripad.Pripad IsNot Nothing Then
            VratUplnyZoznamNosicovPridajNadpripad(pNadpripad.Pripad, pUroven - 1, pZoznam)
        End If
        If pNadpripad.PodPripady.Count <> 0 Then
            VratUplnyZoznamNosicovPridajPodpripady(pNadpripad.PodPripady, pUroven, 0, pZoznam)
        End If
    End Sub
    ''' <summary>
    ''' Adds each child at pUroven and recurses into its children at pUroven + pUrovenDelta. Delta 0
    ''' keeps a whole subtree at one level, while delta 1 counts generations downward.
    ''' </summary>
    Private Shared Sub VratUplnyZoznamNosicovPridajPodpripady(pPodpripady As XPCollectionSun, pUroven As Integer, pUrovenDelta As Integer, ByRef pZoznam As List(Of Tuple(Of Guid, String, Integer)))
        For Each lPodpripad As tPripad In pPodpripady
            pZoznam.Add(New Tuple(Of Guid, String, Integer)(lPodpripad.Oid, lPodpripad.Cislo, pUroven))
            If lPodpripad.PodPripady.Count <> 0 Then
                VratUplnyZoznamNosicovPridajPodpripady(lPodpripad.PodPripady, pUroven + pUrovenDelta, pUrovenDelta, pZoznam)
            End If
        Next
    End Sub


    ''' <summary>
    ''' Returns Item3 of the first tuple whose Oid matches pNosic. When none matches, the default 0
    ''' comes back, the same value a selected tPripad has.
    ''' </summary>
    Public Shared Function VratNosicUroven(pZoznam As List(Of Tuple(Of Guid, String, Integer)), pNosic As tPripad) As Integer
        Dim lUroven As Integer
        Dim lPolozka As Tuple(Of Guid, String, Integer) = Nothing
        lPolozka = pZoznam.Find(Function(x) x.Item1.Equals(pNosic.Oid))
        If lPolozka IsNot Nothing Then
            lUroven = lPolozka.Item3
        End If
        Return lUroven
    End Function

End Class
