' Registers the Excel import types offered when the application runs as UTZ. The base class fills
' its list first, then each call here adds a display caption, a key string and an import type
' value. The import itself is handed to an ImportExcelVTZ built from the application's data, the
' same engine the VTZ list uses.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win


Public Class ImportXLSObjectUTZ
    Inherits ImportXLSObject

    Public Sub New(ByVal laplikaciawin As AplikaciaWin)
        MyBase.New(laplikaciawin, eAplikaciaTyp.UTZ)
    End Sub

    Public Overrides Sub NaplnZoznamImportov()
        ' Base registrations run before the UTZ-specific entries below are added.
        MyBase.NaplnZoznamImportov()

        PridajNovyTypImportu("Organizácie", "ORGANIZACIE", TypExcelImportu.XlsImportOrganizacie)
        PridajNovyTypImportu("Prevádzky", "PREVADZKY", TypExcelImportu.XlsImportPrevadzky)
        PridajNovyTypImportu("Používatelia", "UZIVATELIA", TypExcelImportu.XlsImportUzivatelia)
        PridajNovyTypImportu("Zariadenia", "ZARIADENIA", TypExcelImportu.XlsImportZariadenia)
        PridajNovyTypImportu("DOPRAVNÉ zariadenia UTZ", "ZARIADENIADOPRAVNEUTZ", TypExcelImportu.XlsImportDopravneUTZ)
        PridajNovyTypImportu("ELEKTRICKÉ zariadenia UTZ", "ZARIADENIAELEKTRICKEUTZ", TypExcelImportu.XlsImportElektrickeUTZ)
        ' This entry and the next three use the same key strings as the RENNOLOR entries in the VTZ
        ' list, but paired with UTZ enum values.
        PridajNovyTypImportu("PLYNOVÉ zariadenia UTZ", "ZARIADENIAPLYNOVEKIA", TypExcelImportu.XlsImportPlynoveUTZ)
        PridajNovyTypImportu("TLAKOVÉ zariadenia UTZ", "ZARIADENIATLAKOVEKIA", TypExcelImportu.XlsImportTlakoveUTZ)
        PridajNovyTypImportu("ZDVÍHACIE zariadenia UTZ", "ZARIADENIAZDVIHACIEKIA", TypExcelImportu.XlsImportZdvihacieUTZ)
        PridajNovyTypImportu("Prehliadky UTZ", "PREHLIADKYKIA", TypExcelImportu.XlsImportPrehliadkyUTZ)
    End Sub

    ''' <summary>
    ''' Returns the same engine class as ImportXLSObjectVTZ, so both lists drive one importer type.
    ''' </summary>
    Public Overrides Function GetImportExcel() As ImportExcel
        Return New ImportExcelVTZ(oAplikaciaWin.AplikaciaData)
    End Function

End Class
