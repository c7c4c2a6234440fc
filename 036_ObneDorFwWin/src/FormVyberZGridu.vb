''' <summary>
''' Shows a dialog for choosing which grid rows an action applies to, using a lookup of
''' selection-kind enum values. The constructor stores the option flags before InitializeComponent
''' runs, because InitValues then uses them to prune the lookup, set its default and decide whether
''' the from/to number fields are shown. ContentVisible runs at setup and on each selection change,
''' and shows those fields' content only while nieco is chosen. On close the two number fields are
''' copied into lOd and lDo for the caller.
''' </summary>
Public Class FormVyberZGridu
    Private ReadOnly pouziAjVvolbu As Boolean
    Private ReadOnly pouziIbaAktualne As Boolean
    Private ReadOnly pouziAjVolbuVsetky As Boolean
    Private ReadOnly OdDo As Boolean
    Public lOd As Long
    Public lDo As Long
    Private ReadOnly defaultVolba As Data.eTypVyberu
    Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pNadpisOkna As String, pTextTlacitka As String,
            Optional pouziAjVvolbu As Boolean = False, Optional pouziIbaAktualne As Boolean = False, Optional pouziAjVolbuVsetky As Boolean = False, Optional OdDo As Boolean = False,
            Optional defaultVolba As Data.eTypVyberu = Data.eTypVyberu.oznacene)

        MyBase.New(lAplikaciaWin)
        Me.pouziAjVvolbu = pouziAjVvolbu
        Me.pouziIbaAktualne = pouziIbaAktualne
        Me.pouziAjVolbuVsetky = pouziAjVolbuVsetky
        Me.OdDo = OdDo
        Me.defaultVolba = defaultVolba
        InitializeComponent()

        InitValues()
        btnOK.Text = pTextTlacitka
        Icon = pParentForm.Icon
        Me.Text = pNadpisOkna
    End Sub

    Private Sub InitValues()

        SpolFun.BindImageComboBoxEditEnum(BLookUpEditTypVyberu, GetType(Data.eTypVyberu), String.Empty, Nothing, False)
        Dim odstran As New List(Of System.Enum)
        ' nieco, all and urcite start out hidden, and each flag below keeps one of them in the
        ' lookup.
        odstran.AddRange({Data.eTypVyberu.nieco, Data.eTypVyberu.all, Data.eTypVyberu.urcite})
        If pouziAjVvolbu Then
            odstran.Remove(Data.eTypVyberu.nieco)
        End If
        If pouziAjVolbuVsetky Then
            odstran.Remove(Data.eTypVyberu.all)
        End If

        ' This overrides both flags: the list is rebuilt, so Oznacene is hidden as well.
        If pouziIbaAktualne Then
            odstran.Clear()
            odstran.AddRange({Data.eTypVyberu.nieco, Data.eTypVyberu.all, Data.eTypVyberu.urcite, Data.eTypVyberu.Oznacene})
        End If
        BLookUpEditTypVyberu.OdstranItem(odstran.ToArray)
        BLookUpEditTypVyberu.EditValue = defaultVolba
        ' The range fields are removed unless both the shared Baz flag and OdDo are true. In that
        ' case nieco is relabelled as the range choice.
        If ((Not AplikaciaData.SpolocneAppData.Baz) OrElse (Not OdDo)) Then
            BLayoutControlItemDo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemOd.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            BLookUpEditTypVyberu.PremenujItem({Data.eTypVyberu.nieco}, {"Od čísla po číslo"})
            ContentVisible()
        End If
    End Sub

    Private Sub BLookUpEditTypVyberu_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditTypVyberu.EditValueChanged
        ContentVisible()
    End Sub

    Private Sub ContentVisible()
        ' The check compares the enum's integer value. An empty selection gives False, so the
        ' content is hidden.
        BLayoutControlItemDo.ContentVisible = (BLookUpEditTypVyberu.EditValue IsNot Nothing AndAlso CInt(BLookUpEditTypVyberu.EditValue) = Data.eTypVyberu.nieco)
        BLayoutControlItemOd.ContentVisible = (BLookUpEditTypVyberu.EditValue IsNot Nothing AndAlso CInt(BLookUpEditTypVyberu.EditValue) = Data.eTypVyberu.nieco)

    End Sub


    Private Sub FormVyberZGridu_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' This runs on every close, whichever way the form is closed, so lOd and lDo hold the
        ' editors' current values.
        lOd = CLng(BCalcEditOd.EditValue)
        lDo = CLng(BCalcEditDo.EditValue)
    End Sub
End Class
