' s18 d: the column names 002's XML export/import window (EcosunXmlExportImportForm) binds its lookups and builds its
' criteria paths with (another version calls this class EcStlpce; as ColumnNames.s17g021f.vb): each is the member's own name.
Partial Public Class tKartaNeskladova
    Public NotInheritable Class EcStlpce
        Public Const Sklad As String = NameOf(tKartaNeskladova.Sklad)
        Public Const Katalog As String = NameOf(tKartaNeskladova.Katalog)
    End Class
End Class

Partial Public Class tSklad
    Public NotInheritable Class EcStlpce
        Public Const Cislo As String = NameOf(tSklad.Cislo)
        Public Const Nazov As String = NameOf(tSklad.Nazov)
        Public Const CisloNazov As String = NameOf(tSklad.CisloNazov)
    End Class
End Class

Partial Public Class tKatalog
    Public NotInheritable Class EcStlpce
        Public Const Cislo As String = NameOf(tKatalog.Cislo)
        Public Const Nazov As String = NameOf(tKatalog.Nazov)
    End Class
End Class

Partial Public Class tDokladTyp
    Public NotInheritable Class EcStlpce
        Public Const Kod As String = NameOf(tDokladTyp.Kod)
        Public Const Nazov As String = NameOf(tDokladTyp.Nazov)
        Public Const TypPohybu As String = NameOf(tDokladTyp.TypPohybu)
    End Class
End Class
