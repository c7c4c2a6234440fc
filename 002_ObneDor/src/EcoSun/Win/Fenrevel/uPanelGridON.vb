' Provides a grid panel over tON rows that enables or disables the delete and edit menu actions
' based on the focused row. The flags are set after initialisation and again whenever child or
' parent data refreshes. In delete mode, removing a row also reloads, marks and commits its owning
' tDokladFS.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

Public Class uPanelGridON
    Public ReadOnly Property Riadok As tON
        Get
            Return CType(FocusedObject, tON)
        End Get
    End Property

    Public Sub New()
        MyBase.New()

        'Tato metoda je vyžadována pro Návrhář Windows Form.
        InitializeComponent()
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ZmenVolbyMenuFunkcie()
    End Sub

    Private Sub uGridkontrol_Refresh()
        ZmenVolbyMenuFunkcie()
    End Sub

    ''' <summary>
    ''' With no focused row, the flags keep their previous values. When ZPoloziek is true, only
    ''' delete is disabled and OpravaDisabled is left unchanged.
    ''' </summary>
    Private Sub ZmenVolbyMenuFunkcie()
        If Riadok IsNot Nothing Then
            If Riadok.ZPoloziek Then
                VymazDisabled = True
            Else
                OpravaDisabled = False
                VymazDisabled = False
            End If
        End If
    End Sub

    Private Sub uGridkontrol_RefreshChildData() Handles MyBase.RefreshChildData
        uGridkontrol_Refresh()
    End Sub

    Private Sub uGridkontrol_RefreshDataFromParent() Handles MyBase.RefreshDataFromParent
        uGridkontrol_Refresh()
    End Sub

    Public Overrides Sub Vymaz()
        Dim ldoklad As tDokladFS
        If Rezim = ePanelRezim.Vymaz Then
            ' The document is captured before the base delete, since the focused row may no longer
            ' be available afterwards.
            ldoklad = Riadok.Doklad
            MyBase.Vymaz()
            ' The document is fetched into the panel's Uow, reloaded without deep recursion,
            ' marked modified and committed so its changed state is saved.
            ldoklad = Uow.GetObjectByOid(Of tDokladFS)(ldoklad)
            ldoklad.DeepReload(False)
            ldoklad.SetModified()
            ldoklad.Uow.CommitChanges()
        Else
            MyBase.Vymaz()

        End If
    End Sub

End Class
End Namespace
