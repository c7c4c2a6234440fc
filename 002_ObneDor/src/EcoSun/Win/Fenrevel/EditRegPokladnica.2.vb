' Handles setup and loading of the edit form for a tRP record. The parameterized constructor
' builds the designer layout and then runs InitProperties. On load, in update mode, the Load
' handler copies the record's type and price list into the lookup editors, sets a default sale
' price level, and enables grid refresh on the price-type selector.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data.Vseobecne
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win.Acc
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.Acc

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditRegPokladnica
    Inherits _frmEditDetail

    Public ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property
    Public ReadOnly Property EditRP As tRP
        Get
            Return EditObject
        End Get
    End Property
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        ' The base constructor runs before InitializeComponent, so InitProperties sees both the
        ' parameters and the designer controls.
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub


    Private Sub EditRegPokladnica_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This is skipped at design time, so the edited record is not read or changed there.
        If Not DesignMode Then
            tabbedControlGroup1.SelectedTabPageIndex = 0
            If Me.EditMod = EditMod.UpdateMod Then
                BLookUpEditTyp.EditValue = EditRP.Typ
                BLookUpEditCennik.EditValue = EditRP.IdCennik
                If EditRP.Initialized Then
                    ' This is stored only for records that are already initialized; otherwise
                    ' rpInitializedType keeps its previous value.
                    rpInitializedType = EditRP.Typ
                End If

            End If

            ' A zero price level counts as unset and falls back to Cena_1, in both new and update
            ' modes.
            If EditRP.PredajnaCena = 0 Then
                EditRP.PredajnaCena = eCenoveHladiny.Cena_1
            End If

            VyberTypuCeny1.ZapniRefreshGridu()
        End If
    End Sub

End Class
End Namespace
