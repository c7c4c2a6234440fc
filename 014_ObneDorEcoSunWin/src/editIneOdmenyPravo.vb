' An XPO edit form for a tIneOdmenyPravo record. The constructor that takes detail parameters runs
' InitProperties outside design mode. InitProperties fills in defaults from the parent
' tVycisleniePravo and binds each control to a property of the edited object. On load, the caption
' is set from the table name and focus moves to the date field.
Imports ObneDor.EcoSun.Data

Public Class editIneOdmenyPravo

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Fw.Base.Systemove.IsDesignMode Then InitProperties()
    End Sub


    Private Sub InitProperties()
        ' Only a new record gets the current date and time, so existing records keep their stored
        ' date.
        If EditMod = Fw.Win.EditMod.eAddNew Then
            editPravo.Datum = Now
        End If
        ' The parent is the record's own Vycislenie when that is set, and otherwise the form's
        ' ParentObject; it is kept in lParentObject.
        Dim currentObj As tVycisleniePravo = Nothing

        If editPravo.Vycislenie IsNot Nothing Then
            currentObj = editPravo.Vycislenie
        Else
            currentObj = ParentObject
        End If
        lParentObject = currentObj

        If editPravo.Stupen Is Nothing Then
            editPravo.Stupen = lParentObject.Stupen
        End If


        ' The VAT rate list holds only rates valid right now, so a rate whose PlatnostDo was
        ' yesterday is left out.
        Dim sadzba As New DevExpress.Xpo.XPCollection(EditUnitOfWork, GetType(tDphSadzba), DevExpress.Data.Filtering.CriteriaOperator.Parse("PlatnostOd <= ? and PlatnostDo >= ? ", Now, Now))

        ' The parent's VAT rate is copied only when none is set, so an edited record keeps its
        ' chosen rate.
        If CType(EditObject, tIneOdmenyPravo).DphSadzba Is Nothing Then CType(EditObject, tIneOdmenyPravo).DphSadzba = currentObj.DphSadzba

        BindXpoLookup(BLookUpEditSadzbaDPH, "Percento", sadzba, "DPHSadzba!", "Percento")

        BindXpoDateEdit(BDateEditDatum, "Datum")
        BindXpoGridLookup(BGridLookUpEditXnoUkon, "Nazov", New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(tIneOdmenyCisPravo)), "CiselOdmien!", New String() {"Nazov", "Popis", "NavrhHodnota"}, 0)
        BindXpoLookup(BLookUpEditXpcStupen, "Nazov", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tStupenPravo)), "Stupen!", "Nazov")
        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoTextEdit(BCalcEditHodnota, "Hodnota")
        BindXpoTextEdit(BCalcEditHodnotaSDph, "HodnotaSDph")
        BindXpoTextEdit(BMemoEditRozpis, "Rozpis")
        BindImageComboBoxEditEnum(BLookUpEditTypOdmeny, GetType(eTypOdmeny), "typOdmeny", False)
        BindXpoCheckEdit(BCheckEditNepocitat, "Nepocitat")


        ' The link shows the task's LogString only when a task is linked; clicking it opens that
        ' task in its own editor.
        If editPravo.UlohaVezba IsNot Nothing Then BLinkLabelUloha.Text = editPravo.UlohaVezba.LogString
    End Sub


    Private lParentObject As tVycisleniePravo

    Private Sub BLinkLabelUloha_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabelUloha.LinkClicked
        Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(editPravo.UlohaVezba, CType(AplikaciaWin, AplikaciaWinEcoSun).DajEditUlohaTyp(), AplikaciaWin, oPomocnyObjekt, Fw.Win.EditMod.eEditParovyList)
    End Sub

    Private Sub frmEditAdresa_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Fw.Base.Systemove.IsDesignMode Then
            LoadInitControls()
            Me.Text = AplikaciaData.NazovTabulky(EditUnitOfWork, EditObject.ClassInfo.ClassType, Fw.Data.eTypSlova.eJednotka)
        End If
    End Sub

    Public Sub LoadInitControls()
        BDateEditDatum.Select()
    End Sub


#Region " Xpo Edit Object Property "
    ''' <summary>
    ''' Gives typed access to EditObject as tIneOdmenyPravo.
    ''' </summary>
    Public ReadOnly Property editPravo() As tIneOdmenyPravo
        Get
            Return EditObject
        End Get
    End Property

#End Region
End Class
