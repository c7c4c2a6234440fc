' Shows the case's related organizations in a checked list, each box ticked when that
' organization's VitazVK flag is set. OK copies the tick states back onto the organization
' objects, while Cancel closes without touching them.
Imports DevExpress.XtraEditors.Controls
Public Class EditTokenVitaziVK

    Private oAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin
    Private oPripad As Data.tPripad

    Public Sub New(AppWin As ObneDor.Fw.Win.AplikaciaWin, Pripad As Data.tPripad)
        InitializeComponent()
        oAplikaciaWin = AppWin
        oPripad = Pripad
    End Sub

    ''' <summary>
    ''' Clears the list first so a repeated load does not duplicate entries. Each item keeps its
    ''' organization as Value so ZmenData can write back to it later.
    ''' </summary>
    Private Sub NaplnListBox()

        Dim oItem As CheckedListBoxItem

        clbcZoznam.Items.Clear()
        For Each oSuvisiaca As Data.tSuvisiacaOrganizacia In oPripad.SuvisiaceOrganizacie
            oItem = New CheckedListBoxItem
            oItem.Value = oSuvisiaca
            ' An organization with no full name gets the resource text instead of an empty label.
            oItem.Description = If(oSuvisiaca.CelyNazov IsNot Nothing, oSuvisiaca.CelyNazov, My.Resources.Pro_uPanelTokenVitaziVK_BezOrganizacie)
            oItem.CheckState = If(oSuvisiaca.VitazVK, CheckState.Checked, CheckState.Unchecked)
            clbcZoznam.Items.Add(oItem)
        Next

    End Sub

    Private Sub ZmenData()

        Dim oSuvisiaca As Data.tSuvisiacaOrganizacia

        For Each oItem As CheckedListBoxItem In clbcZoznam.Items
            oSuvisiaca = oItem.Value
            ' Any state other than Checked, including Indeterminate, is stored as False.
            oSuvisiaca.VitazVK = If(oItem.CheckState = CheckState.Checked, True, False)
        Next

    End Sub


    Private Sub EditTokenVitaziVK_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NaplnListBox()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ZmenData()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Skips ZmenData, so ticks changed in the dialog are discarded.
    ''' </summary>
    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        Me.Close()
    End Sub


End Class
