Namespace EcoSun.Win.Fenrevel
Public Class ShopPredajZodpovedny
    Inherits Fw.Win.bXtraForm

    Private Uow As EcoSun.Data.UnitOfWorkEcoSun
    Private EditObject As EcoSun.Data.tParagon
    '----------------------------------------------------------------------------------------------
    ' vstup, výstup: žiadny
    ' účel: konštruktor objektu v režime nového dokladu (nedá sa použiť!)
    '----------------------------------------------------------------------------------------------
    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
    End Sub

    '----------------------------------------------------------------------------------------------
    ' vstup, výstup: objekt-aplikácia s prihláseným používateľom a metóda validujúca zmenu údaja v 
    '                datasource objekt-formulár volajúci CRUD operácie s objektom v datasource
    ' účel: konštruktor objektu v režime načítania podľa OID alebo zadania nového záznamu
    '       v podmienke musia byť naplnené povinné polia
    '----------------------------------------------------------------------------------------------
    Public Sub New(pAplikaciaWin As Fw.Win.AplikaciaWin, _
                   pDoklad As EcoSun.Data.tParagon, _
                   pParentForm As Form)
        MyBase.New(pAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.EditObject = pDoklad
        ' The lookup list is queried in the receipt's own session, so the chosen user and the
        ' receipt share one unit of work; the receipt must not be Nothing and its session must be
        ' a UnitOfWorkEcoSun, or this cast fails.
        Me.Uow = CType(EditObject.Session, EcoSun.Data.UnitOfWorkEcoSun)
        Me.Icon = pParentForm.Icon
        ' Must run after InitializeComponent and after Uow is set, since the binding needs both
        ' the control and the session.
        InitProperties()
    End Sub
    '----------------------------------------------------------
    Private Sub InitProperties()
        Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditXpcPredavac, _
                                         "LoginMeno", _
                                         Fw.Data.DataSpolFun.XpViewPlatniUzivatelia(Uow, Nothing), _
                                         "Zodpovedny!", _
                                         {"LoginMeno", "CeleMeno"}, _
                                         EditObject, _
                                         0, _
                                         -1, _
                                         "EditValueObject")

    End Sub
    '----------------------------------------------------------
    Private Function Validacia() As Boolean
        Dim vysledok As Boolean = True

        ' The check is on the bound object, not the typed text, so an empty selection always
        ' blocks OK.
        If BLookUpEditXpcPredavac.EditValueObject Is Nothing Then
            Fw.Win.Info.Vystraha(New String() {"Predavač musí byť zadaný!"})
            BLookUpEditXpcPredavac.Select()
            vysledok = False
        End If

        Return vysledok
    End Function
    '=========================================================================================================
    '==========================================================================================================
    'Ovládacie objekty
    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click

        If Not Validacia() Then
            Return
        End If

        ' Nothing is committed here; the caller reads DialogResult and decides.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click

        Me.Close()

    End Sub

End Class
End Namespace
