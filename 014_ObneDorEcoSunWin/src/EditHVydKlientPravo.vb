''' <summary>
''' Edit form for one tVydavKlientPravo record, built on the framework detail-edit form. The
''' parameterized constructor passes the edit parameters to the base form, creates the controls, and
''' then InitProperties fills defaults and binds each editor to a record property through
''' EditUnitOfWork. On load, focus moves to the date editor and the caption is set from the table
''' name. Changing the TypSudPopl lookup decides whether the Tarifa editor can be edited.
''' </summary>
Public Class EditHVydKlientPravo
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub
    Private Sub InitProperties()

        ' The date is preset to now only when EditMod is 0. Other modes keep the stored date.
        If Me.EditMod = 0 Then
            editPravo.Datum = Date.Now
        End If

        Dim dPPU As ObneDor.EcoSun.Data.tVycisleniePravo = Nothing

        ' Defaults come from the record's own Vycislenie when it is set, and otherwise from
        ' ParentObject. Stupen and DphSadzba are filled only when they are still empty.
        If Me.editPravo.Vycislenie IsNot Nothing Then
            dPPU = Me.editPravo.Vycislenie
        Else
            dPPU = Me.ParentObject
        End If


        If editPravo.Stupen Is Nothing Then
            editPravo.Stupen = dPPU.Stupen
        End If

        ' The lookup offers only rates whose PlatnostOd to PlatnostDo range includes the current
        ' moment.
        Dim vcolSadzba As DevExpress.Xpo.XPCollection = New DevExpress.Xpo.XPCollection(Me.EditUnitOfWork, GetType(Data.tDphSadzba), DevExpress.Data.Filtering.CriteriaOperator.Parse("PlatnostOd <= ? and PlatnostDo >= ? ", Date.Now, Date.Now))

        If CType(Me.EditObject, Data.tVydavKlientPravo).DphSadzba Is Nothing Then
            CType(Me.EditObject, Data.tVydavKlientPravo).DphSadzba = dPPU.DphSadzba
        End If

        Me.BindXpoLookup(Me.BLookUpEditSadzbaDPH, "Percento", vcolSadzba, "DPHSadzba!", New String() {"Percento"})

        Me.BindXpoDateEdit(Me.BDateEditDatum, "Datum")

        Me.BindXpoTextEdit(Me.BCalcEditHodnota, "Hodnota")

        Me.BindXpoTextEdit(Me.BCalcEditHodnotaSDph, "HodnotaSDph")

        Me.BindXpoGridLookup(Me.BGridLookUpEditXnoUkon, "Nazov", New ObneDor.Fw.Data.XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(Data.tVydavkyPravo)), "VydavKlientPrav!", New String() {"Nazov"}, 0)
        Me.BindXpoLookup(Me.BLookUpEditXpcStupen, "Nazov", New ObneDor.Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(Data.tStupenPravo)), "Stupen!", New String() {"Nazov"})
        Me.BindXpoTextEdit(Me.BTextEditPopis, "Popis")
        Me.BindXpoTextEdit(Me.BCalcEditTarifHodnota, "Tarifa")
        Me.BindXpoGridLookup(Me.BGridLookUpEditXnoTypPopl, "Popis", New ObneDor.Fw.Data.XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(Data.tTypSudnyPoplatokPravo)), "TypSudPopl!", New String() {"Popis"}, 0)
        Me.BindXpoCheckEdit(Me.BCheckEditNepocitat, "Nepocitat")

        ' Without a linked UlohaVezba, the label keeps its designer text.
        If Me.editPravo.UlohaVezba IsNot Nothing Then
            Me.BLinkLabelUloha.Text = Me.editPravo.UlohaVezba.LogString
        End If

    End Sub
    Private Sub frmEditAdresa_Load(sender As Object, e As EventArgs) Handles Me.Load

        LoadInitControls()
        Me.Text = Me.AplikaciaData.NazovTabulky(Me.EditUnitOfWork, GetType(Data.tVydavKlientPravo), Fw.Data.eTypSlova.Typove)

    End Sub

    Public Sub LoadInitControls()

        BDateEditDatum.Select()

    End Sub

    Public ReadOnly Property editPravo As ObneDor.EcoSun.Data.tVydavKlientPravo
        Get
            Return CType(Me.EditObject, ObneDor.EcoSun.Data.tVydavKlientPravo)
        End Get
    End Property

    Private Sub BLinkLabelUloha_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabelUloha.LinkClicked

        ' Opens the linked UlohaVezba in an EditUloha window.
        Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(editPravo.UlohaVezba, GetType(EditUloha), Me.AplikaciaWin, Me.oPomocnyObjekt)

    End Sub

    Private Sub BGridLookUpEditXnoTypPopl_CheckedChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoTypPopl.EditValueChanged

        ' The check ignores case. For example, "Civilny" lowercases to "civilny", which contains
        ' "civil", so the Tarifa editor stays enabled.
        If Not BGridLookUpEditXnoTypPopl.Text.ToLower.Contains("civil") And Not BGridLookUpEditXnoTypPopl.Text.ToLower.Contains("obchod") Then

            ' With the text "-", the value is not assigned and Tarifa is not reset, but the editor
            ' is still disabled.
            If Not String.Equals(BGridLookUpEditXnoTypPopl.Text, "-") Then

                Me.editPravo.TypSudPopl = BGridLookUpEditXnoTypPopl.EditValue

                Me.BCalcEditTarifHodnota.Value = 0

            End If

            Me.BCalcEditTarifHodnota.Enabled = False

        Else

            Me.BCalcEditTarifHodnota.Enabled = True

        End If

    End Sub

End Class
