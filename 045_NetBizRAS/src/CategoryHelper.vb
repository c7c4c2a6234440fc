' Builds category records for a catalog tree and serves the image data attached to a category. The
' data environment is found by the id passed to the constructor, and it and its application data
' are resolved lazily on first use. Each public call opens its own unit of work over that
' application data. GetCategories finds the tree group tied to the catalog type, collects category
' keys and maps each one to a Category with up to five pictures taken from stored file paths.
' GetImageStream rebuilds the image cards of one category from the same paths and returns the
' stream of the card whose ID matches.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.IO
Public Class CategoryHelper
    Private DpId As String
    Private _aplikaciaData As AplikaciaDataEcosun
    ''' <summary>
    ''' Reading this property reads dp first, so one access resolves both the environment and its
    ''' application data from DpId, and both are cached for the life of the helper.
    ''' </summary>
    Private ReadOnly Property AplikaciaData() As AplikaciaDataEcosun
        Get
            If _aplikaciaData Is Nothing Then
                _aplikaciaData = dp.GetAplikaciaData()
            End If
            Return _aplikaciaData
        End Get
    End Property
    Private _dp As DatoveProstredie
    Public ReadOnly Property dp As DatoveProstredie
        Get
            If _dp Is Nothing Then
                _dp = ApiHelper.DatoveProstredie(DpId)
            End If
            Return _dp
        End Get
    End Property

    ''' <summary>
    ''' Only the id is stored here, and nothing is resolved until a method needs data.
    ''' </summary>
    Public Sub New(id As String)
        DpId = id
    End Sub

    Public Function GetCategories(ByVal lOid As Guid) As List(Of Category)
        Dim zoznam As New List(Of Category)
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            ' The group is matched by its Nazov being equal to the full type name of tKatalog,
            ' which is passed as the query parameter.
            Dim KatalogSkupina As tKategorieStromSkupina = uow.FindObject(Of tKategorieStromSkupina)(CriteriaOperator.Parse($"{NameOf(tKatalog.Nazov)} = ?", GetType(tKatalog).FullName))
            ' With no such group the method returns Nothing, not an empty list, so callers must
            ' check for null.
            If (KatalogSkupina Is Nothing) Then
                Return Nothing
            End If
            Dim categoryIds As List(Of Guid)
            ' An empty lOid selects every category of the group, ordered by parent key. A
            ' non-empty one is looked up alone, without checking that it belongs to the group.
            If (lOid.IsEmpty) Then
                categoryIds = (From str In New XPQuery(Of tKategorieStrom)(uow)
                               Where str.Skupina.Oid = KatalogSkupina.Oid
                               Order By str.Rodic.Oid
                               Select str.Oid).ToList()
            Else
                categoryIds = New List(Of Guid)()
                categoryIds.Add(lOid)
            End If
            For Each KategorieStromOid In categoryIds
                Dim category = DajKategoriu(KategorieStromOid, uow)
                ' A key that loads no object is skipped without error.
                If (category IsNot Nothing) Then
                    zoznam.Add(category)
                End If
            Next
        End Using
        Return zoznam
    End Function

    Private Function DajKategoriu(ByVal Oid As Guid, uow As UnitOfWorkEcoSun) As Category
        Dim skupina As tKategorieStrom = uow.GetObjectByKey(Of tKategorieStrom)(Oid)
        If (skupina Is Nothing) Then
            Return Nothing
        End If
        Dim KategorieStrom As New Category() With {
            .CategoryId = skupina.Oid,
            .ParentId = skupina.Rodic?.Oid,
            .CategoryCode = skupina.Kod,
            .Name = skupina.Nazov,
            .Pictures = DajPicturesKategorie(skupina),
            .DisplayStyle = If(skupina.TypZobrazenia, CategoryDisplayStyle.ChildCategories, CategoryDisplayStyle.Products)
        }
        Return KategorieStrom
    End Function

    Private Function DajPicturesKategorie(ByVal skupina As tKategorieStrom) As ICollection(Of Picture)
        ' The slots are read in order from Obrazok1 to Obrazok5, so the result holds zero to five
        ' pictures in slot order.
        Dim defaultCategoryPictureList As New List(Of Picture)()
        DajPictureKategorie(skupina, skupina.Obrazok1, defaultCategoryPictureList)
        DajPictureKategorie(skupina, skupina.Obrazok2, defaultCategoryPictureList)
        DajPictureKategorie(skupina, skupina.Obrazok3, defaultCategoryPictureList)
        DajPictureKategorie(skupina, skupina.Obrazok4, defaultCategoryPictureList)
        DajPictureKategorie(skupina, skupina.Obrazok5, defaultCategoryPictureList)
        Return defaultCategoryPictureList
    End Function


    Private Sub DajPictureKategorie(ByVal skupina As tKategorieStrom, ByVal ObrCesta As String, ByVal defaultCategoryPictureList As List(Of Picture))
        ' An empty path or a file that no longer exists is skipped, so that slot adds nothing.
        If ObrCesta.IsEmpty Then
            Return
        End If
        Dim fi As FileInfo = New FileInfo(ObrCesta)
        If Not fi.Exists Then
            Return
        End If
        Dim karta As New tKatalog.KatalogKartaObrazok(fi, True)
        Dim picture As New Picture()
        ' The id is derived from the card's name rather than read from a key, and every picture
        ' gets priority 0.
        picture.PictureId = Retazce.StringToGUID(karta.Nazov)
        picture.FullPath = karta.UplnyNazov
        picture.Priority = 0
        defaultCategoryPictureList.Add(picture)
    End Sub


    Private Sub DajObrazokKategorie(ByVal skupina As tKategorieStrom, ByVal ObrCesta As String, ByVal zoznam As List(Of tKatalog.KatalogKartaObrazok))
        If ObrCesta.IsEmpty Then
            Return
        End If
        Dim fi As FileInfo = New FileInfo(ObrCesta)
        If Not fi.Exists Then
            Return
        End If
        Dim karta As New tKatalog.KatalogKartaObrazok(fi, True)
        zoznam.Add(karta)
    End Sub


    ''' <summary>
    ''' The slots are filtered the same way as in DajPicturesKategorie, but the cards themselves are
    ''' kept so that their streams can be read later.
    ''' </summary>
    Private Function DajObrazkyKategorie(ByVal skupina As tKategorieStrom) As ICollection(Of tKatalog.KatalogKartaObrazok)
        Dim zoznam As New List(Of tKatalog.KatalogKartaObrazok)
        DajObrazokKategorie(skupina, skupina.Obrazok1, zoznam)
        DajObrazokKategorie(skupina, skupina.Obrazok2, zoznam)
        DajObrazokKategorie(skupina, skupina.Obrazok3, zoznam)
        DajObrazokKategorie(skupina, skupina.Obrazok4, zoznam)
        DajObrazokKategorie(skupina, skupina.Obrazok5, zoznam)
        Return zoznam
    End Function

    ''' <summary>
    ''' Builds exactly one translation tagged "sk", using the category name and note.
    ''' </summary>
    Private Function DajListPrekladovKategorii(ByVal skupina As tKategorieStrom) As ICollection(Of CategoryTranslation)
        Dim zoznam As New List(Of CategoryTranslation)
        zoznam.Add(New CategoryTranslation() With {
            .Language = "sk",
            .DisplayName = skupina.Nazov,
            .Description = skupina.Poznamka
        })
        Return zoznam
    End Function

    ''' <summary>
    ''' Returns Nothing when the category or a card with the matching ID is not found.
    ''' </summary>
    Public Function GetImageStream(ByVal OidKategoria As Guid, ByVal OidObrazok As Guid) As MemoryStream
        Dim StreamData As IO.MemoryStream = Nothing
        Using uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
            Dim q As tKategorieStrom = uow.Query(Of tKategorieStrom).Where(Function(o) o.Oid = OidKategoria).Select(Function(o) o).FirstOrDefault
            If q IsNot Nothing Then
                Dim karta = (From k In DajObrazkyKategorie(q) Where k.ID = OidObrazok).Select(Function(o) o).FirstOrDefault

                If karta IsNot Nothing Then
                    ' The stream is taken while the unit of work is still open, and the caller
                    ' receives it.
                    StreamData = karta.VratStream()
                End If
            End If
        End Using

        Return StreamData
    End Function

End Class
