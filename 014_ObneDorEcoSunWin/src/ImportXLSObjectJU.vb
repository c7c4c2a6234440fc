' Declares which Excel import types this application offers and which importer carries them out.
' Without a bound object, NaplnZoznamImportov registers six general imports, and when bound to a
' cash-journal document it registers only the document-items import. The base list-building logic
' runs afterwards in both cases.
Imports ObneDor.Fw.Win

Public Class ImportXLSObjectJU
    Inherits ImportXLSObject
    Public Sub New(laplikaciawin As AplikaciaWin)
        MyBase.New(laplikaciawin, Fw.Base.eAplikaciaTyp.Ecosun)
    End Sub
    ''' <summary>
    ''' This constructor binds a document, which narrows the offered imports to that document's
    ''' items.
    ''' </summary>
    Public Sub New(laplikaciawin As AplikaciaWin, lDokladImportu As Data.tPenaznyDennikDoklad)
        MyBase.New(laplikaciawin, Fw.Base.eAplikaciaTyp.Ecosun, lDokladImportu)
    End Sub

    Public Overrides Sub NaplnZoznamImportov()
        If objekt Is Nothing Then
            Call PridajNovyTypImportu("Saldo dokladov", "SALDODOKLADOV", Data.TypExcelImportu.XlsImportSaldoDokladov)
            Call PridajNovyTypImportu(My.Resources.Pro_ImportXLSObjectJU_Pouzivatelia, "UZIVATELIA", Data.TypExcelImportu.XlsImportUzivatelia)
            Call PridajNovyTypImportu(My.Resources.Organizácie, "ORGANIZACIE", Data.TypExcelImportu.XlsImportOrganizacie)
            Call PridajNovyTypImportu(My.Resources.Pro_ImportExcelJu_OdpisovanyMajetok, "PUMAJETOKODPISOVANY", Data.TypExcelImportu.XlsImportPuMajetokOdpisovany)
            Call PridajNovyTypImportu(My.Resources.Pro_ImportXLSObjectJU_OdpisovanyMajetokPohyby, "PUMAJETOKODPISOVANYPOHYBY", Data.TypExcelImportu.XlsImportPuMajetokOdpisovanyPohyby)
            Call PridajNovyTypImportu(My.Resources.Pro_ImportExcelJu_OstatnyMajetok, "PUMAJETOKOSTATNY", Data.TypExcelImportu.XlsImportPuMajetokOstatny)


        Else  'To le ak je tam nejaká väzba
            If TypeOf objekt Is Data.tPenaznyDennikDoklad Then
                Call PridajNovyTypImportu(My.Resources.Pro_ImportXLSObjectJU_PolozkyDokladuPD, "PDDOKLADPOL", Data.TypExcelImportu.XlsImportPenaznyDennikPol)
            End If
        End If

        MyBase.NaplnZoznamImportov()
    End Sub
    Public Overrides Function GetImportExcel() As ImportExcel
        ' The importer receives the same bound object, so an item import writes into that
        ' document.
        Return New ImportExcelJu(oAplikaciaWin.AplikaciaData, objekt)
    End Function

End Class
