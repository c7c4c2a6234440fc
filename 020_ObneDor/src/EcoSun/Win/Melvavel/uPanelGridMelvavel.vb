' Two grid panels handle PredEditForm so that creating a new record from a top-level panel starts
' NovaKazualia, with Konfirmácia or Krst as the type; the two classes differ only in that enum
' value.
Imports ObneDor.EcoSun.Data.Melvavel

Namespace EcoSun.Win.Melvavel

    Public Class uPanelGridMelvavelKonfirmacie

        Public Sub New()

            ' This call is required by the designer.
            InitializeComponent()

        End Sub

        Private Sub uPanelGrid_PredEditForm(ByVal EditMod As ObneDor.Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
            ' Only Novy mode on a panel with no ParentPanel is redirected; other modes and nested
            ' panels leave nespusti unchanged.
            If EditMod = Fw.Win.EditMod.Novy And ParentPanel Is Nothing Then
                Dim nkaz As New NovaKazualia(DirectCast(oAplikaciaWin, AplikaciaWinEcoSun), Me)
                nkaz.SpustNovy(EnumTypKazualie.Konfirmácia)
                ' The ByRef flag tells the event raiser that NovaKazualia took over the request.
                nespusti = True
            End If
        End Sub

    End Class

    Public Class uPanelGridMelvavelKrsty

        Public Sub New()

            ' This call is required by the designer.
            InitializeComponent()

        End Sub

        Private Sub uPanelGrid_PredEditForm(ByVal EditMod As ObneDor.Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
            If EditMod = Fw.Win.EditMod.Novy And ParentPanel Is Nothing Then
                Dim nkaz As New NovaKazualia(DirectCast(oAplikaciaWin, AplikaciaWinEcoSun), Me)
                nkaz.SpustNovy(EnumTypKazualie.Krst)
                nespusti = True
            End If
        End Sub

    End Class


End Namespace
