Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
' s15g002p: the two holders whose members the import's criteria name through NameOf (NameOf(bbSklad.Cislo) = "Cislo"),
' as in the other data version of this class.
Partial Public Class ImportIne_ZalvivelCsv
    Private bbSklad As tSklad
    Private bbKatalog As tKatalog
End Class
End Namespace
