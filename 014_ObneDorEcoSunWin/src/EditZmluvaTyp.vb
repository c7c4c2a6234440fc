' Edit form for a contract type: it binds the form's controls to the edited object's name, due
' days, billing period, invoice document type and number mask. Whenever the mask has a value,
' after loading or when the form is shown, it is copied into the object and the lowest and highest
' numbers it allows are displayed.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting
Public Class EditZmluvaTyp
    Public ReadOnly Property oTyp As tZmluvaTyp
        Get
            ' CType throws if EditObject is not a tZmluvaTyp.
            Return CType(EditObject, tZmluvaTyp)
        End Get
    End Property
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        InitProperties()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        InitProperties()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BCalcEditDobaSplatnosti, "DobaSplatnostiFa")

        BindImageComboBoxEditEnum(BImageComboBoxEditFaktObdobie, GetType(eFakturacneObdobie), "FakturacneObdobie", False)
        ' Offers only document types with movement type VE whose Neplatny flag is null or False.
        BindXpoLookupViewGuid(BLookUpEditXpcTypFa, "KodNazov", GetView(Of tDokladTyp)(CriteriaOperator.Parse("TypPohybu.Tpoh=? and (isnull(Neplatny) OR Neplatny = False)", eTpoh.VE), Nothing),
                           "TypDokladuFA", {"KodNazov"}, 0)

        BindXpoTextEdit(BTextEditMaska, "Maska")

    End Sub
    Private Sub BTextEditMaska_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditMaska.EditValueChanged
        ' Skips edits raised during loading; the Shown handler does the first calculation instead.
        If Loaded = False Then Return
        NastavCislaPodlaMasky()
    End Sub
    Private Sub NastavCislaPodlaMasky()

        ' With an empty mask, Maska and both number fields keep their previous values.
        If DataSpolFun.MaHodnotu(BTextEditMaska.EditValue) Then
            oTyp.Maska = BTextEditMaska.EditValue.ToString
            ' Both bounds are calculated from the current date and time.
            BCalcEditOd.EditValue = oTyp.MinCisloPodlaMasky(Now)
            BCalcEditDo.EditValue = oTyp.MaxCisloPodlaMasky(Now)

        End If


    End Sub

    Private Sub EditZmluvaTyp_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown

        NastavCislaPodlaMasky()

    End Sub
End Class
