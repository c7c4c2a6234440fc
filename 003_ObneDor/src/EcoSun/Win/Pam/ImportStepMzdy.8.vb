' Filters rows of named tables held in Tabulky down to those whose MZOBDOBIE is a valid month of
' the configured year, and registers the PAM Excel import types together with their PAM-specific
' importer. Riadky is a lazy iterator, so its filtering and its warnings in Vrat.Varovania happen
' only as the caller enumerates. ImportXLSObjectPAM adds its import entries before handing over to
' the inherited handler.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports System.Globalization

Namespace EcoSun.Win.Pam
Partial Public Class ImportStepMzdy

    ''' <summary>Riadky tabuľky s platným mesačným obdobím spracovávaného roka</summary>
    Private Iterator Function Riadky(tabulka As String) As IEnumerable(Of DataRow)
        ' An unknown table name yields no rows instead of throwing.
        If Tabulky.ContainsKey(tabulka) Then
            For Each r As DataRow In Tabulky(tabulka).Rows
                ' Rows of tables without an MZOBDOBIE column are yielded unfiltered.
                If r.Table.Columns.Contains("MZOBDOBIE") Then
                    Dim obd = S(r, "MZOBDOBIE")
                    ' Ročný údaj z Excelu (mz24_nem) alebo kód "1" (mz11_dov) nemá mesačné obdobie
                    Dim jeRocny = (tabulka = "mz24_nem" OrElse (tabulka = "mz11_dov" AndAlso S(r, "TYPDOV") = "1")) _
                                  AndAlso obd = Konfiguracia.Rok.ToString(CultureInfo.InvariantCulture) & "00"
                    ' For Rok 2024, a yearly row carries the period "202400". It counts as valid
                    ' only for mz24_nem, or for mz11_dov with TYPDOV "1", and skips the month
                    ' check.
                    If Not jeRocny Then
                        ' Neplatné mesačné obdobie alebo obdobie z iného roka
                        Dim tmp As Date
                        ' "202400" fails the exact "yyyyMM" parse because month 00 does not exist.
                        ' A yearly marker in any other table is therefore dropped, as is "202313"
                        ' or any well-formed month of another year.
                        If Not Date.TryParseExact(obd, "yyyyMM", CultureInfo.InvariantCulture, DateTimeStyles.None, tmp) _
                           OrElse tmp.Year <> Konfiguracia.Rok Then
                            Dim vs As String = tabulka & ": riadky s neplatným obdobím alebo z iného roka sa vynechali."
                            ' The message names only the table, so the Contains check keeps a
                            ' single warning per table however many rows are skipped.
                            If Not Vrat.Varovania.Contains(vs) Then Vrat.Varovania.Add(vs)
                            Continue For
                        End If
                    End If
                End If
                Yield r
            Next
        End If
    End Function

End Class

#Region "--- Doplnkové triedy - pomocné dátové objekty pre import ---"

Public Class ImportXLSObjectPAM
    Inherits ImportXLSObject

    Public Sub New(laplikaciawin As AplikaciaWin)
        ' Ties this import object to the pam application type in the base class.
        Call MyBase.New(laplikaciawin, eAplikaciaTyp.pam)
    End Sub

    Public Overrides Sub NaplnZoznamImportov()
        ' Each entry pairs a display name, a key string and a TypExcelImportu value. The inherited
        ' handler runs only after all of them are added.
        Call MyBase.PridajNovyTypImportu("Ochýlky", "PAMODCHYLKY", TypExcelImportu.pamodchylky)
        Call MyBase.PridajNovyTypImportu("Odmeny", "PAMODMENY", TypExcelImportu.pamodmeny)
        Call MyBase.PridajNovyTypImportu("Prémie", "PAMPREMIE", TypExcelImportu.pampremie)
        Call MyBase.PridajNovyTypImportu("Stravné", "PAMSTRAVNE", TypExcelImportu.pamstravne)
        Call MyBase.PridajNovyTypImportu("Hodiny", "PAMHodinyDni", TypExcelImportu.PamHodinyDni)
        Call MyBase.PridajNovyTypImportu("Odvody", "PamOdvody", TypExcelImportu.PamOdvody)
        Call MyBase.PridajNovyTypImportu("Odchýlky podľa kódov", "PamOdchylkyKod", TypExcelImportu.PamOdchylkyKod)
        Call MyBase.PridajNovyTypImportu("Zamestnanci", "ZamestnanciPam", TypExcelImportu.ZamestnanciPam)
        Call MyBase.PridajNovyTypImportu("Pracovné pomery", "PracovnyPomer", TypExcelImportu.PracovnyPomer)
        Call MyBase.PridajNovyTypImportu("Rodinní príslušníci", "RodinnyPrislusnik", TypExcelImportu.RodinnyPrislusnik)
        Call MyBase.PridajNovyTypImportu("Základné mzdové položky", "PamZakladneMzdove", TypExcelImportu.PamZakladneMzdove)
        Call MyBase.PridajNovyTypImportu("Definícia zaúčtovania PAM", "PamDefiniciaZauctovania", TypExcelImportu.PamDefiniciaZauctovania)
        Call MyBase.PridajNovyTypImportu("Priemerov na náhrady", "PamPriemerNaNahradu", TypExcelImportu.PamPriemerNaNahradu)
        Call MyBase.PridajNovyTypImportu("Názov účtu zamestnanca", "NazovUctuZamestnanca", TypExcelImportu.NazovUctuZamestnanca)
        ' Zavoláme zdedenú obsluhu
        Call MyBase.NaplnZoznamImportov()
    End Sub

    ''' <summary>
    ''' CType throws InvalidCastException if AplikaciaData is not an AplikaciaDataEcosun.
    ''' </summary>
    Public Overrides Function GetImportExcel() As ImportExcel

        ' ziskanie objektu pre import z excelu
        Return New ImportExcelPAM(CType(Me.oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun))

    End Function

End Class

#End Region

End Namespace
