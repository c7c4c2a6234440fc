' Fills a form's filter controls from XPO queries over asset data and shows, hides or enables its
' layout items depending on the parent index of the selected tree node and on two period-mode
' check boxes. On Load, outside design mode, InitValues loads the checked combo boxes once.
' PoShowGroup extends the base version: it applies the per-index visibility rules and then runs
' the two period-visibility helpers. Check-state and edit-value events re-run the same helpers or
' rebuild the caption of the discarded-asset check box, so the caption follows the chosen period
' and year.
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class TlacakPuMajetok
    Inherits TlacakSelneRix

#Region "ListOf..."
    Public Function GetListOfSkupina(Uctovna As Boolean) As DevExpress.XtraEditors.Controls.CheckedListBoxItem()
        ' Either branch selects each movement's group value as text, with distinct applied before
        ' ordering, so each group shows up once however many movements use it.
        Dim skupiny = If(Not Uctovna,
                         (From p In New XPQuery(Of tPohybMajetok)(Uow) Where p.UctovnaSkupina IsNot Nothing Select New With {.OdpisovaSkupina = p.UctovnaSkupina.OdpisovaSkupina.ToString}).Distinct,
                         (From p In New XPQuery(Of tPohybMajetok)(Uow) Where p.UctovnaSkupina IsNot Nothing Select New With {.OdpisovaSkupina = p.UctovnaSkupina.OdpisovaSkupina.ToString}).Distinct)
        Dim ret = skupiny.OrderBy(Function(S) S.OdpisovaSkupina).ToArray

        ' The group text serves as both the item value and its caption.
        Return ret.Select(Function(s) New DevExpress.XtraEditors.Controls.CheckedListBoxItem(s.OdpisovaSkupina, s.OdpisovaSkupina)).ToArray
    End Function

    Public Function GetListOfUcet() As DevExpress.XtraEditors.Controls.CheckedListBoxItem()
        ' Rows with a null or empty account number are left out of the query, then distinct
        ' Oid/Ucet pairs are sorted by account number.
        Dim ret = (From om In New XPQuery(Of tOdpisovanyMajetok)(Uow) Where Not String.IsNullOrEmpty(om.UcetMajetku.Ucet)
                   Select New With {om.UcetMajetku.Oid, om.UcetMajetku.Ucet}).Distinct.OrderBy(Function(u) u.Ucet).ToArray
        ' The literal uses the same member names in the same order as the query projection, so it
        ' has the same anonymous type as the array elements; it pairs Guid.Empty with the caption
        ' "Prázdne".
        Call ret.Add(New With {.Oid = Guid.Empty, .Ucet = "Prázdne"})
        Return ret.Select(Function(u) New DevExpress.XtraEditors.Controls.CheckedListBoxItem(u.Oid, u.Ucet)).ToArray
    End Function

    Public Function GetListOfKategoria() As DevExpress.XtraEditors.Controls.CheckedListBoxItem()
        ' Only assets with a first category set are queried; the distinct Oid/Nazov pairs are
        ' sorted by name.
        Dim ret = (From om In New XPQuery(Of tOdpisovanyMajetok)(Uow) Where om.Kategoria1 IsNot Nothing
                   Select New With {om.Kategoria1.Oid, om.Kategoria1.Nazov}).Distinct.OrderBy(Function(u) u.Nazov).ToArray
        Call ret.Add(New With {.Oid = Guid.Empty, .Nazov = "Prázdne"})
        Return ret.Select(Function(u) New DevExpress.XtraEditors.Controls.CheckedListBoxItem(u.Oid, u.Nazov)).ToArray
    End Function

#End Region

#Region "TreeData"
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()

        Dim ShowObdobieMajetku As DevExpress.XtraLayout.Utils.LayoutVisibility

        ' Only parent indexes 904 and 912 show the yearly group; every other index hides it.
        If {904, 912}.Contains(oTlacakTree.ParentIndex) Then
            ShowObdobieMajetku = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            ShowObdobieMajetku = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        NastavViditelnostRozsahov()
        NastavViditelnostJednehoObdobia()

        LayoutGroupRocne.Visibility = ShowObdobieMajetku
        ' Sets the period group to the opposite of the yearly group, since LayoutVisibility.Always
        ' is 0 and Never is 1: Always gives |0 - 1| = 1 (Never), and Never gives |1 - 1| = 0
        ' (Always).
        LayoutGroupObdobie.Visibility = Math.Abs(CInt(ShowObdobieMajetku) - 1)

        LayoutZahrnutVyradenyMajetok.ContentVisible = Not {905, 906}.Contains(oTlacakTree.ParentIndex)

        ' Radio items 1 and 2 are enabled only for indexes 903 and 904; item 0 is not touched
        ' here.
        BRadioGroupData.Properties.Items(1).Enabled = {903, 904}.Contains(oTlacakTree.ParentIndex)
        BRadioGroupData.Properties.Items(2).Enabled = {903, 904}.Contains(oTlacakTree.ParentIndex)

        ' Index 912 hides both the group and the account filters.
        BLayoutControlItemSkupina.Visibility = If({912}.Contains(oTlacakTree.ParentIndex), DevExpress.XtraLayout.Utils.LayoutVisibility.Never, DevExpress.XtraLayout.Utils.LayoutVisibility.Always)
        BLayoutControlItemUcet.Visibility = If({912}.Contains(oTlacakTree.ParentIndex), DevExpress.XtraLayout.Utils.LayoutVisibility.Never, DevExpress.XtraLayout.Utils.LayoutVisibility.Always)
    End Sub

    Private Sub NastavaObdobia(control As bLookUpEdit)

        control.Properties.DataSource = DajZoznamObdobi()

    End Sub

    Private Sub NastavZoznamRokov(control As bLookUpEdit)

        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            ' For calendar years, every depreciated asset record is loaded into memory and passed
            ' to DajZoznamRokov to build the year list.
            Dim zoznam As List(Of tOdpisovanyMajetok) = New XPQuery(Of tOdpisovanyMajetok)(Uow).ToList
            control.Properties.DataSource = DajZoznamRokov(zoznam)
        Else
            ' For other fiscal years, the main years are sorted by start, bound by Rok and shown
            ' by PopisRoku.
            control.Properties.DataSource = Uow.AplikaciaData.ROTDict.HlavneRoky.Values.OrderBy(Function(x) x.RokuZaciatok).ToList
            control.Properties.ValueMember = "Rok"
            control.Properties.DisplayMember = "PopisRoku"
        End If

    End Sub
#End Region

    Private Sub NastavViditelnostRozsahov()
        ' Checking the range mode clears the single-period mode, and the CheckedChanged handlers
        ' below keep the two boxes opposite to each other.
        If EditVRozsahuObdobi.Checked Then
            EditZaJednoObdobie.Checked = False

            Select Case oTlacakTree.ParentIndex
                Case 901, 903
                    ' For indexes 901 and 903 the caption takes the form "from-to/year", built
                    ' from the current editor texts.
                    EditZahrnutVyradenyMajetok.Text = "Zahrnúť vyradený majetok " & EditVyberObdobieOd.Text & "-" & EditVyberObdobieDo.Text & "/" & EditRokObdobi.Text
            End Select
        End If

        LayoutVyberObdobieOd.ContentVisible = EditVRozsahuObdobi.Checked
        LayoutVyberObdobieDo.ContentVisible = EditVRozsahuObdobi.Checked
        LayoutRokObdobi.ContentVisible = EditVRozsahuObdobi.Checked

    End Sub

    Private Sub NastavViditelnostJednehoObdobia()

        ' Does the same as the range helper for the single-period mode; 903 writes "v" and 901
        ' writes "k" before the period.
        If EditZaJednoObdobie.Checked Then
            EditVRozsahuObdobi.Checked = False

            Select Case oTlacakTree.ParentIndex
                Case 903
                    EditZahrnutVyradenyMajetok.Text = "Zahrnúť vyradený majetok v " & EditVyberZaJednoObdobie.Text & "/" & EditRokObdobia.Text
                Case 901
                    EditZahrnutVyradenyMajetok.Text = "Zahrnúť vyradený majetok k " & EditVyberZaJednoObdobie.Text & "/" & EditRokObdobia.Text
            End Select
        End If

        LayoutVyberZaJednoObdobie.ContentVisible = EditZaJednoObdobie.Checked
        LayoutRokObdobia.ContentVisible = EditZaJednoObdobie.Checked
    End Sub

#Region "ViewEvents"

    Private Sub InitValues()
        ' Adds list items on every call, so this is meant to run once, from Load.
        Me.BCheckedComboBoxEditHs.Properties.Items.AddRange(GetListOfHS())

        ' The group list is filled for accounting mode, and otherwise only for index 904.
        If JeUctovne() Then
            BCheckedComboBoxEditSkupina.Properties.Items.AddRange(GetListOfSkupina(True))
        Else
            If oTlacakTree.ParentIndex = 904 Then
                BCheckedComboBoxEditSkupina.Properties.Items.AddRange(GetListOfSkupina(False))
            End If
        End If
        BCheckedComboBoxEditUcet.Properties.Items.AddRange(GetListOfUcet())
        BCheckedComboBoxEditKategoria1.Properties.Items.AddRange(GetListOfKategoria())

        ' Selects the first data option when nothing is selected yet.
        If Me.BRadioGroupData.SelectedIndex = -1 Then
            Me.BRadioGroupData.SelectedIndex = 0
        End If

    End Sub

    Private Sub EditVRozsahuObdobi_CheckStateChanged(sender As Object, e As EventArgs) Handles EditVRozsahuObdobi.CheckStateChanged
        NastavViditelnostRozsahov()
    End Sub

    Private Sub EditZaJednoObdobie_CheckStateChanged(sender As Object, e As EventArgs) Handles EditZaJednoObdobie.CheckStateChanged
        NastavViditelnostJednehoObdobia()
    End Sub

    ''' <summary>
    ''' Handles changes to both the end period and the year, rebuilding the range caption for
    ''' indexes 901 and 903.
    ''' </summary>
    Private Sub EditVyberObdobieDo_EditValueChanged(sender As Object, e As EventArgs) Handles EditVyberObdobieDo.EditValueChanged, EditRokObdobi.EditValueChanged
        Select Case oTlacakTree.ParentIndex
            Case 901, 903
                EditZahrnutVyradenyMajetok.Text = "Zahrnúť vyradený majetok " & EditVyberObdobieOd.Text & "-" & EditVyberObdobieDo.Text & "/" & EditRokObdobi.Text
        End Select
    End Sub

    Private Sub EditVyberZaJednoObdobie_EditValueChanged(sender As Object, e As EventArgs) Handles EditVyberZaJednoObdobie.EditValueChanged
        Select Case oTlacakTree.ParentIndex
            Case 903
                EditZahrnutVyradenyMajetok.Text = "Zahrnúť vyradený majetok v " & EditVyberZaJednoObdobie.Text & "/" & EditRokObdobia.Text
        End Select
    End Sub

    ''' <summary>
    ''' These two handlers keep the single-period and range check boxes opposite to each other.
    ''' </summary>
    Private Sub EditZaJednoObdobie_CheckedChanged(sender As Object, e As EventArgs) Handles EditZaJednoObdobie.CheckedChanged
        EditVRozsahuObdobi.Checked = Not EditZaJednoObdobie.Checked
    End Sub

    Private Sub EditVRozsahuObdobi_CheckedChanged(sender As Object, e As EventArgs) Handles EditVRozsahuObdobi.CheckedChanged
        EditZaJednoObdobie.Checked = Not EditVRozsahuObdobi.Checked
    End Sub

    Private Sub TlacakPuMajetok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' InitValues is skipped in the designer because it runs database queries through Uow.
        If Not DesignMode Then
            InitValues()
        End If
    End Sub

#End Region

End Class
End Namespace
