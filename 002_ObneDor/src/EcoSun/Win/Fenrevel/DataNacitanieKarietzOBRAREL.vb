' Holds the settings for loading supplier article cards, such as the supplier, price level, price
' validity date, load type and the flags that choose which card fields get overwritten. The
' default VAT rate and validity date are set once, at construction. Card numbers and names are
' built from the article's code and name, with an optional prefix taken from the supplier.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class DataNacitanieKarietzOBRAREL

    Private ReadOnly uow As UnitOfWorkEcoSun
    Private ReadOnly myDefaultDphSadzba As tDphSadzba


    Sub New(aUow As UnitOfWorkEcoSun)
        Me.uow = aUow
        ' The default VAT rate is looked up once by matching Percento to the application's base
        ' VAT rate, and is kept for this object's lifetime.
        Me.myDefaultDphSadzba = uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento = ?", uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
        ' The selling-price validity defaults to the moment of construction, time of day included.
        Me.DatumPlatnostiPredajnejCeny = Date.Now

    End Sub


    Public ReadOnly Property Session As UnitOfWorkEcoSun
        Get
            Return Me.uow
        End Get
    End Property


    Public ReadOnly Property DefaultDphSadzba As tDphSadzba
        Get
            Return Me.myDefaultDphSadzba
        End Get
    End Property

    Public Property Dodavatel As tOrganizacia

    Public Property CenovaHladina As eCenoveHladiny

    Public Property DatumPlatnostiPredajnejCeny As Date

    Public Property TypNacitaniaKariet As eTypNacitaniaObrarelKariet

    Public Property KodProduktu As String

    Public Property PrepisovatNazov As Boolean

    Public Property PrepisovatNazov2 As Boolean

    Public Property PrepisovatNazov3 As Boolean

    Public Property PrepisovatEAN As Boolean

    Public Property PrepisovatCenu As Boolean

    Public Property PrepisovatHmotnost As Boolean

    Public Property PrepisovatColnySadzobnik As Boolean

    Public Property UseSoftipAPI As Boolean

    ReadOnly Property SupplierId As Long
        Get
            ' The result is 0 when there is no supplier, the id is empty, or the id is not a whole
            ' number, so "123" gives 123 and "A12" gives 0.
            Dim id As Long = 0
            Dim idOrganizacie = Me.Dodavatel?.IdOrganizacie
            If Not String.IsNullOrEmpty(idOrganizacie) Then
                Long.TryParse(idOrganizacie, id)
            End If
            Return id
        End Get
    End Property

    Private prefixCislaKarty As String = String.Empty
    Public Sub NastavPrefixCislaKarty(nastavPrefix As Boolean)
        ' The prefix is copied from the supplier at call time, so set Dodavatel first; changing
        ' the supplier later does not update it.
        prefixCislaKarty = If(nastavPrefix, Me.Dodavatel?.EDIFakturacneMiesto, String.Empty)
    End Sub

    Private prefixNazvuKarty As String = String.Empty
    Public Sub NastavPrefixNazvuKarty(nastavPrefix As Boolean)
        prefixNazvuKarty = If(nastavPrefix, Me.Dodavatel?.Tag1, String.Empty)
    End Sub

    Public Function DajCisloKarty(article As SelvaVan.ArticleModel) As String
        ' With prefix "X" and code "100" the card number is "X100"; with an empty prefix the code
        ' is used unchanged.
        Return If(prefixCislaKarty.IsEmpty, article.Code, $"{prefixCislaKarty}{article.Code}")
    End Function

    Public Function DajNazovKarty(article As SelvaVan.ArticleModel) As String
        ' Builds the name the same way as DajCisloKarty, using the prefix set by
        ' NastavPrefixNazvuKarty.
        Return If(prefixNazvuKarty.IsEmpty, article.Name, $"{prefixNazvuKarty}{article.Name}")
    End Function
End Class
End Namespace
