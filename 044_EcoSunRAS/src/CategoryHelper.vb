' Builds Category data objects from a category tree stored through XPO and serves the files of
' category images. The data environment is resolved lazily from the id given to the constructor.
' It supplies the application data for each unit of work and also turns stored image paths into
' file paths. GetCategories reads one tree node, or every node of the group named after tKatalog's
' full type name, and maps each through DajKategoriu, which attaches images from five path fields.
' GetImageStream loads one category, builds file objects from the same five fields and returns the
' stream and type of the image whose ID matches.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports System.Web.Mvc
Imports System.IO

Public Class CategoryHelper
    Private DpId As String
    Sub New(ByVal id As String)
        DpId = id
    End Sub

    Dim _aplikaciaData As AplikaciaDataEcosun
    ''' <summary>
    ''' Fetched from dp on first access and then cached, so the first read also resolves the data
    ''' environment.
    ''' </summary>
    Private ReadOnly Property AplikaciaData() As AplikaciaDataEcosun
        Get
            If _aplikaciaData Is Nothing Then
                _aplikaciaData = dp.GetAplikaciaData
            End If
            Return _aplikaciaData
        End Get
    End Property

    Dim _dp As DatoveProstredie
    ''' <summary>
    ''' Resolved once from DpId and cached, so one helper instance works against a single data
    ''' environment.
    ''' </summary>
    Public ReadOnly Property dp As DatoveProstredie
        Get
            If _dp Is Nothing Then
                _dp = ApiHelper.DatoveProstredie(DpId)
            End If
            Return _dp
        End Get
    End Property

    ''' <summary>
    ''' Vracia zoznam kategorii podla GUID kategorie; ak je parameter GUID prazdny, vracaju sa vsetky kategorie zo skupiny katalogu
    ''' </summary>
    Public Function GetCategories(ByVal lOid As Guid) As List(Of Category)
        Dim zoznam As New List(Of Category)
        Using uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
            ' The root group is found by a name equal to tKatalog's full type name; when it is
            ' missing the method returns Nothing instead of an empty list, so callers must handle
            ' both.
            Dim rootfolder = uow.FindObject(Of tKategorieStromSkupina)(CriteriaOperator.Parse("[Nazov] = ?", GetType(tKatalog).FullName))
            If rootfolder Is Nothing Then Return Nothing
            Dim guidsToReturn As List(Of Guid)

            ' An empty Guid requests all nodes of the group, ordered by parent Oid so siblings
            ' come together; a given key yields a list of zero or one items, because unknown keys
            ' are dropped below.
            If lOid.IsEmpty Then
                guidsToReturn = uow.Query(Of tKategorieStrom)().Where(Function(str) str.Skupina.Oid = rootfolder.Oid).OrderBy(Function(str) str.Rodic.Oid).Select(Function(str) str.Oid).ToList()
            Else
                guidsToReturn = New List(Of Guid)
                guidsToReturn.Add(lOid)
            End If

            For Each guidStr As Guid In guidsToReturn
                Dim str As Category = DajKategoriu(guidStr, uow)
                If str IsNot Nothing Then zoznam.Add(str)
            Next
        End Using
        Return zoznam
    End Function

    Private Function DajKategoriu(ByVal Oid As Guid, ByVal uow As UnitOfWorkEcoSun) As Category
        Dim _KategorieStrom = uow.GetObjectByKey(Of tKategorieStrom)(Oid)
        ' Nothing here lets GetCategories skip keys that do not exist.
        If _KategorieStrom Is Nothing Then Return Nothing

        Dim lproduct = New Category
        With _KategorieStrom
            lproduct.CategoryId = .Oid
            ' The null-conditional leaves ParentId as Nothing for a node without a parent.
            lproduct.ParentId = .Rodic?.Oid
            lproduct.CategoryCode = .Kod
            lproduct.CategoryName = .Nazov
            lproduct.CategoryDescription = .Poznamka
            lproduct.Images = DajListObrazkovKategorii(_KategorieStrom)
        End With

        Return lproduct
    End Function

    Private Function DajListObrazkovKategorii(ByVal skupina As tKategorieStrom) As ICollection(Of ProductImage)
        Dim zoznam = New List(Of ProductImage)
        ' Images keep the order Obrazok1 to Obrazok5; empty paths and missing files are skipped,
        ' so the list holds zero to five entries.
        DajObrazokKategorie(skupina, skupina.Obrazok1, zoznam)
        DajObrazokKategorie(skupina, skupina.Obrazok2, zoznam)
        DajObrazokKategorie(skupina, skupina.Obrazok3, zoznam)
        DajObrazokKategorie(skupina, skupina.Obrazok4, zoznam)
        DajObrazokKategorie(skupina, skupina.Obrazok5, zoznam)
        Return zoznam
    End Function

    Private Sub DajObrazokKategorie(ByVal skupina As tKategorieStrom, ByVal ObrCesta As String, ByVal defaultCategoryPictureList As List(Of ProductImage))
        ' The stored value is a path that dp.DajCestu turns into a file path; a file that does not
        ' exist on disk is ignored without error.
        If ObrCesta.IsEmpty Then Exit Sub
        Dim finfoObr As New FileInfo(dp.DajCestu(ObrCesta))
        If finfoObr.Exists Then
            Dim lobjsoubor = New tKatalog.KatalogKartaObrazok(finfoObr, True)
            Dim lImageInfo = New ProductImage
            With lImageInfo
                ' The image id is derived from the file name through StringToGUID.
                .ImageId = lobjsoubor.Nazov.StringToGUID()
                .Name = lobjsoubor.Nazov
                .Size = lobjsoubor.Velkost
                .Width = lobjsoubor.Sirka
                .Height = lobjsoubor.Vyska
                .DateChanged = lobjsoubor.DatumZmeny
                .Type = lobjsoubor.TypSuboru
            End With

            defaultCategoryPictureList.Add(lImageInfo)
        End If
    End Sub

    Private Function DajListPrekladovKategorii(ByVal skupina As tKategorieStrom) As ICollection(Of CategoryTranslation)
        Dim zoznam = New List(Of CategoryTranslation)
        ' Yields one Slovak entry that reuses the category name, with an empty description.
        zoznam.Add(New CategoryTranslation With {.Language = "sk", .DisplayName = skupina.Nazov, .Description = String.Empty})
        Return zoznam
    End Function

    ''' <summary>
    ''' Returns Nothing when the category is not found; when it is found but no image ID matches,
    ''' the tuple holds Nothing for both the stream and the type.
    ''' </summary>
    Function GetImageStream(ByVal OidKategoria As Guid, ByVal OidObrazok As Guid) As Tuple(Of System.IO.MemoryStream, String)
        Dim Vysledok As Tuple(Of System.IO.MemoryStream, String) = Nothing
        Using uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
            Dim lSkupina = uow.Query(Of tKategorieStrom).Where(Function(o) o.Oid = OidKategoria).Select(Function(o) o).FirstOrDefault
            If Not lSkupina Is Nothing Then
                Dim out = DajObrazkyKategorie(lSkupina).Where(Function(o) o.ID = OidObrazok).Select(Function(o) o).FirstOrDefault
                Vysledok = New Tuple(Of MemoryStream, String)(out?.VratStream(), out?.TypSuboru)
            End If
        End Using
        Return Vysledok
    End Function

    ''' <summary>
    ''' Overload of the path check above that collects the file objects themselves, which
    ''' GetImageStream needs to open a stream.
    ''' </summary>
    Private Sub DajObrazokKategorie(ByVal skupina As tKategorieStrom, ByVal ObrCesta As String, ByVal zoznam As List(Of tKatalog.KatalogKartaObrazok))
        If ObrCesta.IsEmpty Then Exit Sub
        Dim finfoObr As New FileInfo(dp.DajCestu(ObrCesta))
        If finfoObr.Exists Then
            Dim lobjsoubor = New tKatalog.KatalogKartaObrazok(finfoObr, True)
            zoznam.Add(lobjsoubor)
        End If
    End Sub

    ''' <summary>
    ''' Reads the same five fields in the same order as DajListObrazkovKategorii, so both see the
    ''' same set of existing files.
    ''' </summary>
    Private Function DajObrazkyKategorie(ByVal skupina As tKategorieStrom) As ICollection(Of tKatalog.KatalogKartaObrazok)
        Dim zoznam = New List(Of tKatalog.KatalogKartaObrazok)
        DajObrazokKategorie(skupina, skupina.Obrazok1, zoznam)
        DajObrazokKategorie(skupina, skupina.Obrazok2, zoznam)
        DajObrazokKategorie(skupina, skupina.Obrazok3, zoznam)
        DajObrazokKategorie(skupina, skupina.Obrazok4, zoznam)
        DajObrazokKategorie(skupina, skupina.Obrazok5, zoznam)
        Return zoznam
    End Function
End Class
