' Marks a MostikWin bridge as the Pam application type and declares overridable grid factories and
' an export. Here the factories return Nothing and the export does nothing, so callers get a
' control only from a derived class that overrides them.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors

Public Class MostikWinPam
    Inherits MostikWin
    Sub New()
        typ = eAplikaciaTyp.Pam
    End Sub

    ''' <summary>
    ''' Callers must handle Nothing, because this base version builds no control.
    ''' </summary>
    Public Overridable Function VytvorGridPlanovacieKalendare(aplikaciaWin As AplikaciaWin) As Control

        Return Nothing
    End Function
    Public Overridable Function VytvorGridPracovneFunkcie(aplikaciaWin As AplikaciaWin) As Control

        Return Nothing
    End Function
    ''' <summary>
    ''' prilohyViditelnost defaults to True and is ignored here, so it matters only to overrides.
    ''' </summary>
    Public Overridable Function VytvorGridZdravPoistovna(aplikaciaWin As AplikaciaWin, Optional prilohyViditelnost As Boolean = True) As Control

        Return Nothing
    End Function

    Public Overridable Function VytvorGridSocPoistovna(aplikaciaWin As AplikaciaWin, Optional prilohyViditelnost As Boolean = True) As Control

        Return Nothing
    End Function
    Public Overridable Function VytvorGridDanSadzba(aplikaciaWin As AplikaciaWin) As Control

        Return Nothing
    End Function
    Public Overridable Function VytvorGridOdborovyZvaz(aplikaciaWin As AplikaciaWin) As Control

        Return Nothing
    End Function
    Public Overridable Function VytvorGridOrganizaciaPam(aplikaciaWin As AplikaciaWin) As Control

        Return Nothing
    End Function
    Public Overridable Function VytvorGridDDS(aplikaciaWin As AplikaciaWin, Optional prilohyViditelnost As Boolean = True) As Control

        Return Nothing
    End Function

    ' Exports the meal-takers list for Kredit7 (the payroll bridge, 003 MostikWinPamDll, overrides it).
    Public Overridable Sub ExportStravnikovKredit7(ByRef lAplikaciaData As Fw.Data.AplikaciaData)
    End Sub
End Class
