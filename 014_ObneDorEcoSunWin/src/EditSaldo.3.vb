' Adapts the balance edit form to the record being edited. On load, it shows the foreign-currency
' layout group and its item only when EdittSaldo.CudziaMena is true, and moves the bold
' group-title font between the domestic and foreign-currency groups. It then sets UzNabehol. When
' a saved layout from version "3" is upgraded, a hidden penalty checkbox item is put back into
' view. The bank account Search button runs an IBAN check, and the annual-instalment checkbox
' toggles the instalment-month editor.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Partial Public Class EditSaldo
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region "Designer"

#End Region

    Private Sub EditSaldo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Systemove.IsDesignMode Then
            Exit Sub
        End If

        If EdittSaldo.CudziaMena Then
            ' If Mena is Nothing, the ?. yields Nothing, and & treats that as an empty string, so
            ' the title is just "Cudzia mena ".
            Me.LayoutControlGroup6.Text = "Cudzia mena " & EdittSaldo.Mena?.KodMeny
            Me.LayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.LayoutControlGroup6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' Only one of the two group headers uses its appearance font at a time, so the active
            ' currency group stands out.
            Me.LayoutControlGroupDomMena.AppearanceGroup.Options.UseFont = False
            Me.LayoutControlGroup6.AppearanceGroup.Options.UseFont = True
        Else
            Me.LayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlGroup6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlGroupDomMena.AppearanceGroup.Options.UseFont = True
            Me.LayoutControlGroup6.AppearanceGroup.Options.UseFont = False
        End If
        Me.UzNabehol = True
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Only layouts saved as version "3" are migrated item by item. Every other previous
        ' version falls back to the base reset.
        If e.PreviousVersion = "3" Then
            If Me.LayoutControlItemNepocitatPenale.IsHidden Then
                If Me.LayoutControlItemNedavatDoPrikazu.IsHidden Then
                    ' When NedavatDoPrikazu is hidden too, there is no visible neighbour to anchor
                    ' to, so the item is restored into LayoutControlGroup1.
                    Me.LayoutControlItemNepocitatPenale.RestoreFromCustomization(Me.LayoutControlGroup1)
                Else
                    Me.LayoutControlItemNepocitatPenale.RestoreFromCustomization(Me.LayoutControlItemNedavatDoPrikazu, DevExpress.XtraLayout.Utils.InsertType.Right)
                End If
            End If
        Else
            MyBase.LayoutUpgradeReset(sender, e)
        End If
    End Sub

    Private Sub BLookUpEditXpcBankUcet_Properties_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BLookUpEditXpcBankUcet.ButtonClick
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Search Then
            ' The ?. operators pass Nothing for ICDPH or IBAN when the organization or bank
            ' account is missing.
            SpolFunES.KontrolaIbanNaFS(EdittSaldo.Organizacia?.ICDPH, EdittSaldo.BankovyUcet?.IBAN)
        End If
    End Sub

    Private Sub BCheckEditRocnaSplatka_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditRocnaSplatka.CheckedChanged
        NastavViditelnostMesiacaSplatky()
    End Sub

    Private Sub NastavViditelnostMesiacaSplatky()
        If EdittSaldo.RocnaSplatka Then
            ' ContentVisible hides only the editor, not the whole layout item.
            Me.layMesiacSplatky.ContentVisible = True
        Else
            Me.layMesiacSplatky.ContentVisible = False
        End If
    End Sub
End Class
