' Configures the spreadsheet import for the CRM application type. The constructor hands the base
' class the CRM type, and the import list extends the base entries with CRM record kinds. The
' factory supplies an ImportExcel bound to the application data.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class ImportXLSObjectCRM
    Inherits ImportXLSObject

    Public Sub New(laplikaciawin As AplikaciaWin)
        MyBase.New(laplikaciawin, eAplikaciaTyp.CRM)
    End Sub

    Public Overrides Sub NaplnZoznamImportov()
        ' The base entries are added first, so the CRM types follow them in the list.
        MyBase.NaplnZoznamImportov()
        ' Each call passes a displayed caption, a key string and the TypExcelImportu value that
        ' selects the import.
        PridajNovyTypImportu("Organizácie", "ORGANIZACIE", TypExcelImportu.XlsImportOrganizacie)
        PridajNovyTypImportu("Prevádzky", "PREVADZKY", TypExcelImportu.XlsImportPrevadzky)
        PridajNovyTypImportu("Osoby", "OSOBY", TypExcelImportu.XlsImportOsoby)
        PridajNovyTypImportu("Zariadenia", "ZARIADENIA", TypExcelImportu.XlsImportZariadenia)
        PridajNovyTypImportu("Počítadlá", "POCITADLA", TypExcelImportu.XlsImportProPocitadla)
        PridajNovyTypImportu("Prípady", "PRIPADY", TypExcelImportu.XlsImportPripady)
        PridajNovyTypImportu("Výkaz prác", "PRACA", TypExcelImportu.XlsImportPraca)
        PridajNovyTypImportu("Používatelia", "UZIVATELIA", TypExcelImportu.XlsImportUzivatelia)
        PridajNovyTypImportu("Typizácia školení", "TYPIZACIASKOLENI", TypExcelImportu.TypizaciaSkoleni)
        PridajNovyTypImportu("Hospodárske strediská", "HospodarskeStredisko", TypExcelImportu.XlsImportHS)
        PridajNovyTypImportu("Odbyt po mesiacoch", "OdbytPoMesiacoch", TypExcelImportu.XlsImportOdbytuPoMesiacoch)
    End Sub

    Public Overrides Function GetImportExcel() As ImportExcel
        Return New ImportExcel(oAplikaciaWin.AplikaciaData)
    End Function

End Class
