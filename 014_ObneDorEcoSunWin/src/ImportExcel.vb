' Carries the context of an Excel import: the application window, application type, target object,
' an optional second type and the document-type filter the grid form reads. Subclasses override
' NaplnZoznamImportov to register their import types through PridajNovyTypImportu. They override
' GetImportExcel to supply the importer; the base version warns and returns Nothing. oImportExcel
' creates the importer once and reuses it.
Imports ObneDor.Fw.Win

Public Class ImportXLSObject
    Public aplikaciaTyp As Fw.Base.eAplikaciaTyp
    Public ItemTypyImportov As List(Of ZoznamComba)
    Public oAplikaciaWin As AplikaciaWin
    Dim PlusPlusI As Integer = 0
    Public typImportu As Integer = 0
    Public objekt As Fw.Data.XPObjectObneDor
    Public objekt2typ As Type
    Public TypFiltraDokladov As Data.TypExcelImportu = Data.TypExcelImportu.XlsImportVsetky

    Public Sub New(laplikaciawin As AplikaciaWin, ltypaplikace As Fw.Base.eAplikaciaTyp, lobjekt As Fw.Data.XPObjectObneDor, Optional lobjekt2typ As Type = Nothing)
        objekt = lobjekt
        objekt2typ = lobjekt2typ
        oAplikaciaWin = laplikaciawin
        aplikaciaTyp = ltypaplikace
        ' The list must exist before NaplnZoznamImportov runs, because overrides add to it.
        ItemTypyImportov = New List(Of ZoznamComba)
        NaplnZoznamImportov()
    End Sub

    Public Sub New(laplikaciawin As AplikaciaWin, ltypaplikace As Fw.Base.eAplikaciaTyp)
        oAplikaciaWin = laplikaciawin
        aplikaciaTyp = ltypaplikace
        ItemTypyImportov = New List(Of ZoznamComba)
        NaplnZoznamImportov()
    End Sub

    Public Overridable Function dajZoznamPreTyp(akepole As String, lTypExcelImportu As Data.TypExcelImportu) As List(Of Fw.Win.DialogZadajCombo.ZadajComboPolozka)
        Return Nothing
    End Function

    Public Overridable Sub NaplnZoznamImportov()

    End Sub

    Public Sub PridajNovyTypImportu(v1 As String, v2 As String, ltimp As Data.TypExcelImportu)
        ItemTypyImportov.Add(New ZoznamComba(v1, v2, ltimp))
        PlusPlusI += 1
    End Sub

    Private loImportExcel As ImportExcel
    Public ReadOnly Property oImportExcel As ImportExcel
        Get
            If (loImportExcel Is Nothing) Then
                loImportExcel = GetImportExcel()
            End If
            ' The importer's error flag is reset to 0 on every read, so each use starts clean.
            If (loImportExcel IsNot Nothing) Then
                loImportExcel.BolaChybaNejaka = 0
            End If
            Return loImportExcel
        End Get
    End Property

    Public Overridable Function GetImportExcel() As ImportExcel
        Info.Vystraha("Nemam definované importné rozhranie")
        Return Nothing
    End Function
End Class



Public Class ZoznamComba
    Public TypExcelImportu As Data.TypExcelImportu
    Public Nazov As String
    Public IDNazov As String
    Sub New(lNazov As String, lIDNazov As String, laTypExcelImportu As Data.TypExcelImportu)
        Nazov = lNazov
        IDNazov = lIDNazov
        TypExcelImportu = laTypExcelImportu
    End Sub
    ''' <summary>
    ''' Combo boxes show Nazov as the item text.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Nazov
    End Function
End Class
