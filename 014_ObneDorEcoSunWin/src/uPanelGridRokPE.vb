' Grid panel over tDokladPE documents, giving typed access to the focused row and its own print
' defaults.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class uPanelGridRokPE

    Public FaSkl As eFaSkl

    Public Overrides Sub PoInit()

        MyBase.PoInit()

        NahradnyTypPreTlacak = "uPanelGridPe"
        defVolbaTlacak = 341

    End Sub

#Region "Properites"
    Public ReadOnly Property EditDoklad As tDokladPE
        Get

            ' Nothing when no row is focused; a focused object of another type makes DirectCast
            ' throw.
            If FocusedObject Is Nothing Then Return Nothing
            Return DirectCast(FocusedObject, tDokladPE)

        End Get
    End Property
#End Region

    Public Overrides Sub Tlac(ByVal cimTlacim As Integer)
        oAplikaciaWin.VolajTlacak(Me, 0, Nothing, eAplikaciaTyp.Jazda)
    End Sub

End Class
