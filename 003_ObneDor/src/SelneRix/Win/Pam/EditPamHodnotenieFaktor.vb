' Edit form for one tPamHodnotenieFaktory record. When built with parameters, it offers a rating
' lookup limited to codebook rows matching the record's Faktor and SubFaktor, and it shows both
' factors as their descriptions.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Pam
Public Class EditPamHodnotenieFaktor
    Inherits _frmEditDetail


    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        'Add any initialization after the InitializeComponent() call

        InitializeComponent()

        ' Skipped in the designer; InitProperties casts EditObject to tPamHodnotenieFaktory.
        If Not IsDesignMode Then InitProperties()
    End Sub


    Private Sub InitProperties()

        ' Enum values are passed as integers. For example, Faktor 2 with SubFaktor 5 lists only
        ' codebook rows having Faktor=2 and SubFaktor=5.
        Dim XPCis As New XPCollectionSun(EditUnitOfWork, GetType(tCisPamHodnotenie),
            DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tCisPamHodnotenie.Faktor)}=? And {NameOf(tCisPamHodnotenie.SubFaktor)}=?", CInt(CType(EditObject, tPamHodnotenieFaktory).Faktor), CInt(CType(EditObject, tPamHodnotenieFaktory).SubFaktor)))

        ' The lookup shows Nazov and offers Uroven and Nazov columns.
        BindXpoGridLookup(BGridLookUpEditXnoHodnotenie, NameOf(tCisPamHodnotenie.Nazov), XPCis, $"{NameOf(tPamHodnotenieFaktory.Hodnotenie)}!", New String() {NameOf(tCisPamHodnotenie.Uroven), NameOf(tCisPamHodnotenie.Nazov)})


        With Me
            ' Hiding new, previous and next leaves only the opened record editable.
            .BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            .UcStyriEditTlacitka1.cmdPredosly.Visible = False
            .UcStyriEditTlacitka1.cmdDalsi.Visible = False
            .BTextEditFaktor.Text = EnumHelper.GetDescription(CType(EditObject, tPamHodnotenieFaktory).Faktor)
            .BTextEditSubFaktor.Text = EnumHelper.GetDescription(CType(EditObject, tPamHodnotenieFaktory).SubFaktor)
        End With

    End Sub

End Class
End Namespace
