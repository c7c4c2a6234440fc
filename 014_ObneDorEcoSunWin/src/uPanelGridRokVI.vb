' Grid panel over uPanelGridRok for tDokladVI rows: it sets print defaults after base
' initialization and routes printing through oAplikaciaWin.VolajTlacak.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.Fw.Base

Public Class uPanelGridRokVI
    Inherits uPanelGridRok

    Public FaSkl As eFaSkl

    Public Overrides Sub PoInit()
        MyBase.PoInit()

        NahradnyTypPreTlacak = "uPanelGridVI"
        defVolbaTlacak = 101
    End Sub

    Public ReadOnly Property EditDoklad As tDokladVI
        Get
            ' With no focused row, callers get Nothing instead of an exception.
            If FocusedObject Is Nothing Then
                Return Nothing
            Else
                ' Throws InvalidCastException when the focused row is not a tDokladVI.
                Return DirectCast(FocusedObject, tDokladVI)
            End If
        End Get
    End Property

    Public Overrides Sub Tlac(ByVal cimTlacim As Integer)
        oAplikaciaWin.VolajTlacak(Me, 0, Nothing, eAplikaciaTyp.SunServis)
    End Sub

End Class
