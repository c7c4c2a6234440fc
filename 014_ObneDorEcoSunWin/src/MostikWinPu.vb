' Marks a MostikWin bridge as the Pu application type. Its three grid factories are overridable
' and return Nothing here, so callers must handle Nothing unless a derived class overrides them.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors

Public Class MostikWinPu
    Inherits MostikWin
    Sub New()
        typ = eAplikaciaTyp.Pu
    End Sub


    Public Overridable Function VytvorGridPokladna(aplikaciaWin As AplikaciaWin) As Control

        Return Nothing
    End Function

    Public Overridable Function VytvorGridBanka(aplikaciaWin As AplikaciaWin) As Control

        Return Nothing
    End Function

    Public Overridable Function VytvorGridDphVykaz(aplikaciaWin As AplikaciaWin) As Control

        Return Nothing
    End Function

End Class
