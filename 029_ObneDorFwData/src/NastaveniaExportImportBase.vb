' Copies one user's settings, stored records and permissions to another user, and packs a user's
' folders into zip files. ImportSettings first backs up the target user's settings and user
' folders into a numbered zip, then replaces both folders with copies of the source user's
' folders. The permission imports copy flags between two collections by matching rows on Typ.Oid
' and commit through the source collection's session. ZistiCoObsahujeZip only sets the public
' Obsahuje* flags, which callers read afterwards.
Imports DevExpress.Compression
Imports DevExpress.Data
Imports ObneDor.Fw.Base.Subory

Public Class NastaveniaExportImportBase
    Implements IDisposable
    Protected Const UserUzivatelZip As String = "UserUzivatel.zip"
    Protected Const SettingsUzivatelZip As String = "SettingsUzivatel.zip"
    Protected Const OpravneniaXml As String = "Opravnenia.xml"
    Protected Const FavoritesMdiXml As String = "FavoritesMDI.xml"
    ''' <summary>
    ''' Set once by the constructor and cleared by Dispose, so no method here works after disposal.
    ''' </summary>
    Protected oAplikaciaData As AplikaciaData


    Public Sub New(ByVal lAplikaciaDataEcoSun As AplikaciaData)
        oAplikaciaData = lAplikaciaDataEcoSun
    End Sub

#Region "Nastavenia"

    ''' <summary>
    ''' T is the settings record type. Both the source and the target records are looked up in the
    ''' source user's unit of work.
    ''' </summary>
    Protected Sub ImportNastavenia(Of T)(ByVal zdrojUzivatelBase As tUzivatelBase, ByVal cielUzivatelBase As tUzivatelBase)
        'zdroj
        Dim lUow As UnitOfWorkSun = DirectCast(zdrojUzivatelBase.Uow, UnitOfWorkSun)
        Dim zdrojNastUser As XPObjectObneDor = CType(lUow.FindObject(GetType(T), Filtering.CriteriaOperator.Parse("Uzivatel.Oid=?", zdrojUzivatelBase.Oid)), XPObjectObneDor)
        ' When the source user has no record, nothing is created or committed.
        If zdrojNastUser Is Nothing Then Return

        'ciel
        Dim cielNastUser As XPObjectObneDor = CType(lUow.FindObject(GetType(T), Filtering.CriteriaOperator.Parse("Uzivatel.Oid=?", cielUzivatelBase.Oid)), XPObjectObneDor)
        If cielNastUser Is Nothing Then
            ' A missing target record is created through T's constructor that takes the unit of
            ' work, then tied to the target user before its values are copied.
            cielNastUser = DirectCast(Activator.CreateInstance(GetType(T), lUow), XPObjectObneDor)
            cielNastUser.SetMemberValue("Uzivatel", cielUzivatelBase)

        End If

        cielNastUser.ImportPropertyFrom(zdrojNastUser, False)

        lUow.CommitChanges()
    End Sub
#End Region

#Region " Settings "
    Public Sub ImportSettings(ByVal zdroj As tUzivatelBase, ByVal ciel As tUzivatelBase)
        Dim zdrSettings As String = oAplikaciaData.Cesty.SettingsUzivatel(zdroj.LoginMeno)
        Dim cielSettings As String = oAplikaciaData.Cesty.SettingsUzivatel(ciel.LoginMeno)
        Dim zdrUser As String = oAplikaciaData.Cesty.UserUzivatel(zdroj.LoginMeno)
        Dim cielUser As String = oAplikaciaData.Cesty.UserUzivatel(ciel.LoginMeno)

        ' The backup runs before anything is deleted, so a failed backup throws before the target
        ' folders are touched.
        ZalohaSettingsAndUser(ciel)
        Try
            ' Both target folders must exist here: Directory.Delete throws on a missing path, and
            ' that shows up as the wrapped import error. A source folder that is missing just
            ' leaves the target without that folder.
            System.IO.Directory.Delete(cielSettings, True)
            System.IO.Directory.Delete(cielUser, True)
            If IO.Directory.Exists(zdrSettings) Then CopyDirectory(zdrSettings, cielSettings)
            If IO.Directory.Exists(zdrUser) Then CopyDirectory(zdrUser, cielUser)
        Catch ex As Exception
            Throw (New Exception(My.Resources.Nepodarilo_sa_importovať_nasta, ex))
        End Try

    End Sub
    Protected Sub ZalohaSettingsAndUser(ByVal ciel As tUzivatelBase)
        Dim userSettings As String = oAplikaciaData.Cesty.SettingsUzivatel(ciel.LoginMeno)
        Dim userUser As String = oAplikaciaData.Cesty.UserUzivatel(ciel.LoginMeno)

        Using zippedFolder As New ZipArchive
            Try
                zippedFolder.AddDirectory(userSettings)
                zippedFolder.AddDirectory(userUser)

                Dim poradie As Integer = 1
                ' Path joining is plain concatenation, so SettingsZalohy must end with a
                ' separator.
                Dim zaloha As String = oAplikaciaData.Cesty.SettingsZalohy & "SettingsUser_" & ciel.LoginMeno
                Dim zipfile As String = zaloha & ".zip"

                ' Picks the first free name. For example, if SettingsUser_jan.zip and
                ' SettingsUser_jan_01.zip exist, the loop tries _01, then saves as
                ' SettingsUser_jan_02.zip. PadLeft only pads to two digits, so 100 gives _100.
                If IO.File.Exists(zipfile) Then
                    Do
                        zipfile = zaloha & "_" & poradie.ToString.PadLeft(2, "0"c) & ".zip"
                        If IO.File.Exists(zipfile) Then
                            poradie += 1
                        Else
                            Exit Do
                        End If
                    Loop

                End If

                zippedFolder.Save(zipfile)

            Catch ex As Exception
                Throw (New Exception(My.Resources.Nepodarilo_sa_zálohovať_nastav, ex))
            End Try

        End Using

    End Sub

    Protected Function ZipSettingsPath(zdroj As tUzivatelBase) As String
        Dim zdrPath As String = oAplikaciaData.Cesty.SettingsUzivatel(zdroj.LoginMeno)

        ' Each call writes to the same fixed file name in Temp, so callers should use the returned
        ' path before zipping again.
        Dim zipfile As String = oAplikaciaData.Cesty.Temp & SettingsUzivatelZip
        ZipFolder(zdrPath, zipfile)
        Return zipfile

    End Function
    Protected Function ZipUserPath(zdroj As tUzivatelBase) As String
        Dim zdrPath As String = oAplikaciaData.Cesty.UserUzivatel(zdroj.LoginMeno)

        Dim zipfile As String = oAplikaciaData.Cesty.Temp & UserUzivatelZip

        ZipFolder(zdrPath, zipfile)

        Return zipfile

    End Function


    Private Sub ZipFolder(ByVal ZdrojPath As String, ByVal zipfile As String)

        Using zippedFolder As New ZipArchive

            Try
                ' Passes "/" as the archive path, whereas the backup above calls AddDirectory with
                ' the folder alone.
                zippedFolder.AddDirectory(ZdrojPath, "/")
                zippedFolder.Save(zipfile)

            Catch ex As Exception
                Throw (New Exception(My.Resources.Nepodarilo_sa_skomprimovať_nas, ex))
            End Try

        End Using


    End Sub

#End Region

#Region "Opravnenia"

    Public Sub ImportOpravneniaAgendy(ByVal Zdroj As XPCollectionSun, ByVal Ciel As XPCollectionSun)
        Dim lUow As UnitOfWorkSun = CType(Zdroj.Session, UnitOfWorkSun)

        Dim cielOpr As tOpravnenieAgenda
        For Each zdrOpr As tOpravnenieAgenda In Zdroj
            ' Rows are matched by permission type. A source row with no counterpart in the target
            ' is skipped, and target rows missing from the source keep their values.
            cielOpr = Ciel.NajdiObjekt(Of tOpravnenieAgenda)(Filtering.CriteriaOperator.Parse("Typ.Oid=?", zdrOpr.Typ.Oid))

            If cielOpr Is Nothing = False Then
                cielOpr.Citanie = zdrOpr.Citanie
                cielOpr.Novy = zdrOpr.Novy
                cielOpr.Zmena = zdrOpr.Zmena
                cielOpr.Vymaz = zdrOpr.Vymaz

            End If
        Next

        lUow.CommitChanges()
    End Sub

    Public Sub ImportOpravnenia(ByVal Zdroj As XPCollectionSun, ByVal Ciel As XPCollectionSun)
        Dim lUow As UnitOfWorkSun = CType(Zdroj.Session, UnitOfWorkSun)

        Dim cielOpr As tOpravnenie
        For Each zdrOpr As tOpravnenie In Zdroj
            ' For source rows of the two administrator logins, the types listed in
            ' NepovoleneOpravneniePreImport are never copied. Rows of every other user copy
            ' Pristup for every type.
            If (zdrOpr.UzivatelBase.LoginMeno = "Administrátor" Or zdrOpr.UzivatelBase.LoginMeno = "Administrátori") AndAlso NepovoleneOpravneniePreImport(zdrOpr) Then
                Continue For
            Else
                cielOpr = Ciel.NajdiObjekt(Of tOpravnenie)(Filtering.CriteriaOperator.Parse("Typ.Oid=?", zdrOpr.Typ.Oid))

                If cielOpr Is Nothing = False Then
                    cielOpr.Pristup = zdrOpr.Pristup
                End If
            End If
        Next

        lUow.CommitChanges()
    End Sub
    Protected Function NepovoleneOpravneniePreImport(ZdrojOpr As tOpravnenie) As Boolean
        Return ZdrojOpr.Typ.Id = "IgnorovatOpravnenia" Or
               ZdrojOpr.Typ.Id = "SpravaPouzivatelov"
    End Function
#End Region

    ''' <summary>
    ''' The flags only ever become True here. Reading a second zip keeps any True values left from
    ''' earlier calls. The first two names are compared case-sensitively, and the settings-record
    ''' name is compared case-insensitively.
    ''' </summary>
    Public Sub ZistiCoObsahujeZip(ByVal zipfile As String)
        Dim zip As ZipArchive = ZipArchive.Read(zipfile)
        For poradie As Integer = 0 To zip.Count - 1
            With zip(poradie)
                If .Name = SettingsUzivatelZip Then ObsahujeSettings = True
                If .Name = OpravneniaXml Then ObsahujeOpravnenia = True
                If .Name.ToLower = "tnastaveniauzivatel.xml" Then ObsahujeNastavenie = True
            End With
        Next
    End Sub
    Public ObsahujeSettings As Boolean = False
    Public ObsahujeNastavenie As Boolean = False
    Public ObsahujeOpravnenia As Boolean = False


#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Dropping the reference is the only cleanup. Later calls find disposedValue set
                ' and do nothing.
                oAplikaciaData = Nothing
            End If

        End If
        Me.disposedValue = True
    End Sub

#End Region

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
    End Sub
End Class
