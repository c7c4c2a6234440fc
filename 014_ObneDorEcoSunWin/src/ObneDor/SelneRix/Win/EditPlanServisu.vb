' Edits a tPlanServisu record in a detail form, binding each editor to a property of the edited
' object through base-class helpers. The parameterless constructor only builds the controls, while
' the parameterized one also binds the editors, and Load then gives new records a key.
Option Explicit On
Option Strict On
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.SelneRix.Win
Public Class EditPlanServisu

    Public Sub New()
        MyBase.New()

        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Editors are bound only outside the designer, because InitProperties queries through
    ''' EditUnitOfWork.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        Me.InitializeComponent()
        If Not Me.DesignMode Then Call InitProperties()
    End Sub

    ''' <summary>
    ''' In Pridanie mode the edited object gets a fresh Guid as its Oid, and other modes keep the
    ''' existing key.
    ''' </summary>
    Private Sub EditPlanServisu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If EditMod = Fw.Win.EditMod.Pridanie Then
            Dim pPS As tPlanServisu = CType(EditObject, tPlanServisu)

            pPS.Oid = Guid.NewGuid()
        End If
    End Sub

    Private Sub InitProperties()
        ' The lookup lists only tTypAktivity rows whose CMMS is false or null, read through the
        ' form's EditUnitOfWork.
        Dim pCriteria As New QueryHelper(New XPQuery(Of tTypAktivity)(EditUnitOfWork),
                                         CriteriaOperator.Parse("CMMS = false Or CMMS is null"),
                                         "New(Oid)", "", "")

        BindXpoGridLookupLinq(BGridLookUpEditZadanie, GetType(tTypAktivity),
                              "Nazov", pCriteria,
                              "PlanAktivita!",
                              {"Nazov", "ObrazokAktivity"}, 0)

        EditUlohaBase.PridajObrazokDoAktivity(BGridLookUpEditZadanie)

        BindXpoTextEdit(BTextEditZadanie, "Zadanie")
        BindXpoTextEdit(BDateEditPrvyServis, "PrvyServis")
        BindXpoTextEdit(BCalcEditPeriodicita, "Periodicita")
        BindXpoTextEdit(BCalcEditTrvanie, "Trvanie")

        BindImageComboBoxEditEnum(BImageComboBoxEditMierka, GetType(eMierka), "Mierka", False)

        BindXpoCheckEdit(BCheckEditKalendar, "Kalendar")

    End Sub

End Class
End Namespace
