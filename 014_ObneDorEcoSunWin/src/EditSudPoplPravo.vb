' Edits a tSudnyPoplatokPravo record on a form built on an EditDetailParametre-based base class.
' The parameterised constructor fills in defaults and binds every editor to a property of the
' record through EditUnitOfWork. The defaults come from the current time and from the parent
' tVycisleniePravo. When the form loads, focus goes to the date editor. Choosing a fee type
' decides whether the tariff field can be edited.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class EditSudPoplPravo


#Region "Konštruktory"
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' InitProperties must run after InitializeComponent, because it binds the controls that
        ' InitializeComponent creates.
        Call InitProperties()
    End Sub

#End Region


#Region "Properties,Metody"
    Private Sub InitProperties()

        ' Only new records get the current time; existing records keep their stored date.
        If EditMod = EditMod.EmNew Then
            editPravo.Datum = Now
        End If

        ' ParentObject must be a tVycisleniePravo here, or the cast throws.
        If editPravo.Stupen Is Nothing Then editPravo.Stupen = CType(ParentObject, tVycisleniePravo).Stupen

        Call BindXpoDateEdit(BDateEditDatum, "Datum")
        Call BindXpoTextEdit(BCalcEditHodnota, "Poplatok")
        Call BindXpoTextEdit(BCalcEditHodnotaSDph, "PoplatokSDph")
        Call BindXpoTextEdit(BCalcEditTarifHodnota, "Tarifa")
        Call BindXpoTextEdit(BTextEditPopis, "Popis")
        ' GridLook
        Call BindXpoGridLookup(BGridLookUpEditXnoUkon, "Popis", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tTypSudnyPoplatokPravo)), "TypSudPopl!", New String() {"Popis"}, 0)

        Call BindXpoLookup(Me.BLookUpEditXpcStupen, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStupenPravo)), "Stupen!", New String() {"Nazov"})
        Call BindXpoCheckEdit(BCheckEditNepocitat, "Nepocitat")

        ' Offers only the rates whose validity range includes the current moment, with both ends
        ' inclusive.
        Dim listPlatnost As New DevExpress.Xpo.XPCollection(EditUnitOfWork, GetType(tDphSadzba), DevExpress.Data.Filtering.CriteriaOperator.Parse("PlatnostOd <= ? and PlatnostDo >= ? ", Now, Now))
        ' The default is set before binding so that the lookup opens showing the parent's rate.
        If editPravo.DphSadzba Is Nothing Then editPravo.DphSadzba = CType(ParentObject, tVycisleniePravo).DphSadzba
        Call BindXpoLookup(BLookUpEditSadzbaDPH, "Percento", listPlatnost, "DPHSadzba!", New String() {"Percento"})

    End Sub
    Private Sub frmEditAdresa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call LoadInitControls()
    End Sub

    Sub LoadInitControls()
        BDateEditDatum.Select()
    End Sub


    Public ReadOnly Property editPravo() As tSudnyPoplatokPravo
        Get
            Return CType(EditObject, tSudnyPoplatokPravo)
        End Get
    End Property

#End Region


    Private Sub BGridLookUpEditXnoUkon_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoUkon.EditValueChanged
        ' Example: the text "Civilné" lowercases to contain "civil", so the tariff stays editable;
        ' any other type disables it.
        If Not BGridLookUpEditXnoUkon.Text.ToLower.Contains("civil") And Not BGridLookUpEditXnoUkon.Text.ToLower.Contains("obchod") Then
            ' Selecting "-" skips assigning the type and zeroing the tariff, but the tariff field
            ' is still disabled.
            If Not String.Equals(BGridLookUpEditXnoUkon.Text, "-") Then
                editPravo.TypSudPopl = CType(BGridLookUpEditXnoUkon.EditValue, tTypSudnyPoplatokPravo)
                BCalcEditTarifHodnota.Value = 0
            End If
            BCalcEditTarifHodnota.Enabled = False
        Else
            BCalcEditTarifHodnota.Enabled = True
        End If
    End Sub
End Class
