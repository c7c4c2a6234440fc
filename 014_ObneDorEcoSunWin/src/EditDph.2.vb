' Keeps the EditObjectDPH amounts and dates in step while the form is edited. Changing the Zaklad
' or Dph editor after loading schedules a copy of that value into its dependent fields. The
' ManualneUpravene checkbox controls whether the two date editors can be changed.
Imports ObneDor.Fw.Win

Partial Public Class EditDph
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Delegate Sub InvokeDelegate()

    Private Sub BCalcEditZaklad_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditZaklad.EditValueChanged

        If Loaded Then
            Try
                ' BeginInvoke runs the copy after this event handler returns, and any exception
                ' from queuing it is ignored.
                BeginInvoke(New InvokeDelegate(AddressOf PrepisZaklady))
            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub PrepisZaklady()

        ' Commits the pending binding edit so that Zaklad holds the value just entered before it
        ' is copied.
        Me.BindingContext(EditCollection).EndCurrentEdit()

        EditObjectDPH.ZakladVykaz = EditObjectDPH.Zaklad
        EditObjectDPH.ZakladPredOdpoctom = EditObjectDPH.Zaklad

    End Sub

    Private Sub BCalcEditDPH_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditDPH.EditValueChanged

        If Loaded Then
            Try
                BeginInvoke(New InvokeDelegate(AddressOf PrepisDPH))
            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub PrepisDPH()

        Me.BindingContext(EditCollection).EndCurrentEdit()

        ' The same Dph value overwrites all three dependent fields.
        EditObjectDPH.DphVykaz = EditObjectDPH.Dph
        EditObjectDPH.DphVykazKV = EditObjectDPH.Dph
        EditObjectDPH.DphPredOdpoctom = EditObjectDPH.Dph

    End Sub


    Private Sub EditDph_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

        ' The null-conditional call skips disposal when DateEdit was never created.
        DateEdit?.Dispose()

    End Sub

    Private Sub BCheckEditManualnaUprava_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditManualnaUprava.CheckedChanged

        NastavManualnaUprava()

    End Sub

    Private Sub NastavManualnaUprava()

        ' The dates can be edited only while ManualneUpravene is true.
        BDateEditDatumVykaz.ReadOnly = (Not EditObjectDPH.ManualneUpravene)
        BDateEditDatumKV.ReadOnly = (Not EditObjectDPH.ManualneUpravene)

    End Sub

    Private Sub BCheckEditManualnaUprava_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles BCheckEditManualnaUprava.EditValueChanging

        ' Only unchecking asks for confirmation, and declining sets Cancel so the box stays
        ' checked.
        If CBool(e.OldValue) And (Not CBool(e.NewValue)) Then
            If Not Info.Yn(New String() _
                {"Dátumy v tabuľke DPH sa nastavia podľa dátumov na hlavičke dokladu",
                "Pokračovať?"}) Then
                e.Cancel = True
                Return
            End If

        End If

    End Sub
End Class
