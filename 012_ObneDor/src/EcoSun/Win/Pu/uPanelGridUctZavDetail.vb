' Grid panel for tUctZavDetail rows that blocks adding and deleting at runtime and, from a toolbar
' button, opens the account overview for the focused row when its definition has an account.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Namespace EcoSun.Win.Pu
Public Class uPanelGridUctZavDetail
    Public Sub New()

        ' Nuovi inserimenti e cancellazioni non ammessi
        InitializeComponent()
        ' New and delete are disabled only at runtime, not in design mode.
        If Not Systemove.IsDesignMode Then
            NovyDisabled = True
            VymazDisabled = True
        End If

    End Sub

    Public Overrides Sub SetRowStyle()
    End Sub

    Public Overrides Sub ParentFormLoad(sender As Object, e As EventArgs)
    End Sub

    Private Sub BarButtonItemHK_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHK.ItemClick
        ' Prechod na hlavnu knihu - zobraz prehlad na uct
        If Me.FocusedObject IsNot Nothing Then
            ' A focused object of any other type makes DirectCast throw InvalidCastException.
            Dim uctz As tUctZavDetail = DirectCast(Me.FocusedObject, tUctZavDetail)
            ' Rows with an empty account open nothing.
            If Not uctz.Definicia.Ucet.IsEmpty Then
                Call SpolFunPU.PrehladUctu(uctz, Me.oAplikaciaWin)
            End If
        End If
    End Sub
End Class
End Namespace
