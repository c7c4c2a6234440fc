Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class GridBankoveUcty
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub GridOsoba_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim LwhereCO As CriteriaOperator = Nothing
        Dim Luow As UnitOfWorkEcoSun
        Dim LXPServerCollectionSourceSun As XPServerCollectionSourceSun

        ' zakladny vytvory Data a beziaci v Unit of Work
        Luow = New UnitOfWorkEcoSun(AplikaciaData)


        'vytvori CriteriaOperator na WHERE
        If GridFormParam IsNot Nothing Then
            If TypeOf GridFormParam.VolajuciPrvok Is bLookUpEditXno Then
                ' Both type checks must pass before the casts below, or CType throws
                ' InvalidCastException. Otherwise LwhereCO stays Nothing and all accounts are
                ' listed.
                If TypeOf CType(GridFormParam.VolajuciPrvok, bLookUpEditXno).ParentObject Is tOrganizacia Then

                    Me.UPanelGridBankoveUcty.ParentObject = CType(GridFormParam.VolajuciPrvok, bLookUpEditXno).ParentObject
                    ' The organization's Oid is passed as a query parameter, so only that
                    ' organization's accounts are loaded.
                    LwhereCO = CriteriaOperator.Parse("Organizacia.Oid = ?", CType(Me.UPanelGridBankoveUcty.ParentObject, XPObjectBase).Oid)
                    Me.Text = Me.Text & " (" & CType(Me.UPanelGridBankoveUcty.ParentObject, tOrganizacia).Nazov & ")"
                End If
            End If
        End If

        'zakladna instalacia XPServerCollectionSourceSun
        LXPServerCollectionSourceSun = New XPServerCollectionSourceSun(Luow, GetType(tBankovyUcet), LwhereCO, False)

        ' The grid reads from this server-side source and opens EditBankovyUcet to edit a selected
        ' account.
        Me.UPanelGridBankoveUcty.InitAsParent(LXPServerCollectionSourceSun, GetType(EditBankovyUcet), AplikaciaWin, False, False)

    End Sub


End Class
