' Edits one Data.tKurzovyListok record, binding Stred and Datum and choosing its currency from a
' tMena lookup. Two calculators convert an amount both ways by Stred, with a shared flag stopping
' each conversion from echoing back.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors


Public Class EditKurzovyList
    Inherits ObneDor.Fw.Win._frmEditDetail




    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub

    ''' <summary>
    ''' Needs the controls created by InitializeComponent; currencies load through EditUnitOfWork,
    ''' the edited record's unit of work.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BCalcEdit1, "Stred")
        BindXpoTextEdit(BDateEdit1, "Datum")

        Dim mena As New XPCollectionSun(EditUnitOfWork, GetType(Data.tMena))
        BindXpoLookup(BLookUpEditXpc1, "KodMeny", mena, "Mena!", New String() {"KodMeny", "Nazov"})

    End Sub


    Private Sub EditHS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' New records start at an amount of 1.
        If EditMod = Fw.Win.EditMod.InsertMod Then
            BCalcEdit2.EditValue = 1
        End If

    End Sub


    Private Sub BLookUpEditXpc1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLookUpEditXpc1.EditValueChanged
        If DataSpolFun.MaHodnotu(BLookUpEditXpc1.EditValue) Then
            Dim Mena1 As Data.tMena = BLookUpEditXpc1.EditValue
            Dim Popis As String = Mena1.Nazov
            LayoutControlItem3.Text = Mena1.KodMeny
            BTextEditPopisMeny.Text = Popis
        End If

    End Sub



    ''' <summary>
    ''' 0 when idle; a handler writing the other calculator sets it, so that calculator's change
    ''' event only resets it to 0 instead of writing back.
    ''' </summary>
    Dim menim As Integer = 0
    Private Sub BCalcEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEdit2.EditValueChanged
        If menim = 0 Then
            menim = 1
            ' With Stred 25, an amount of 2 gives 50.
            BCalcEdit3.EditValue = CDec(BCalcEdit2.EditValue) * CType(EditObject, Data.tKurzovyListok).Stred
        Else
            menim = 0
        End If
    End Sub

    Private Sub BCalcEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEdit3.EditValueChanged
        If menim = 0 Then
            menim = 2
            Dim stred As Decimal = CType(EditObject, Data.tKurzovyListok).Stred
            ' Reverse of the above: 100 with Stred 25 gives 4; a zero Stred divides by 1 to avoid
            ' division by zero.
            BCalcEdit2.EditValue = CDec(BCalcEdit3.EditValue) / IIf(stred = 0, 1, stred)
        Else
            menim = 0
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)

    End Sub
End Class
