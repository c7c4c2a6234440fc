' Switches the grid to view-only while its EditVE parent form reports the document's items as
' view-only, blocking copying plus the function and discount menus, and restores saved settings
' afterwards.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPol
    Inherits ObneDor.Fw.Win.uPanelGrid

#Region "menu"


    Public Overrides Property jePrezeraciMod As Boolean
        Get
            ' Setting False cannot lift the view-only state driven by the parent form.
            Return MyBase.jePrezeraciMod OrElse PolozkyLenNaPrezeranieSezam
        End Get
        Set(ByVal value As Boolean)
            MyBase.jePrezeraciMod = value
        End Set
    End Property

    Private ReadOnly Property PolozkyLenNaPrezeranieSezam As Boolean
        Get
            Return TypeOf ParentForm Is EditVE AndAlso EditVE.PolozkyLenNaPrezeranieSezam(Me.ADE, TryCast(Me.ParentObject, tDokladVE))
        End Get

    End Property

    Public Overrides Sub ObnovStatusBar()
        MyBase.ObnovStatusBar()
        If Me.PolozkyLenNaPrezeranieSezam Then
            ' Save originals only on the first locked refresh, else later refreshes would store
            ' the forced values.
            If Not SezamPovodneZakazKopia.HasValue Then
                SezamPovodneZakazKopia = MyBase.ZakazKopia
                SezamPovodneFunkcieEnabled = Me.BarSubItemFunkcieBase.Enabled
            End If
            MyBase.ZakazKopia = True
            Me.BarSubItemFunkcieBase.Enabled = False
            Me.BarSubItemZlavy.Enabled = False
        Else
            ' Restore only if something was saved, then clear it so a later lock saves again.
            If SezamPovodneZakazKopia.HasValue Then
                MyBase.ZakazKopia = SezamPovodneZakazKopia.Value
                Me.BarSubItemFunkcieBase.Enabled = SezamPovodneFunkcieEnabled
                SezamPovodneZakazKopia = Nothing
                ZmenVolbyMenuFunkcie()
            End If
        End If
    End Sub

#End Region

End Class
End Namespace
