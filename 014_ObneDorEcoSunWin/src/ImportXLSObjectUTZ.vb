Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win


''' <summary>
''' Import list for the UTZ application; the type is fixed to eAplikaciaTyp.UTZ in the constructor.
''' </summary>
Public Class ImportXLSObjectUTZ
    Inherits ImportXLSObject

    Public Sub New(ByVal laplikaciawin As AplikaciaWin)
        MyBase.New(laplikaciawin, eAplikaciaTyp.UTZ)
    End Sub

    Public Overrides Sub NaplnZoznamImportov()
        MyBase.NaplnZoznamImportov()

        PridajNovyTypImportu("Organizácie", "ORGANIZACIE", TypExcelImportu.Organizacie)
        PridajNovyTypImportu("Prevádzky", "PREVADZKY", TypExcelImportu.Prevadzky)
        PridajNovyTypImportu("Používatelia", "UZIVATELIA", TypExcelImportu.Uzivatelia)
        PridajNovyTypImportu("Zariadenia", "ZARIADENIA", TypExcelImportu.Zariadenia)
        PridajNovyTypImportu("DOPRAVNÉ zariadenia UTZ", "ZARIADENIADOPRAVNEUTZ", TypExcelImportu.ZariadeniaDopravneUTZ)
        PridajNovyTypImportu("ELEKTRICKÉ zariadenia UTZ", "ZARIADENIAELEKTRICKEUTZ", TypExcelImportu.ZariadeniaElektrickeUTZ)
        ' This entry and the next three use the same key strings as the RENNOLOR entries in the VTZ
        ' list, but paired with UTZ enum values.
        PridajNovyTypImportu("PLYNOVÉ zariadenia UTZ", "ZARIADENIAPLYNOVEKIA", TypExcelImportu.ZariadeniaPlynoveUTZ)
        PridajNovyTypImportu("TLAKOVÉ zariadenia UTZ", "ZARIADENIATLAKOVEKIA", TypExcelImportu.ZariadeniaTlakoveUTZ)
        PridajNovyTypImportu("ZDVÍHACIE zariadenia UTZ", "ZARIADENIAZDVIHACIEKIA", TypExcelImportu.ZariadeniaZdvihacieUTZ)
        PridajNovyTypImportu("Prehliadky UTZ", "PREHLIADKYKIA", TypExcelImportu.PrehliadkyUTZ)
    End Sub

    ''' <summary>
    ''' Builds the same importer class as ImportXLSObjectVTZ, on this application's data.
    ''' </summary>
    Public Overrides Function GetImportExcel() As ImportExcel
        Return New ImportExcelVTZ(oAplikaciaWin.AplikaciaData)
    End Function

End Class
