' Provides the edit form for a tHotovePravo record that belongs to a tVycisleniePravo parent. The
' parameterised constructor runs InitProperties, which finds the parent and copies defaults from
' it. It then binds each control to a property of the edited object inside EditUnitOfWork. The
' Load handler reads the parent found there to lock or hide the value fields. A handler on the
' court-fee type lookup switches tariff editing on or off.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class EditHVydPravPravo

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' InitProperties runs after InitializeComponent because it binds the controls that call
    ''' creates.
    ''' </summary>
    Sub New(ByVal EDP As EditDetailParametre)

        MyBase.New(EDP)
        InitializeComponent()
        Call InitProperties()

    End Sub

    ''' <summary>
    ''' Set only by InitProperties, and the Load handler dereferences it, so it stays Nothing if the
    ''' parameterless constructor is used.
    ''' </summary>
    Dim lParentObject As tVycisleniePravo
    Private Sub InitProperties()
        ' When EditMod is 0, the date is preset to the current moment.
        If Me.EditMod = 0 Then
            editPravo.Datum = Now
        End If
        ' The parent already linked on the record takes priority, and ParentObject is the
        ' fallback.
        If editPravo.Vycislenie IsNot Nothing Then
            lParentObject = editPravo.Vycislenie
        Else
            lParentObject = CType(ParentObject, tVycisleniePravo)
        End If

        ' Stupen and DphSadzba are copied from the parent only when they are empty, so values
        ' already set on the record are kept.
        If editPravo.Stupen Is Nothing Then
            editPravo.Stupen = lParentObject.Stupen
        End If

        If editPravo.UlohaVezba IsNot Nothing Then
            Me.BLinkLabelUloha.Text = editPravo.UlohaVezba.LogString
        End If

        ' Only VAT rates whose PlatnostOd to PlatnostDo range contains the current moment are
        ' offered.
        Dim collDPHSadzba As New XPCollection(EditUnitOfWork, GetType(Data.tDphSadzba), CriteriaOperator.Parse("PlatnostOd <= ? and PlatnostDo >= ? ", Now, Now))
        If CType(Me.EditObject, Data.tHotovePravo).DphSadzba Is Nothing Then
            CType(Me.EditObject, Data.tHotovePravo).DphSadzba = lParentObject.DphSadzba
        End If

        BindXpoLookup(Me.BLookUpEditSadzbaDPH, "Percento", collDPHSadzba, "DPHSadzba!", New String() {"Percento"})

        BindXpoDateEdit(BDateEditDatum, "Datum")

        BindXpoTextEdit(Me.BCalcEditHodnota, "Hodnota")
        BindXpoTextEdit(Me.BCalcEditHodnotaSDph, "HodnotaSDph")

        BindXpoGridLookup(Me.BGridLookUpEditXnoUkon, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tNahradaPravo)), "NahradaPrav!", New String() {"Nazov"}, 0)

        BindXpoTextEdit(Me.BCalcEditTarifHodnota, "Tarifa")

        BindXpoGridLookup(Me.BGridLookUpEditXnoTypPopl, "Popis", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tTypSudnyPoplatokPravo)), "TypSudPopl!", New String() {"Popis"}, 0)

        BindXpoLookup(Me.BLookUpEditXpcStupen, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStupenPravo)), "Stupen!", New String() {"Nazov"})

        BindXpoTextEdit(Me.BTextEditPopis, "Popis")

        BindXpoCheckEdit(Me.BCheckEditNepocitat, "Nepocitat")

    End Sub

    Private Sub frmEditAdresa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadInitControls()
        Me.Text = AplikaciaData.NazovTabulky(EditUnitOfWork, EditObject.ClassInfo.ClassType, eTypSlova.Nominativ)
        ' The ProfesijnyPoplatok case locks Hodnota and Nepocitat and hides two layout items, and
        ' every other case explicitly restores them.
        If lParentObject.TypVycisleniaSpisu = eTypVycisleniaSpisu.ProfesijnyPoplatok Then
            Me.BCheckEditNepocitat.Enabled = False
            Me.BCalcEditHodnota.Enabled = False
            Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            Me.BCheckEditNepocitat.Enabled = True
            Me.BCalcEditHodnota.Enabled = True
            Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    Public Overloads Sub LoadInitControls()
        Me.BDateEditDatum.Select()
    End Sub

    Public ReadOnly Property editPravo As Data.tHotovePravo
        Get
            Return CType(EditObject, Data.tHotovePravo)
        End Get
    End Property


    ''' <summary>
    ''' Opens the linked task in its own edit window in Edit mode.
    ''' </summary>
    Private Sub BLinkLabelUloha_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabelUloha.LinkClicked
        AplikaciaWin.MainForm.SpustEditOknoEditObj(editPravo.UlohaVezba, CType(AplikaciaWin, AplikaciaWinEcoSun).DajEditUlohaTyp, AplikaciaWin, oPomocnyObjekt, Fw.Win.EditMod.Edit)
    End Sub

    Private Sub BGridLookUpEditXnoTypPopl_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoTypPopl.EditValueChanged
        ' The test uses the displayed text, in any case. Texts containing "civil" or "obchod"
        ' leave the tariff editable. Other texts disable it, and unless the text is "-", they also
        ' store the selected type and reset the tariff to 0.
        If Not ((Me.BGridLookUpEditXnoTypPopl.Text.ToLower.Contains("civil") Or Me.BGridLookUpEditXnoTypPopl.Text.ToLower.Contains("obchod"))) Then
            If Not String.Equals(Me.BGridLookUpEditXnoTypPopl.Text, "-") Then
                editPravo.TypSudPopl = CType(Me.BGridLookUpEditXnoTypPopl.EditValue, tTypSudnyPoplatokPravo)
                Me.BCalcEditTarifHodnota.Value = 0
            End If
            Me.BCalcEditTarifHodnota.Enabled = False
        Else
            Me.BCalcEditTarifHodnota.Enabled = True
        End If
    End Sub
End Class
