' Binds the BI report parameter panel's check boxes and date editors to fields of the edited
' record, then sets which layout rows show. Binduj must run first, because the visibility helpers
' read the bound record. Toggling either check box queues its refresh with BeginInvoke, so the
' refresh runs after the change handler returns.
Imports ObneDor.Fw.Win

Public Class uPanelBiParametreFenrevel2

#Region "Delegaty"
    Private Delegate Sub DlgInvoke()
    Private Delegate Sub DelegatMarza()
#End Region

    Public Overrides Sub Binduj()
        MyBase.Binduj()

        SpolFun.BindXpoCheckEdit(BCheckEditAktDatum, "ParCheck1", FormBI.EditCollection)
        ' Date editors use OnValidation, so the record gets the new date only once the editor
        ' validates.
        SpolFun.BindXpoDateEdit(BDateEditDatum, "ParDatum1", FormBI.EditCollection, FormBI.EditObject, DataSourceUpdateMode.OnValidation)
        SpolFun.BindXpoCheckEdit(BCheckEditUhradene, "ParCheck2", FormBI.EditCollection)

        SpolFun.BindXpoCheckEdit(BCheckEditNapocetMarze, "ParCheck3", FormBI.EditCollection) ' parameter nema v B kde by se predal ale tad dame inicializaci parametru
        SpolFun.BindXpoDateEdit(BDateEditMarzaOd, "ParDatum2", FormBI.EditCollection, FormBI.EditObject, DataSourceUpdateMode.OnValidation)
        SpolFun.BindXpoDateEdit(BDateEditMarzaDo, "ParDatum3", FormBI.EditCollection, FormBI.EditObject, DataSourceUpdateMode.OnValidation)

        NastavVizualnePrvky()
        NastavParametre()
        ViditelnostDatumovMarze()
    End Sub
    Private Sub NastavVizualnePrvky()
        ' Both rows are reset to their defaults before the type checks, so every call starts from
        ' the same state.
        BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        BLayoutControlNapocetMarze.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        If (FormBI.EditObjectBiPrehlad.Typ = CiselnikBiPrehled.TypInterni.BiBankaEvidenceZmeny) Then
            BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        If (FormBI.EditObjectBiPrehlad.Typ = CiselnikBiPrehled.TypInterni.BiZasobyStavSkladu) Then
            BLayoutControlNapocetMarze.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    Private Sub NastavParametre()
        ' Pending edits are pushed into the record first, so ParCheck1 below reflects the check
        ' box state.
        BindingContext(FormBI.EditCollection).EndCurrentEdit()
        If EditObjectBiPrehlad.ParCheck1 = False Then
            layKDatumu.ContentVisible = False
            ' When unchecked, the date is cleared to MinValue, which the else branch reads as no
            ' date set.
            EditObjectBiPrehlad.ParDatum1 = DateTime.MinValue
            lblDatum.Text = " "
        Else
            layKDatumu.ContentVisible = True
            ' When checked with no date stored, the current time is used as the default.
            If (EditObjectBiPrehlad.ParDatum1 = DateTime.MinValue) Then EditObjectBiPrehlad.ParDatum1 = Now
            lblDatum.Text = My.Resources.BiStavKDatumuPodmienka
        End If

    End Sub

    Private Sub ViditelnostDatumovMarze()
        ' Both margin date rows follow the third check flag together.
        BLayoutControlOd.ContentVisible = EditObjectBiPrehlad.ParCheck3
        BLayoutControlDo.ContentVisible = EditObjectBiPrehlad.ParCheck3
    End Sub

    Private Sub BCheckEditAktDatum_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditAktDatum.CheckedChanged
        BeginInvoke(New DlgInvoke(AddressOf NastavParametre))
    End Sub

    Private Sub BCheckEditNapocetMarze_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNapocetMarze.CheckedChanged
        BeginInvoke(New DelegatMarza(AddressOf ViditelnostDatumovMarze))
    End Sub
End Class
