' Sets up the Excel import window for the personal accounting application type by choosing which
' import kinds are offered and supplying the importer that runs them. With no bound object it
' registers the accounting, organization, user and asset imports. When the object is a bank
' document it adds an import for that document's line items instead.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Utils
Namespace EcoSun.Win.Pu
Public Class ImportXLSObjectPU
    Inherits ImportXLSObject


    Public Sub New(ByVal laplikaciawin As AplikaciaWin)
        MyBase.New(laplikaciawin, eAplikaciaTyp.PersonalneUcto)
    End Sub 'New

    Public Sub New(ByVal laplikaciawin As AplikaciaWin, ByVal lDokladImportu As tBankovyDoklad)
        MyBase.New(laplikaciawin, eAplikaciaTyp.PersonalneUcto, lDokladImportu, Nothing)
    End Sub


    Public Overrides Sub NaplnZoznamImportov()
        ' With no objekt, the window offers the general imports, not document-specific ones.
        If objekt Is Nothing Then

            PridajNovyTypImportu("Účtovný rozvrh", "PUUCTOVNYROZVRH", TypExcelImportu.XlsImportPuUctovnyRozvrh)
            PridajNovyTypImportu("Účtovný denník", "PUUCTOVNYDENNIK", TypExcelImportu.XlsImportPuUctovnyDennik)
            PridajNovyTypImportu("Hospodárske strediská", "HospodarskeStredisko", TypExcelImportu.XlsImportHS)
            PridajNovyTypImportu("Saldo dokladov", "SALDODOKLADOV", TypExcelImportu.XlsImportSaldoDokladov)

            PridajNovyTypImportu("Používatelia", "UZIVATELIA", TypExcelImportu.XlsImportUzivatelia)
            PridajNovyTypImportu("Organizácie", "ORGANIZACIE", TypExcelImportu.XlsImportOrganizacie)
            PridajNovyTypImportu("Predkontácie", "PUPREDKONTACIE", TypExcelImportu.XlsImportPuPredkontacie)

            PridajNovyTypImportu("Odpisovaný majetok", "PUMAJETOKODPISOVANY", TypExcelImportu.XlsImportPuMajetokOdpisovany)
            PridajNovyTypImportu("Odpisovaný majetok - pohyby", "PUMAJETOKODPISOVANYPOHYBY", TypExcelImportu.XlsImportPuMajetokOdpisovanyPohyby)
            PridajNovyTypImportu("Ostatný majetok", "PUMAJETOKOSTATNY", TypExcelImportu.XlsImportPuMajetokOstatny)


        Else
            ' An objekt of any other type adds no entry here.
            If (TypeOf objekt Is tBankovyDoklad) Then
                PridajNovyTypImportu("Položky bankového dokladu", "BANKOVYDOKLADPOL", TypExcelImportu.XlsImportBankovyDokladPol)
            End If
        End If
        ' Runs last, after this class's entries have been added.
        MyBase.NaplnZoznamImportov()
    End Sub 'NaplnZoznamImportov()


    Public Overrides Function GetImportExcel() As ImportExcel
        ' Each call builds a new importer, handing it the application data and the same objekt
        ' that decided the import list.
        Return New ImportExcelPu(oAplikaciaWin.AplikaciaData, objekt)
    End Function 'GetImportExcel()

End Class 'ImportXLSObjectPU
End Namespace
