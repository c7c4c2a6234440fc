' Dialog form for picking a tMelvavelOsoba person, with the candidate list filtered by the
' ClenCirkvi flag according to the event type passed in. The three-argument constructor stores the
' unit of work and the event type before InitProperties runs, because InitProperties builds the
' filter and the search source from both fields. The caller learns the choice through DialogResult
' once the form closes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.SelneRix.Data.Melvavel
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering

Namespace SelneRix.Win.Melvavel
Public Class VyberOsobu

    Public Sub New()

        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()

    End Sub

    Public editobject As Fw.Data.XPObjectObneDor
    Private oTypKazualie As EnumTypKazualie
    Private EditUnitOfWork As UnitOfWorkSelneRix

    ''' <summary>
    ''' The parameterless constructor sets neither the unit of work nor the filter, so only this
    ''' constructor gives a working person lookup.
    ''' </summary>
    Public Sub New(ByVal lapliwin As Fw.Win.AplikaciaWin, ByVal uow As UnitOfWorkSelneRix, ByVal lTypKazualie As EnumTypKazualie)
        MyBase.New(lapliwin)
        InitializeComponent()
        EditUnitOfWork = uow
        oTypKazualie = lTypKazualie
        InitProperties()
    End Sub


    Private Sub InitProperties()
        Dim lrCriteria As CriteriaOperator = Nothing
        ' Vstup lists only non-members (ClenCirkvi = False); Výstup, Konfirmácia and Odhlásenie
        ' list only members; any other value leaves lrCriteria as Nothing.
        Select Case oTypKazualie
            Case EnumTypKazualie.Vstup
                lrCriteria = CriteriaOperator.Parse("ClenCirkvi = False")
            Case EnumTypKazualie.Výstup
                lrCriteria = CriteriaOperator.Parse("ClenCirkvi = True")
            Case EnumTypKazualie.Konfirmácia
                lrCriteria = CriteriaOperator.Parse("ClenCirkvi = True ")
            Case EnumTypKazualie.Odhlásenie
                lrCriteria = CriteriaOperator.Parse("ClenCirkvi = True ")
        End Select

        Dim oCollectionSource As New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tMelvavelOsoba), lrCriteria)

        Fw.Win.SpolFun.BindImageComboBoxEditEnum(BEnumGridLookUpEditTypKazualie, GetType(EnumTypPlanKazualie), Nothing, Nothing)
        ' Shows CeleMeno as the selected text and offers surname, first name, birth date and full
        ' postal address as columns, taking rows from the filtered collection source.
        Fw.Win.SpolFun.BindSearchLookUpEdit(BSearchLookUpEditXnoDieta, "CeleMeno", oCollectionSource, "", New String() {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"}, Nothing, 0, "")

    End Sub

    Private Sub BSimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton1.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub BSimpleButtonDalsiKrok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonDalsiKrok.Click
        ' Closing with Cancel lets the caller tell this button apart from BSimpleButton1, which
        ' closes with OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
End Namespace
