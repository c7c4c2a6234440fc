' Edits one tHodinaPravo record in a data-bound form. The parameterised constructor builds the
' controls and then calls InitProperties. InitProperties fills defaults on the edited object and
' binds each editor to a property through the EditUnitOfWork. Missing Stupen and VAT rate values
' are inherited from a tVycisleniePravo. On load the form focuses the date field and takes its
' caption from the table name, and the task link opens the related task in its own editor.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Public Class EditOZaPolHodPravo
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()

        ' Runs after InitializeComponent because it binds controls that the designer code creates.
        InitProperties()

    End Sub


    Private Sub InitProperties()

        If EditMod = EditMod.emNovy Then
            editPravo.Datum = Now
        End If

        ' Defaults come from the record's own Vycislenie if it has one, otherwise from the form's
        ' ParentObject cast to tVycisleniePravo.
        Dim pVycislenie As tVycisleniePravo = Nothing
        If editPravo.Vycislenie IsNot Nothing Then
            pVycislenie = editPravo.Vycislenie
        Else
            pVycislenie = DirectCast(ParentObject, tVycisleniePravo)
        End If

        If editPravo.UlohaVezba IsNot Nothing Then
            BLinkLabelUloha.Text = editPravo.UlohaVezba.LogString
        End If

        ' Stupen is only filled when empty, so an existing record keeps its stored value.
        If editPravo.Stupen Is Nothing Then
            editPravo.Stupen = pVycislenie.Stupen
        End If

        BindXpoDateEdit(BDateEditDatum, NameOf(tHodinaPravo.Datum))
        BindXpoTextEdit(BCalcEditHodnota, NameOf(tHodinaPravo.UkonHodinPravDec))
        BindXpoTextEdit(BCalcEditPocZacHod, NameOf(tHodinaPravo.PocetZacHod))
        BindXpoTextEdit(BCalcEditPocZacMin, NameOf(tHodinaPravo.PocetZacMin))
        BindXpoTextEdit(BCalcEditSum, NameOf(tHodinaPravo.Hodnota))
        BindXpoTextEdit(BCalcEditSumSDph, NameOf(tHodinaPravo.HodnotaSDph))

        ' Only VAT rates valid at this moment are offered, with both bounds inclusive; a rate
        ' whose PlatnostDo was yesterday is left out.
        Dim SadzbyDph = New XPCollection(EditUnitOfWork, GetType(tDphSadzba), CriteriaOperator.Parse("PlatnostOd <= ? and PlatnostDo >= ? ", Now, Now))

        ' The inherited rate is set before the lookup is bound, so the lookup opens showing it.
        If DirectCast(EditObject, tHodinaPravo).DphSadzba Is Nothing Then
            DirectCast(EditObject, tHodinaPravo).DphSadzba = pVycislenie.DphSadzba
        End If
        BindXpoLookup(BLookUpEditSadzbaDPH, NameOf(tDphSadzba.Percento), SadzbyDph, "DPHSadzba!", New String() {NameOf(tDphSadzba.Percento)})

        BindXpoGridLookup(BGridLookUpEditXnoUkon, NameOf(tUkonHodinPravo.Nazov), New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tUkonHodinPravo)), "UkonHodinPrav!",
                          New String() {NameOf(tUkonHodinPravo.Nazov)})


        BindXpoLookup(BLookUpEditXpcStupen, NameOf(tStupenPravo.Nazov), New XPCollectionSun(EditUnitOfWork, GetType(tStupenPravo)),
                      "Stupen!", New String() {NameOf(tStupenPravo.Nazov)})

        BindXpoLookup(BLookUpEditXpcKonPrav, tUzivatel.Fields.LoginMeno.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)),
                      "KonajuciPravnik!", New String() {tUzivatel.Fields.LoginMeno.PropertyName})

        BindXpoTextEdit(BTextEditPopis, NameOf(tHodinaPravo.Popis))

        BindXpoCheckEdit(BCheckEditNepocitat, NameOf(tHodinaPravo.Nepocitat))

    End Sub

    Private Sub frmEditAdresa_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadInitControls()

        Text = AplikaciaData.NazovTabulky(EditUnitOfWork, GetType(tHodinaPravo))
    End Sub
    Public Sub LoadInitControls()
        Me.BDateEditDatum.Select()
    End Sub

    Public ReadOnly Property editPravo As tHodinaPravo
        Get
            Return DirectCast(EditObject, tHodinaPravo)
        End Get

    End Property

    ''' <summary>
    ''' Opens the linked task (UlohaVezba) in an EditUloha window.
    ''' </summary>
    Private Sub BLinkLabelUloha_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabelUloha.LinkClicked
        MainForm.SpustEditOknoEditObj(editPravo.UlohaVezba, GetType(EditUloha), AplikaciaWin, oPomocnyObjekt)
    End Sub
End Class
