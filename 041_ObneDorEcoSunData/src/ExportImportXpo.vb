' Copies persistent records between the application's database and a standalone SQLite file, in
' both directions. ExportDoSuboru and ImportZoSuboru each open the file through SQLiteXpo, create
' a new CopyXPOHelper for every record and commit after each record, raising Priebeh before,
' during and after the loop. Both first store the requested type in TypExportu. The three
' CopyHelper handlers read it to decide which members are skipped, which target classes get their
' properties imported and which references use target members. DajDataZoSuboru and
' DajPocetZaznamov only read the file.
Imports System.Diagnostics.Eventing
Imports DevExpress.Utils.CommonDialogs.Internal
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting.Native
Imports ObneDor.Fw.Data

Public Class ExportImportXpo
    ''' <summary>
    ''' Application data of the main database; its Cesty.Temp gives the default export folder and it
    ''' backs each unit of work opened on the main side.
    ''' </summary>
    Dim oAplikaciaData As AplikaciaDataEcosun

    ''' <summary>
    ''' Raised with infoValue -1 before the file is opened, -10 with the record count in info3, the
    ''' 1-based record index for each record, and -3 after the file is closed.
    ''' </summary>
    Public Event Priebeh(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)
    ''' <summary>
    ''' Replaced for every copied record; WithEvents lets the Handles clauses below receive events
    ''' from whichever instance is current.
    ''' </summary>
    Private WithEvents CopyHelper As CopyXPOHelper

    Sub New(lAplikaciaDataEcoSun As AplikaciaDataEcosun)
        oAplikaciaData = lAplikaciaDataEcoSun
    End Sub

    ''' <summary>
    ''' A null or empty list returns (False, message) without touching any file; otherwise the
    ''' result is (True, ""). Copy exceptions propagate, and the Finally still disposes the source
    ''' unit of work.
    ''' </summary>
    Public Function ExportDoSuboru(typ As Type, data As List(Of ObneDor.Fw.Data.XPObjectObneDor), Optional subor As String = "") As (Boolean, String)
        If data Is Nothing Then
            Return (False, "Žiadne dáta pre export")
        End If
        If data.Count = 0 Then
            Return (False, "Žiadne dáta pre export")
        End If

        If subor.IsEmpty Then
            ' The temp folder is concatenated directly with the type name, so for tDokladTyp the
            ' file is Temp & "tDokladTyp.db" and Temp must already end with a separator.
            subor = oAplikaciaData.Cesty.Temp & typ.Name & ".db"
        End If

        ' Must be set before any copying, because the CopyHelper handlers choose their rules from
        ' it.
        TypExportu = typ

        Dim oUow As New UnitOfWorkEcoSun(oAplikaciaData)
        Try
            Dim info As String = "Export dát " & oAplikaciaData.NazovTabulky(oUow, typ, eTypSlova.Mnozne)
            RaiseEvent Priebeh(info, "Príprava údajov", "1", -1, False, False)
            ' True deletes an existing file, so each export starts from an empty database.
            Using oXpo As New SQLiteXpo(subor, True)
                oXpo.Uow.WriteLog = False
                ' Logging and application logic are switched off on the file's session only; the
                ' source session keeps its settings.
                oXpo.Uow.AplikacnaLogikaVypnuta = True
                RaiseEvent Priebeh(info, String.Empty, data.Count.ToString, -10, True, False)
                Dim poradie As Integer = 0
                For Each p In data
                    poradie += 1
                    RaiseEvent Priebeh($"{info} {poradie}/{data.Count}", String.Empty, String.Empty, poradie, True, False)
                    CopyHelper = New CopyXPOHelper(oUow, oXpo.Uow)
                    Dim cloned = CopyHelper.Export(p, oXpo.Uow, True, False)
                    ' Committing per record means that an exception partway through leaves the
                    ' earlier records already in the file.
                    oXpo.Uow.CommitChanges()
                Next
            End Using
            ' Reached only when the loop ends without an exception.
            RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        Finally
            oUow.Dispose()
        End Try
        Return (True, "")
    End Function
    ''' <summary>
    ''' Opens the file without deleting it and returns a collection of typ bound to that file's unit
    ''' of work; the SQLiteXpo is not disposed here, so the collection keeps a live session.
    ''' </summary>
    Public Function DajDataZoSuboru(typ As Type, subor As String) As XPCollectionSun
        Dim oRozhranieXpo01 As New SQLiteXpo(subor, False)
        Dim coll As New XPCollectionSun(oRozhranieXpo01.Uow, typ)
        Return coll
    End Function
    Public Function DajPocetZaznamov(Of T)(subor As String) As Integer
        Dim ret As Integer = 0
        Using oXpo As New SQLiteXpo(subor, False)
            ' Counts T records through a LINQ query on the file's session; the Using closes the
            ' file before the count is returned.
            ret = (From z As T In oXpo.Uow.Query(Of T)() Select z).Count()
        End Using
        Return ret
    End Function
    Dim ExportTabulky As Type
    ''' <summary>
    ''' Type of the last export or import; this is state that the three CopyHelper handlers share.
    ''' </summary>
    Dim TypExportu As Type

    ''' <summary>
    ''' Each result is combined with And, so this handler can only clear cloneMember, and a member
    ''' matches only when its owner is exactly the listed class. Example: for a tDokladTyp export
    ''' with m = tDokladTyp.VlastnyBU, CloneThisMember returns False and cloneMember becomes False.
    ''' Unlisted export types leave the flag as received.
    ''' </summary>
    Private Sub CopyHelper_BeforeCloneReference(ByRef m As DevExpress.Xpo.Metadata.XPMemberInfo, ByRef cloneMember As Boolean) Handles CopyHelper.BeforeCloneReference
        Select Case TypExportu
            Case GetType(tDokladTyp)
                cloneMember = cloneMember And CloneThisMember(m, GetType(tHS), NameOf(tHS.Prevadzka))
                cloneMember = cloneMember And CloneThisMember(m, GetType(tDokladTyp), NameOf(tDokladTyp.VlastnyBU))
                cloneMember = cloneMember And CloneThisMember(m, GetType(tDokladTyp), NameOf(tDokladTyp.VlastnaAdresa))
            Case GetType(tDokladVE)
                ' For tDokladVE, every collection member declared on these five classes is
                ' excluded, not just named members.
                cloneMember = cloneMember And CloneAllCollections(m, GetType(tOrganizacia))
                cloneMember = cloneMember And CloneAllCollections(m, GetType(tPrevadzka))
                cloneMember = cloneMember And CloneAllCollections(m, GetType(tOsoba))
                cloneMember = cloneMember And CloneAllCollections(m, GetType(tBankovyUstav))
                cloneMember = cloneMember And CloneAllCollections(m, GetType(tUzivatelBase))
                cloneMember = cloneMember And CloneThisMember(m, GetType(tDokladVE), NameOf(tDokladVE.VlastnaAdresa))
                cloneMember = cloneMember And CloneThisMember(m, GetType(tDokladVE), NameOf(tDokladVE.VlastnyBU))
            Case GetType(tPredkontaciaJU)
                cloneMember = cloneMember And CloneThisMember(m, GetType(tHS), NameOf(tHS.Prevadzka))
        End Select
    End Sub

    ''' <summary>
    ''' Only ever sets importProperties to True, for target classes tied to the current export type;
    ''' any other class keeps the value the helper passed in.
    ''' </summary>
    Private Sub CopyHelper_BeforeImportProperties(targetClassInfo As DevExpress.Xpo.Metadata.XPClassInfo, ByRef importProperties As Boolean) Handles CopyHelper.BeforeImportProperties
        Select Case TypExportu
            Case GetType(tDokladTyp)
                If targetClassInfo.ClassType Is GetType(tDokladTyp) Then
                    importProperties = True
                End If
            Case GetType(tPredkontaciaOasis)
                If targetClassInfo.ClassType Is GetType(tPredkontaciaOasis) Then
                    importProperties = True
                End If
            Case GetType(tPohybCleneniePenaznyDennik)
                If targetClassInfo.ClassType Is GetType(tPohybCleneniePenaznyDennik) Then
                    importProperties = True
                End If
            Case GetType(tPredkontaciaJU)
                If targetClassInfo.ClassType Is GetType(tPredkontaciaJU) Then
                    importProperties = True
                End If
            Case GetType(tBiPrehlad)
                If targetClassInfo.ClassType Is GetType(tBiPrehlad) Then
                    importProperties = True
                End If
                If targetClassInfo.ClassType Is GetType(tZoznamStlpcov) Then
                    importProperties = True
                End If
                If targetClassInfo.ClassType Is GetType(tStlpec) Then
                    importProperties = True
                End If
            Case GetType(tKarta)
                ' IsSubclassOf is strict, so tKarta itself does not match; only derived classes
                ' and tKatalog do.
                If targetClassInfo.ClassType.IsSubclassOf(GetType(tKarta)) Then
                    importProperties = True
                End If
                If targetClassInfo.ClassType Is GetType(tKatalog) Then
                    importProperties = True
                End If
        End Select
    End Sub
    ''' <summary>
    ''' False, meaning skip, when m is a collection declared on exactly typ.
    ''' </summary>
    Private Function CloneAllCollections(m As XPMemberInfo, typ As Type) As Boolean
        If m.Owner.ClassType Is typ And m.IsCollection Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' False, meaning skip, when m is the named member of exactly typ.
    ''' </summary>
    Private Function CloneThisMember(m As XPMemberInfo, typ As Type, member As String) As Boolean
        If m.Owner.ClassType Is typ And m.Name = member Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Inverse of CloneThisMember: True only for the named member of exactly typ.
    ''' </summary>
    Private Function UseThisMember(m As XPMemberInfo, typ As Type, member As String) As Boolean
        If m.Owner.ClassType Is typ And m.Name = member Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Combined with Or, so this handler can only set the flag. For tBiPrehlad the ZoznamStlpcov
    ''' reference is forced on, and every other member keeps the incoming value.
    ''' </summary>
    Private Sub CopyHelper_BeforeImportReference(ByRef m As DevExpress.Xpo.Metadata.XPMemberInfo, ByRef useTargetMember As Boolean) Handles CopyHelper.BeforeImportReference
        Select Case TypExportu
            Case GetType(tBiPrehlad)
                useTargetMember = useTargetMember Or UseThisMember(m, GetType(tBiPrehlad), NameOf(tBiPrehlad.ZoznamStlpcov))
        End Select
    End Sub

    ''' <summary>
    ''' Returns (True, n), where n is the file's record count, including any null entries the loop
    ''' skips.
    ''' </summary>
    Public Function ImportZoSuboru(typ As Type, subor As String) As (Boolean, Integer)
        Dim ret As Integer = 0
        TypExportu = typ

        Using oUow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim info As String = "Import dát " & oAplikaciaData.NazovTabulky(oUow, typ, eTypSlova.Mnozne)
            RaiseEvent Priebeh(info, "Príprava údajov", "1", -1, False, False)
            Using oXpo As New SQLiteXpo(subor, False)
                Dim dataImport As New XPCollectionSun(oXpo.Uow, typ)
                ret = dataImport.Count
                RaiseEvent Priebeh(info, String.Empty, dataImport.Count.ToString, -10, True, False)
                Dim poradie As Integer = 0
                For Each p As XPObjectObneDor In dataImport
                    poradie += 1
                    RaiseEvent Priebeh($"{info} {poradie}/{dataImport.Count}", String.Empty, String.Empty, poradie, True, False)
                    If Not p Is Nothing Then
                        ' The direction is the reverse of export: the file's session is the source
                        ' and oUow is the target.
                        CopyHelper = New CopyXPOHelper(oXpo.Uow, oUow)
                        Dim cloned = CopyHelper.Import(p, oUow, Nothing, Nothing, Nothing)
                        ' Committed per record, so records imported before a failure stay saved.
                        oUow.CommitChanges()
                    End If
                Next
            End Using
            RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        End Using
        Return (True, ret)
    End Function
End Class
