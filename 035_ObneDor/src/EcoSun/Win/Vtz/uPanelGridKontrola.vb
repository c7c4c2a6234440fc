' Grid panel whose button copies the checks defined on an inspection's device onto that
' inspection, working only when the panel's parent object is an inspection.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Vtz
Public Class uPanelGridKontrola

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' Runs after the base initialization has finished.
        PridajPolozkyNaHlavnyBar(BarActions, 10)
    End Sub


    Private Sub BarButtonItemGenerovatKontroly_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovatKontroly.ItemClick
        ' The exact type is compared, so an object of a class derived from tPrehliadka skips the
        ' copy and nothing happens.
        If Me.ParentObject IsNot Nothing AndAlso Me.ParentObject.GetType Is GetType(tPrehliadka) Then
            Dim oPrehliadka As tPrehliadka = Me.ParentObject
            Dim oZariadenie As tZariadenie = oPrehliadka.Zariadenie
            DatoveFunkcieVtz.KopirujKontrolyNaPrehliadku(oZariadenie, oPrehliadka, Nothing, 0)
        Else

        End If

    End Sub

End Class
End Namespace
