Namespace EcoSun.Win.Fenrevel
Partial Class EcosunXmlExportImportForm
    Inherits ObneDor.Fw.Win.bXtraForm

End Class
End Namespace
