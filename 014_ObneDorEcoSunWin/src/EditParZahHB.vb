' Edits the home-banking payment parameters of one object, binding text, check and lookup editors
' to its properties and showing only the layout group that matches the chosen bank's code. The
' constructor takes the edited object from the base edit form and then calls InitProperties, which
' binds the editors and, when EditMod is 0, copies the bank from a parent payment order header.
' UzNabehol stays False until the form is shown, so lookup changes during setup are ignored. After
' that, a bank change updates the object and reruns zmenaUstavu. Option Compare Text makes the
' string comparisons here case-insensitive.
Option Compare Text

Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class EditParZahHB
#Region "Premenne"
    Private EditCisHomeBank As Data.tHomeBankZahParam

    Private EuroMena As Data.tMena
    Private lXPCollectionTypBH As XPCollectionSun
    Private lXPCollectiontypfrx As XPCollectionSun
    Private lPoleMasiek() As Object
    ''' <summary>
    ''' Guard for the bank lookup handler. It is set True only in the Shown handler and is briefly
    ''' cleared while a change is processed.
    ''' </summary>
    Private UzNabehol As Boolean = False



#End Region


    Public Sub New(ByVal lEDP As EditDetailParametre)

        ' The base constructor must run first, because EditObject, EditUnitOfWork and EditMod come
        ' from it and are used below.
        MyBase.New(lEDP)

        EditCisHomeBank = EditObject

        lPoleMasiek = Data.DatoveFunkcieEcosun.dajPoleMaskHB

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        InitProperties()
    End Sub

    Private Sub InitProperties()

        EuroMena = EditUnitOfWork.FindObject(GetType(Data.tMena), CriteriaOperator.Parse("KodMeny = ?", "Eur"))


        BindXpoTextEdit(BTextEditIdHB, "IdHB")
        BindXpoTextEdit(BTextEditPopis, "Popis")

        BindXpoLookup(BLookUpEditXpcKodBanky, "LogString", New XPCollectionSun(EditUnitOfWork, GetType(Data.tBankovyUstav)),
                      "BankUstav!", {"Kod", "Nazov", "Skratka"})
        BindXpoLookup(BLookUpEditXnoMena, "KodMeny", New XPCollectionSun(EditUnitOfWork, GetType(Data.tMena)), "Mena!",
                      {"KodMeny", "Nazov"})


        BindXpoTextEdit(BTextEditSLSP_meno, "xslsp_meno")
        BindXpoTextEdit(BTextEditxslsp_stat, "xslsp_stat")
        BindXpoTextEdit(BTextEditxslsp_koosoba, "xslsp_koosoba")
        BindXpoTextEdit(BTextEditxslsp_telef, "xslsp_telef")
        BindXpoTextEdit(BTextEditxslsp_titul, "xslsp_titul")
        BindXpoCheckEdit(BCheckEditxslsp_kurz, "xslsp_kurz")
        BindXpoCheckEdit(BCheckEditxslsp_urgent, "xslsp_urgent")
        ' These radio groups are given only their start value, not a binding. The value is written
        ' back only through an EditValueChanged handler.
        BRadioGroup1xslsp_tarcha.EditValue = EditCisHomeBank.xslsp_tarcha

        BindXpoTextEdit(BTextEditxtatra_typ, "xtatra_typ")
        BindXpoTextEdit(BTextEditxtatra_priorita, "xtatra_priorita")
        BindXpoTextEdit(BTextEditxtatra_titul, "xtatra_titul")
        BindXpoTextEdit(BTextEditxtatra_sprava, "xtatra_sprava")
        BindXpoCheckEdit(BCheckEditxtatra_kluc1, "xtatra_kluc1")
        BindXpoCheckEdit(BCheckEditxtatra_kluc2, "xtatra_kluc2")
        BindXpoCheckEdit(BCheckEditxtatra_kluc3, "xtatra_kluc3")
        BindXpoCheckEdit(BCheckEditxtatra_kluc4, "xtatra_kluc4")
        BindXpoCheckEdit(BCheckEditxtatra_kluc5, "xtatra_kluc5")
        BindXpoCheckEdit(BCheckEditxtatra_kluc6, "xtatra_kluc6")
        BindXpoCheckEdit(BCheckEditxtatra_kluc7, "xtatra_kluc7")
        BRadioGroupxtatra_tarcha.EditValue = EditCisHomeBank.xtatra_tarcha


        ' When EditMod is 0 and the parent is a payment order header with a source account, the
        ' bank defaults to that account's bank.
        If EditMod = 0 Then
            If TypeOf ParentObject Is Data.tPrikazHlavicka Then
                If Not CType(ParentObject, Data.tPrikazHlavicka).BankovyUcetOdkial Is Nothing Then
                    EditCisHomeBank.BankUstav = CType(ParentObject, Data.tPrikazHlavicka).BankovyUcetOdkial.BankUstav
                End If
            End If
        End If


    End Sub

#Region "bankUstav"
    ''' <summary>
    ''' Hides both bank-specific groups and shows at most the one whose code matches. For example,
    ''' Kod "0900" shows LayoutControlGroup0900 and hides 1100. With no bank set, visibility is left
    ''' as it is.
    ''' </summary>
    Private Sub zmenaUstavu()


        Dim BankUstav As String = "????"

        If Not EditCisHomeBank.BankUstav Is Nothing Then
            BankUstav = EditCisHomeBank.BankUstav.Kod
            LayoutControlGroup1100.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlGroup0900.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            If BankUstav = "1100" Then
                LayoutControlGroup1100.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ElseIf BankUstav = "0900" Then
                LayoutControlGroup0900.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        End If


    End Sub

    Private Sub BLookUpEditXpcKodBanky_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcKodBanky.EditValueChanged

        ' The flag is cleared for the duration of the handler, so a change raised while the object
        ' updates does not run this code again. It is restored afterwards.
        If UzNabehol Then
            UzNabehol = False
            If DataSpolFun.MaHodnotu(BLookUpEditXpcKodBanky.EditValue) Then
                If Not BLookUpEditXpcKodBanky.EditValue Is Nothing Then
                    EditCisHomeBank.BankUstav = BLookUpEditXpcKodBanky.EditValue
                End If
                zmenaUstavu()
            End If
            UzNabehol = True
        End If

    End Sub

#End Region

    Private Sub EditCisHB_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Only at run time does the handler enable the guard and apply the layout for the bank
        ' already on the object.
        If Not Systemove.IsDesignMode Then
            UzNabehol = True
            zmenaUstavu()
        End If
    End Sub

    Private Sub BRadioGroup1xslsp_tarcha_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroup1xslsp_tarcha.EditValueChanged
        ' Copies the chosen debit option back to the object, because the radio group is not
        ' data-bound.
        EditCisHomeBank.xslsp_tarcha = BRadioGroup1xslsp_tarcha.EditValue
    End Sub
End Class
