' Collects the current user's relations: the chain of superiors, the chain of parent groups, all
' subordinates below the user, all groups below the user's group, and the members of that group.
' Each relation is kept both as a semicolon-joined string of Ids and as a list of Oids. The
' constructor loads everything through NacitajPristupovePrava. The recursive helpers append to the
' shared fields, so those fields must be reset before a reload.
Imports DevExpress.Data.Filtering

<System.Reflection.Obfuscation(Exclude:=True)>
Public Class PristupovePrava
    Implements IDisposable
    Public zoznamKohoZastupuje As String = String.Empty
    Public SomvZastupeni As String = String.Empty
    Public ZoznamZastupeniaID As String = String.Empty
    Public NadriadeneSkupiny As String = String.Empty
    Public PodriadeneSkupiny As String = String.Empty
    Public Podriadeni As String = String.Empty
    Public Nadriadeni As String = String.Empty
    Public NadriadeneSkupinyOid As List(Of Guid)
    Public PodriadeneSkupinyOid As List(Of Guid)
    Public ClenoviaSkupinyOid As List(Of Guid)
    Public PodriadeniOid As List(Of Guid)
    Public NadriadeniOid As List(Of Guid)
    Private lAplikaciaData As AplikaciaData
    Private disposedValue As Boolean
    ''' <summary>
    ''' Subordinate queries run in the global session held by the application data, cast to
    ''' UnitOfWorkSun.
    ''' </summary>
    ReadOnly Property Uow() As UnitOfWorkSun
        Get
            Return CType(lAplikaciaData.NastaveniaFw.Global.Session, UnitOfWorkSun)
        End Get
    End Property
    Public Sub New(ByVal pomAplikaciaData As AplikaciaData)
        lAplikaciaData = pomAplikaciaData
        NacitajPristupovePrava()
    End Sub
    ''' <summary>
    ''' With no current user nothing is reset and earlier values stay. The superior walk starts at
    ''' the user's own superior, so the user is not listed, while the subordinate walk starts at the
    ''' user. ClenoviaSkupinyOid is replaced only when the user has a group.
    ''' </summary>
    Public Sub NacitajPristupovePrava()
        Dim lUzivatel As tUzivatel = lAplikaciaData.AktualnyUzivatel
        If lUzivatel Is Nothing Then
            Exit Sub
        End If
        NadriadeneSkupiny = String.Empty
        ZoznamZastupeniaID = String.Empty
        SomvZastupeni = String.Empty
        zoznamKohoZastupuje = String.Empty
        PodriadeneSkupiny = String.Empty
        Podriadeni = String.Empty
        Nadriadeni = String.Empty
        NadriadeneSkupinyOid = New List(Of Guid)
        PodriadeneSkupinyOid = New List(Of Guid)
        PodriadeniOid = New List(Of Guid)
        NadriadeniOid = New List(Of Guid)
        NacitajNadriadenych(lUzivatel.Nadriadeny)
        If lUzivatel.Skupina IsNot Nothing Then
            ClenoviaSkupinyOid = lUzivatel.Skupina.Uzivatelia.Cast(Of tUzivatelBase).Select(Function(c) c.Oid).ToList
        End If
        If lUzivatel.Skupina IsNot Nothing AndAlso lUzivatel.Skupina.NadSkupina IsNot Nothing Then
            NacitajNadriadeneSkupiny(lUzivatel.Skupina.NadSkupina)
        End If
        NacitajPodriadenych(lUzivatel)
        If lUzivatel.Skupina IsNot Nothing Then
            NacitajPodriadeneSkupiny(lUzivatel.Skupina)
        End If
    End Sub
    ''' <summary>
    ''' Follows Nadriadeny links upward. An Id already in the joined string ends the walk, which
    ''' also stops a loop in the chain. An empty Id ends it without adding anything.
    ''' </summary>
    Private Sub NacitajNadriadenych(ByVal ltUzivatel As tUzivatelBase)
        If ltUzivatel Is Nothing Then
            Exit Sub
        End If
        Dim lid As String = ltUzivatel.Id
        If Not String.IsNullOrEmpty(lid) Then
            If Not Nadriadeni.Contains(lid) Then
                ' IIf adds a separator only after the first entry, so adding A and then B gives
                ' "A;B".
                Nadriadeni &= IIf(Not String.IsNullOrEmpty(Nadriadeni), ";", String.Empty).ToString & lid
                NadriadeniOid.Add(ltUzivatel.Oid)
                NacitajNadriadenych(ltUzivatel.Nadriadeny)
            Else
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Walks the NadSkupina links upward with the same stopping rules as the superior walk.
    ''' </summary>
    Private Sub NacitajNadriadeneSkupiny(ByVal ltUzivatelSkupina As tUzivatelBase)
        If ltUzivatelSkupina Is Nothing Then
            Exit Sub
        End If
        Dim lid As String = ltUzivatelSkupina.Id
        If Not String.IsNullOrEmpty(lid) Then
            If Not NadriadeneSkupiny.Contains(lid) Then
                NadriadeneSkupiny &= IIf(Not String.IsNullOrEmpty(NadriadeneSkupiny), ";", String.Empty).ToString & lid
                NadriadeneSkupinyOid.Add(ltUzivatelSkupina.Oid)
                NacitajNadriadeneSkupiny(ltUzivatelSkupina.NadSkupina)
            Else
                Exit Sub
            End If
        End If
    End Sub
    Sub NacitajPodriadeneSkupiny(ByVal lSkupina As tUzivatelBase)
        Dim lUzivatel As tUzivatel = lAplikaciaData.AktualnyUzivatel
        If lSkupina Is Nothing Then
            Exit Sub
        End If
        If lUzivatel Is Nothing Then
            Exit Sub
        End If
        ' Selects the groups whose NadSkupina is lSkupina and recurses into each new one, so the
        ' whole subtree is gathered depth-first.
        Dim lPodriadeni As New XPCollectionSun(Of tUzivatelSkupina)(Uow, CriteriaOperator.Parse("NadSkupina.Oid=?", lSkupina.Oid))
        For Each lPodriadenaSkupina As tUzivatelSkupina In lPodriadeni
            If Not PodriadeneSkupiny.Contains(lPodriadenaSkupina.Id) Then
                PodriadeneSkupiny &= IIf(Not String.IsNullOrEmpty(PodriadeneSkupiny), ";", String.Empty).ToString & lPodriadenaSkupina.Id
                PodriadeneSkupinyOid.Add(lPodriadenaSkupina.Oid)
                NacitajPodriadeneSkupiny(lPodriadenaSkupina)
            End If
        Next lPodriadenaSkupina

    End Sub
    Sub NacitajPodriadenych(ByVal lUzivatel As tUzivatelBase)
        Dim lAktualnyUzivatel As tUzivatel = lAplikaciaData.AktualnyUzivatel
        If lAktualnyUzivatel Is Nothing Then
            Exit Sub
        End If
        ' The criterion is built from the parameter before the loop reuses lUzivatel as its
        ' variable, so each level queries the users whose Nadriadeny is the passed user.
        Dim lPodriadeni As New XPCollectionSun(Of tUzivatel)(Uow, CriteriaOperator.Parse("Nadriadeny.Oid=?", lUzivatel.Oid))
        For Each lUzivatel In lPodriadeni
            If Not Podriadeni.Contains(lUzivatel.Id) Then
                Podriadeni &= IIf(Not String.IsNullOrEmpty(Podriadeni), ";", String.Empty).ToString & lUzivatel.Id
                PodriadeniOid.Add(lUzivatel.Oid)
                NacitajPodriadenych(lUzivatel)
            End If
        Next lUzivatel
    End Sub
    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
            ' Only the reference to the application data is dropped, and the collected fields stay
            ' readable.
            lAplikaciaData = Nothing
        End If
        Me.disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
