' Registers the Excel import types offered when the application runs as VTZ, and supplies fixed
' picklists for two column names. NaplnZoznamImportov fills the base list and then adds each
' caption, key and import type. dajZoznamPreTyp answers a field name plus an import type with a
' list of combo items, or with Nothing. GetImportExcel hands the import itself to an
' ImportExcelVTZ. Option Compare Text makes string comparisons in this file, including the Select
' Case on field names, ignore case.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms


Public Class ImportXLSObjectVTZ
    Inherits ImportXLSObject

    Public Sub New(ByVal laplikaciawin As AplikaciaWin)
        MyBase.New(laplikaciawin, eAplikaciaTyp.VTZ)
    End Sub

    ''' <summary>
    ''' A new list is built on each call. Any field name not handled below, or a handled name paired
    ''' with a different import type, yields Nothing.
    ''' </summary>
    Public Overrides Function dajZoznamPreTyp(akepole As String, lTypExcelImportu As TypExcelImportu) As List(Of DialogZadajCombo.ZadajComboPolozka)
        Dim zoznamcombo As List(Of DialogZadajCombo.ZadajComboPolozka) = Nothing

        ' Under Option Compare Text, a field passed as "druhzariadenia" still matches the first
        ' case.
        Select Case akepole
            Case "DruhZariadenia"
                ' The category list is offered only for the RENNOLOR inspection import and the
                ' inspection attachment import.
                If lTypExcelImportu = TypExcelImportu.XlsImportPrehliadkyRENNOLOR Or lTypExcelImportu = TypExcelImportu.XlsImportPrilohyPrehliadokVTZ Then
                    zoznamcombo = New List(Of DialogZadajCombo.ZadajComboPolozka)
                    zoznamcombo.Add(New DialogZadajCombo.ZadajComboPolozka("Elektrické"))
                    zoznamcombo.Add(New DialogZadajCombo.ZadajComboPolozka("Plynové"))
                    zoznamcombo.Add(New DialogZadajCombo.ZadajComboPolozka("Tlakové"))
                    zoznamcombo.Add(New DialogZadajCombo.ZadajComboPolozka("Zdvíhacie"))
                End If
            Case "TypZariadeniaElektricke"
                ' The electrical subtypes are offered only for the two electrical equipment
                ' imports, plain and RENNOLOR.
                If lTypExcelImportu = TypExcelImportu.XlsImportZariadeniaElektricke Or lTypExcelImportu = TypExcelImportu.XlsImportElektrickeRENNOLOR Then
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

        ' Nothing reaches the caller when no branch filled the list. For example,
        ' "TypZariadeniaElektricke" with XlsImportPlynoveRENNOLOR skips the If and returns the
        ' initial Nothing.
        Return zoznamcombo
    End Function


    Public Overrides Sub NaplnZoznamImportov()
        ' Base registrations run first, and the VTZ entries below are added after them.
        MyBase.NaplnZoznamImportov()

        PridajNovyTypImportu("Organizácie", "ORGANIZACIE", TypExcelImportu.XlsImportOrganizacie)
        PridajNovyTypImportu("Prevádzky", "PREVADZKY", TypExcelImportu.XlsImportPrevadzky)
        PridajNovyTypImportu("Osoby", "OSOBY", TypExcelImportu.XlsImportOsoby)
        PridajNovyTypImportu("Užívatelia", "UZIVATELIA", TypExcelImportu.XlsImportUzivatelia)
        PridajNovyTypImportu("Zariadenia", "ZARIADENIA", TypExcelImportu.XlsImportZariadenia)
        ' This type and XlsImportElektrickeRENNOLOR below are the two for which dajZoznamPreTyp
        ' offers the seven electrical subtypes.
        PridajNovyTypImportu("ELEKTRICKÉ zariadenia", "ZARIADENIAELEKTRICKE", TypExcelImportu.XlsImportZariadeniaElektricke)
        PridajNovyTypImportu("PLYNOVÉ zariadenia", "ZARIADENIAPLYNOVE", TypExcelImportu.XlsImportZariadeniaPlynove)
        PridajNovyTypImportu("TLAKOVÉ zariadenia", "ZARIADENIATLAKOVE", TypExcelImportu.XlsImportZariadeniaTlakove)
        PridajNovyTypImportu("ZDVÍHACIE zariadenia", "ZARIADENIAZDVIHACIE", TypExcelImportu.XlsImportZariadeniaZdvihacie)
        PridajNovyTypImportu("NEZARADENÉ zariadenia", "ZARIADENIANEZARADENE", TypExcelImportu.XlsImportZariadeniaNezaradene)
        PridajNovyTypImportu("PHP", "ZARIADENIAPHP", TypExcelImportu.XlsImportPHP)
        PridajNovyTypImportu("Kalibrácia", "ZARIADENIAKALIBRACIA", TypExcelImportu.XlsImportKalibracia)
        PridajNovyTypImportu("Požiarne uzávery", "POZIARNEUZAVERY", TypExcelImportu.XlsImportPoziarnyUzaver)
        PridajNovyTypImportu("Školené osoby", "SKOLENEOSOBY", TypExcelImportu.XlsImportSkoleneOsoby)
        ' Three of these keys, the gas, lifting and inspection ones, are also used by the UTZ list
        ' with UTZ import values; the electrical key appears only here.
        PridajNovyTypImportu("Elektrické zariadenia RENNOLOR", "ZARIADENIAELEKTRICKEKIA", TypExcelImportu.XlsImportElektrickeRENNOLOR)
        PridajNovyTypImportu("Plynové zariadenia RENNOLOR", "ZARIADENIAPLYNOVEKIA", TypExcelImportu.XlsImportPlynoveRENNOLOR)
        PridajNovyTypImportu("Zdvíhacie zariadenia RENNOLOR", "ZARIADENIAZDVIHACIEKIA", TypExcelImportu.XlsImportZdvihacieRENNOLOR)
        ' This type and XlsImportPrilohyPrehliadokVTZ on the next line are the two for which
        ' dajZoznamPreTyp offers the equipment category list.
        PridajNovyTypImportu("Prehliadky RENNOLOR", "PREHLIADKYKIA", TypExcelImportu.XlsImportPrehliadkyRENNOLOR)
        PridajNovyTypImportu("Prílohy prehliadok", "PRILOHYPREHLIADOKVTZ", TypExcelImportu.XlsImportPrilohyPrehliadokVTZ)
        PridajNovyTypImportu("Definície prehliadok - Elektrické", "DEFINICIEPREHLIADOKELEKTRICKEVTZ", TypExcelImportu.XlsImportDefiniciePrehliadokVTZ)
        PridajNovyTypImportu("Hospodarske strediská", "HospodarskeStredisko", TypExcelImportu.XlsImportHS)
        PridajNovyTypImportu("Typ zariadenia", "TypZariadeniaVTZ", TypExcelImportu.XlsImportTypZariadeniaVTZ)
        PridajNovyTypImportu("Prehliadky zariadení", "Prehliadka", TypExcelImportu.XlsImportPrehliadka)


    End Sub

    ''' <summary>
    ''' Builds the import engine from the application's data, the same class the UTZ list returns.
    ''' </summary>
    Public Overrides Function GetImportExcel() As ImportExcel
        Return New ImportExcelVTZ(oAplikaciaWin.AplikaciaData)
    End Function

End Class
