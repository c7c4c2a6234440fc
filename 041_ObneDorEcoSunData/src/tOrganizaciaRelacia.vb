' Stores an organisation's link to a catalogue item, with the organisation's own catalogue number
' and an eight-character OASIS code. When the catalogue number changes on the relation the
' catalogue holds as its main supplier, OnChanged copies it onto a non-variant catalogue. OnSaving
' cleans the number first, which can trigger that same copy. Deleting the main-supplier relation
' clears the catalogue's supplier and number. A shared routine removes relations whose catalogue
' reference has no joined catalogue.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Sklady)>
<NazovTabulky("OrganizaciaRelacia", "OrganizaciaRelacia")>
<DeferredDeletion(False)>
Public Class tOrganizaciaRelacia
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Written from their callers (Peppol.PeppolExportImport builds its criteria with them): the names of the
    ''' organisation and catalogue-number columns.
    ''' </summary>
    Public Const C_Organizacia As String = "Organizacia"
    Public Const C_KatalogoveCislo As String = "KatalogoveCislo"
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    Private _katalog As tKatalog
    Private _organizacia As tOrganizacia
    Private _katalogoveCislo As String
    ''' <summary>
    ''' Friend, so code in the assembly can assign the field directly. Doing so bypasses
    ''' SetPropertyValue and raises no change notification.
    ''' </summary>
    Friend _z_r1 As String

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tOrganizaciaRelaciaValidator))
    End Sub

    <Association("Katalog-Dodavatelia")>
    <DXDisplayName(GetType(tOrganizaciaRelacia), "EcoSunDataRes", "Katalog", "Katalóg")>
    Public Property Katalog() As tKatalog
        Get
            Return _katalog
        End Get
        Set(value As tKatalog)
            SetPropertyValue(Of tKatalog)("Katalog", _katalog, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOrganizaciaRelacia), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Organizacia", _organizacia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "KatalogoveCislo", "Katalógové číslo")>
    Public Property KatalogoveCislo As String
        Get
            Return _katalogoveCislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("KatalogoveCislo", _katalogoveCislo, value)
        End Set
    End Property

    <Size(8)>
    <ShowInGrid(InGrid.Grid Or InGrid.PickupPlugin Or InGrid.PickupPlugin)>
    <Indexed>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "z_r1", "Z_r1 (OASIS)")>
    <GroupField("OASIS")>
    <EditCiselnik(False)>
    Public Property z_r1 As String
        Get
            Return _z_r1
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("z_r1", _z_r1, value)
        End Set
    End Property

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' With application logic off, only the base notification runs and the catalogue is not
        ' touched.
        If AplikacnaLogikaVypnuta Then MyBase.OnChanged(propertyName, oldValue, newValue) : Exit Sub
        If propertyName = "KatalogoveCislo" Then
            If Katalog IsNot Nothing Then
                ' Variant catalogues keep their own number. Only the relation that is the
                ' catalogue's main supplier, compared by reference, pushes its number.
                If Katalog.VariantTyp <> tKatalog.eVariantTyp.Variant Then
                    If Katalog.HlavnyDodavatel Is Me Then
                        Katalog.KatalogoveCislo = Me.KatalogoveCislo
                        EndEdit()
                    End If
                End If
            End If
        End If
        ' The base notification runs last, after the catalogue already holds the new number.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then MyBase.OnSaving() : Exit Sub
        Try
            ' The cleaned value is assigned through the property. If it differs from the old one,
            ' it passes through OnChanged and also reaches the main supplier's catalogue. If the
            ' cleanup throws, the number is saved as it was.
            KatalogoveCislo = Retazce.OdstranZleZnakyPreDatabazu(KatalogoveCislo)
        Catch ex As Exception

        End Try
        MyBase.OnSaving()
    End Sub

    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()

        ' The null-conditional access covers a relation without a catalogue. Clearing the link
        ' stops the catalogue from pointing at a deleted supplier.
        If Katalog?.HlavnyDodavatel IsNot Nothing Then
            If Katalog.HlavnyDodavatel Is Me Then
                Katalog.HlavnyDodavatel = Nothing
                Katalog.KatalogoveCislo = Nothing
            End If
        End If

    End Sub

    ''' <summary>
    ''' Works in its own unit of work, deletes every relation the query returns and reports how many
    ''' were deleted. The filter keeps relations that reference a catalogue but have no joined
    ''' catalogue row.
    ''' </summary>
    Public Shared Function OdstranOrgRelZaznamySVazbouNaNeexistujuciKatalog(ADE As AplikaciaDataEcosun) As Integer
        Using uow = New UnitOfWorkEcoSun(ADE)
            Dim org_rel_katalog = (From rel In New XPQuery(Of tOrganizaciaRelacia)(uow)
                                   Join kat In New XPQuery(Of tKatalog)(uow)
                                   On rel.Katalog.Oid Equals kat.Oid
                                   Where rel.Katalog IsNot Nothing AndAlso kat Is Nothing
                                   Select rel).ToList
            Dim count = org_rel_katalog.Count
            For i = count - 1 To 0 Step -1
                Dim rel = org_rel_katalog(i)
                rel.Delete()
            Next
            ' The Integer count converts to Boolean, so any nonzero count commits. With zero
            ' deletions nothing is committed, and the unit of work is disposed when Using ends.
            If count Then uow.CommitChanges()
            Return count
        End Using
    End Function

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
