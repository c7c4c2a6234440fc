Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

''' <summary>
''' CRM variant of the import object; the constructor passes eAplikaciaTyp.CRM to the base.
''' </summary>
Public Class ImportXLSObjectCRM
    Inherits ImportXLSObject

    Public Sub New(laplikaciawin As AplikaciaWin)
        MyBase.New(laplikaciawin, eAplikaciaTyp.CRM)
    End Sub

    Public Overrides Sub NaplnZoznamImportov()
        ' The base list is filled first, so the CRM import types are appended after the shared
        ' ones.
        MyBase.NaplnZoznamImportov()
        PridajNovyTypImportu("Organizácie", "ORGANIZACIE", TypExcelImportu.Organizacie)
        PridajNovyTypImportu("Prevádzky", "PREVADZKY", TypExcelImportu.Prevadzky)
        PridajNovyTypImportu("Osoby", "OSOBY", TypExcelImportu.Osoby)
        PridajNovyTypImportu("Zariadenia", "ZARIADENIA", TypExcelImportu.Zariadenia)
        PridajNovyTypImportu("Počítadlá", "POCITADLA", TypExcelImportu.Pocitadla)
        PridajNovyTypImportu("Prípady", "PRIPADY", TypExcelImportu.Pripady)
        PridajNovyTypImportu("Výkaz prác", "PRACA", TypExcelImportu.Praca)
        PridajNovyTypImportu("Používatelia", "UZIVATELIA", TypExcelImportu.Uzivatelia)
        PridajNovyTypImportu("Typizácia školení", "TYPIZACIASKOLENI", TypExcelImportu.TypizaciaSkoleni)
        PridajNovyTypImportu("Hospodárske strediská", "HospodarskeStredisko", TypExcelImportu.HospodarskeStredisko)
        PridajNovyTypImportu("Odbyt po mesiacoch", "OdbytPoMesiacoch", TypExcelImportu.OdbytPoMesiacoch)
    End Sub

    ''' <summary>
    ''' CRM imports use ImportExcel built from this application's data.
    ''' </summary>
    Public Overrides Function GetImportExcel() As ImportExcel
        Return New ImportExcel(oAplikaciaWin.AplikaciaData)
    End Function

End Class
