' Grid panel for VE documents that exposes the focused row as a tDokladVE. Its print action opens
' the application's print dialog for the warehouse application type, and the F and D keys print
' the focused document directly.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Public Class uPanelGridRokVE

    ''' <summary>
    ''' Typ faktury pri volani zobrazenia tlace, pri hromadnej tlaci
    ''' </summary>
    Public FaSkl As eFaSkl


    ''' <summary>
    ''' Sets the substitute print-dialog name and default print choice 132, the same value every
    ''' key-driven print below passes.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        Me.NahradnyTypPreTlacak = "uPanelGridVe"
        Me.defVolbaTlacak = 132
    End Sub

    Public ReadOnly Property EditDoklad() As ObneDor.EcoSun.Data.tDokladVE
        Get

            ' With no focused row this yields Nothing; otherwise the cast expects a tDokladVE.
            If FocusedObject Is Nothing Then
                Return Nothing

            Else
                Return CType(Me.FocusedObject, ObneDor.EcoSun.Data.tDokladVE)
            End If
        End Get

    End Property


    ''' <summary>
    ''' cimTlacim is ignored, and 0 and Nothing are always passed.
    ''' </summary>
    Overrides Sub Tlac(ByVal cimTlacim As Integer)


        Me.oAplikaciaWin.VolajTlacak(Me, 0, Nothing, eAplikaciaTyp.Sklad)

    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Control combinations print nothing. With Alt, D passes 20 instead of 2, while F passes 1
        ' either way.
        If e.Control = False And e.Alt = True Then

            Select Case e.KeyCode
                Case Keys.F
                    SpolFunES.VytlacDokladVE(1, eTlacCezKlaves.AltPlusKlaves, Me, Me.EditDoklad, Nothing, False, False, 132)
                Case Keys.D
                    SpolFunES.VytlacDokladVE(20, eTlacCezKlaves.AltPlusKlaves, Me, Me.EditDoklad, Nothing, False, False, 132)
            End Select

        ElseIf e.Control = False And e.Alt = False Then
            Select Case e.KeyCode
                Case Keys.F
                    SpolFunES.VytlacDokladVE(1, eTlacCezKlaves.Klaves, Me, Me.EditDoklad, Nothing, False, False, 132)
                Case Keys.D
                    SpolFunES.VytlacDokladVE(2, eTlacCezKlaves.Klaves, Me, Me.EditDoklad, Nothing, False, False, 132)
            End Select

        End If
    End Sub

End Class
