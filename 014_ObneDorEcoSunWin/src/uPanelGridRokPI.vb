' Grid panel over uPanelGridRok that, after base initialization, sets its print defaults, exposes
' the focused row as tDokladPI and hands printing to oAplikaciaWin.VolajTlacak.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.Fw.Base
Public Class uPanelGridRokPI
    Inherits ObneDor.EcoSun.Win.uPanelGridRok

    Public FaSkl As eFaSkl

    Public Overrides Sub PoInit()
        MyBase.PoInit()

        NahradnyTypPreTlacak = "uPanelGridPI"
        defVolbaTlacak = 241
    End Sub

    Public ReadOnly Property EditDoklad As tDokladPI
        Get
            If FocusedObject Is Nothing Then
                Return Nothing
            Else
                ' DirectCast throws InvalidCastException if the focused row is not a tDokladPI.
                Return DirectCast(FocusedObject, tDokladPI)
            End If
        End Get
    End Property

    Public Overrides Sub Tlac(ByVal cimTlacim As Integer)
        oAplikaciaWin.VolajTlacak(Me, 0, Nothing, eAplikaciaTyp.SunServis)
    End Sub

End Class
