Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms


''' <summary>
''' Import list for the VTZ application; the type is fixed to eAplikaciaTyp.VTZ in the constructor.
''' </summary>
Public Class ImportXLSObjectVTZ
    Inherits ImportXLSObject

    Public Sub New(ByVal laplikaciawin As AplikaciaWin)
        MyBase.New(laplikaciawin, eAplikaciaTyp.VTZ)
    End Sub

    Public Overrides Function dajZoznamPreTyp(akepole As String, lTypExcelImportu As TypExcelImportu) As List(Of DialogZadajCombo.ZadajComboPolozka)
        ' Stays Nothing for any field not handled below, and when the import type does not use
        ' that field. Callers then receive Nothing, not an empty list.
        Dim zoznamcombo As List(Of DialogZadajCombo.ZadajComboPolozka) = Nothing

        ' Option Compare Text makes these Case labels match the field name in any letter case,
        ' e.g. "druhzariadenia" is accepted.
        Select Case akepole
            Case "DruhZariadenia"
                ' The category list is offered only for the RENNOLOR inspection import and the
                ' inspection attachment import.
                If lTypExcelImportu = TypExcelImportu.PrehliadkyRENNOLOR Or lTypExcelImportu = TypExcelImportu.PrilohypreHliadokVTZ Then
                    zoznamcombo = New List(Of DialogZadajCombo.ZadajComboPolozka)
                    zoznamcombo.Add(New DialogZadajCombo.ZadajComboPolozka("Elektrické"))
                    zoznamcombo.Add(New DialogZadajCombo.ZadajComboPolozka("Plynové"))
                    zoznamcombo.Add(New DialogZadajCombo.ZadajComboPolozka("Tlakové"))
                    zoznamcombo.Add(New DialogZadajCombo.ZadajComboPolozka("Zdvíhacie"))
                End If
            Case "TypZariadeniaElektricke"
                ' The electrical subtypes are offered only for the two electrical equipment
                ' imports, plain and RENNOLOR.
                If lTypExcelImportu = TypExcelImportu.ZariadeniaElektricke Or lTypExcelImportu = TypExcelImportu.ZariadeniaElektrickeRENNOLOR Then
                    zoznamcombo = New List(Of DialogZadajCombo.ZadajComboPolozka)
                    zoznamcombo.Add(New DialogZadajCombo.ZadajComboPolozka("Elektrický rozvod"))
                    zoznamcombo.Add(New DialogZadajCombo.ZadajComboPolozka("Bleskozvod"))
                    zoznamcombo.Add(New DialogZadajCombo.ZadajComboPolozka("Elektrický spotrebič"))
                    zoznamcombo.Add(New DialogZadajCombo.ZadajComboPolozka("Statická elektrina"))
                    zoznamcombo.Add(New DialogZadajCombo.ZadajComboPolozka("Ručné náradie"))
                    zoznamcombo.Add(New DialogZadajCombo.ZadajComboPolozka("Slaboprúdové zariadenie"))
                    zoznamcombo.Add(New DialogZadajCombo.ZadajComboPolozka("Technologické zariadenie"))
                End If
        End Select

        Return zoznamcombo
    End Function


    ''' <summary>
    ''' Base entries are added first, then the VTZ types. Each call passes a caption, a key and the
    ''' matching TypExcelImportu value.
    ''' </summary>
    Public Overrides Sub NaplnZoznamImportov()
        MyBase.NaplnZoznamImportov()

        PridajNovyTypImportu("Organizácie", "ORGANIZACIE", TypExcelImportu.Organizacie)
        PridajNovyTypImportu("Prevádzky", "PREVADZKY", TypExcelImportu.Prevadzky)
        PridajNovyTypImportu("Osoby", "OSOBY", TypExcelImportu.Osoby)
        PridajNovyTypImportu("Užívatelia", "UZIVATELIA", TypExcelImportu.Uzivatelia)
        PridajNovyTypImportu("Zariadenia", "ZARIADENIA", TypExcelImportu.Zariadenia)
        PridajNovyTypImportu("ELEKTRICKÉ zariadenia", "ZARIADENIAELEKTRICKE", TypExcelImportu.ZariadeniaElektricke)
        PridajNovyTypImportu("PLYNOVÉ zariadenia", "ZARIADENIAPLYNOVE", TypExcelImportu.ZariadeniaPlynove)
        PridajNovyTypImportu("TLAKOVÉ zariadenia", "ZARIADENIATLAKOVE", TypExcelImportu.ZariadeniaTlakove)
        PridajNovyTypImportu("ZDVÍHACIE zariadenia", "ZARIADENIAZDVIHACIE", TypExcelImportu.ZariadeniaZdvihacie)
        PridajNovyTypImportu("NEZARADENÉ zariadenia", "ZARIADENIANEZARADENE", TypExcelImportu.ZariadeniaNezaradene)
        PridajNovyTypImportu("PHP", "ZARIADENIAPHP", TypExcelImportu.ZariadeniaPHP)
        PridajNovyTypImportu("Kalibrácia", "ZARIADENIAKALIBRACIA", TypExcelImportu.ZariadeniaKalibracia)
        PridajNovyTypImportu("Požiarne uzávery", "POZIARNEUZAVERY", TypExcelImportu.ZariadeniazPozarnymiUzavermi)
        PridajNovyTypImportu("Školené osoby", "SKOLENEOSOBY", TypExcelImportu.OsobySkolene)
        PridajNovyTypImportu("Elektrické zariadenia RENNOLOR", "ZARIADENIAELEKTRICKEKIA", TypExcelImportu.ZariadeniaElektrickeRENNOLOR)
        PridajNovyTypImportu("Plynové zariadenia RENNOLOR", "ZARIADENIAPLYNOVEKIA", TypExcelImportu.ZariadeniaPlynoveRENNOLOR)
        PridajNovyTypImportu("Zdvíhacie zariadenia RENNOLOR", "ZARIADENIAZDVIHACIEKIA", TypExcelImportu.ZariadeniaZdvihacieRENNOLOR)
        PridajNovyTypImportu("Prehliadky RENNOLOR", "PREHLIADKYKIA", TypExcelImportu.PrehliadkyRENNOLOR)
        PridajNovyTypImportu("Prílohy prehliadok", "PRILOHYPREHLIADOKVTZ", TypExcelImportu.PrilohypreHliadokVTZ)
        PridajNovyTypImportu("Definície prehliadok - Elektrické", "DEFINICIEPREHLIADOKELEKTRICKEVTZ", TypExcelImportu.DefinicieprehliadokElektrickeVTZ)
        PridajNovyTypImportu("Hospodarske strediská", "HospodarskeStredisko", TypExcelImportu.HospodarskeStrediskoVTZ)
        PridajNovyTypImportu("Typ zariadenia", "TypZariadeniaVTZ", TypExcelImportu.TypZariadeniaVTZ)
        PridajNovyTypImportu("Prehliadky zariadení", "Prehliadka", TypExcelImportu.PrehliadkyVTZ)


    End Sub

    ''' <summary>
    ''' Returns a new importer on every call, built on this application's data.
    ''' </summary>
    Public Overrides Function GetImportExcel() As ImportExcel
        Return New ImportExcelVTZ(oAplikaciaWin.AplikaciaData)
    End Function

End Class
