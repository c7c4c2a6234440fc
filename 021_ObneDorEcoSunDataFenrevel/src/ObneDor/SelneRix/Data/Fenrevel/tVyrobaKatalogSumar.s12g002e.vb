Imports DevExpress.Xpo

Namespace Global.ObneDor.EcoSun.Data.Fenrevel
''' <summary>
''' g002e: the row kind under the names 002's uPanelKatalogVyrobaSumar gives it: Surovina (material, labour and non-stock
''' component rows, no coefficient) is RowType Normalny, Rezia (the overhead rows whose coefficient is edited) is RowType
''' Koeficient.
''' </summary>
Partial Public Class tVyrobaKatalogSumar
    Public Enum eTypRiadku
        Surovina = RowType2.Normalny
        Rezia = RowType2.Koeficient
    End Enum

    <NonPersistent>
    Public Property TypRiadku As eTypRiadku
        Get
            Return CType(RowType, eTypRiadku)
        End Get
        Set(value As eTypRiadku)
            RowType = CType(value, RowType2)
        End Set
    End Property
End Class
End Namespace
