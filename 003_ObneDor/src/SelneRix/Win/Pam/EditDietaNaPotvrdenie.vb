' Edits a tPamRocneZDDeti record: the constructor that takes EditDetailParametre binds the editors
' to its properties, and NaplnMeno and the Load and Shown handlers then adjust what is displayed.
' BTextEdit1 shows a name taken from the linked Dieta or from Meno and Priezvisko. The year of
' RocneZD decides which of the two layout groups stays visible.
Imports DevExpress.XtraLayout
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Pam
Public Class EditDietaNaPotvrdenie

    ''' <summary>
    ''' Only builds the designer components, so no editor is bound to EditObject.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' In design mode InitProperties is skipped, including its NaplnMeno call, so the editors
        ' stay unbound.
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEdit2, "KalendarneMesiace")

        BindXpoTextEdit(BCalcEdit1, "SumaDB")

        BindXpoTextEdit(BTextEditMeno, "Meno")
        BindXpoTextEdit(BTextEditPriezvisko, "Priezvisko")
        BindXpoDateEdit(BDateEditDatumNarodenia, "DatumNarodenia")
        BindXpoTextEdit(BTextEditRodneCislo, "RodneCislo")
        ' Runs after the name editors are bound, so BTextEdit1 and the visibility of the name
        ' items reflect the current Dieta. Load calls it again.
        NaplnMeno()

        ' There are two parallel sets of twelve checkboxes. BCheckEditMesNN binds to RZDdbPreMesNN
        ' and BCheckEditMesPotNN binds to DBMesNN, with the numeric suffixes matching.
        BindXpoCheckEdit(BCheckEditMes01, "RZDdbPreMes01")
        BindXpoCheckEdit(BCheckEditMes02, "RZDdbPreMes02")
        BindXpoCheckEdit(BCheckEditMes03, "RZDdbPreMes03")
        BindXpoCheckEdit(BCheckEditMes04, "RZDdbPreMes04")
        BindXpoCheckEdit(BCheckEditMes05, "RZDdbPreMes05")
        BindXpoCheckEdit(BCheckEditMes06, "RZDdbPreMes06")
        BindXpoCheckEdit(BCheckEditMes07, "RZDdbPreMes07")
        BindXpoCheckEdit(BCheckEditMes08, "RZDdbPreMes08")
        BindXpoCheckEdit(BCheckEditMes09, "RZDdbPreMes09")
        BindXpoCheckEdit(BCheckEditMes10, "RZDdbPreMes10")
        BindXpoCheckEdit(BCheckEditMes11, "RZDdbPreMes11")
        BindXpoCheckEdit(BCheckEditMes12, "RZDdbPreMes12")

        BindXpoCheckEdit(BCheckEditMesPot01, "DBMes01")
        BindXpoCheckEdit(BCheckEditMesPot02, "DBMes02")
        BindXpoCheckEdit(BCheckEditMesPot03, "DBMes03")
        BindXpoCheckEdit(BCheckEditMesPot04, "DBMes04")
        BindXpoCheckEdit(BCheckEditMesPot05, "DBMes05")
        BindXpoCheckEdit(BCheckEditMesPot06, "DBMes06")
        BindXpoCheckEdit(BCheckEditMesPot07, "DBMes07")
        BindXpoCheckEdit(BCheckEditMesPot08, "DBMes08")
        BindXpoCheckEdit(BCheckEditMesPot09, "DBMes09")
        BindXpoCheckEdit(BCheckEditMesPot10, "DBMes10")
        BindXpoCheckEdit(BCheckEditMesPot11, "DBMes11")
        BindXpoCheckEdit(BCheckEditMesPot12, "DBMes12")


    End Sub
    Private Sub EditDietaNaPotvrdenie_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        NaplnMeno()
    End Sub

    ''' <summary>
    ''' If a Dieta is linked, BTextEdit1 gets its CeleMeno and the four manual name items are
    ''' hidden. Otherwise those items are shown, and Meno and Priezvisko are joined with a space, so
    ''' "A" and "B" give "A B". If either is null or empty, BTextEdit1 keeps its previous value.
    ''' </summary>
    Private Sub NaplnMeno()
        If DirectCast(EditObject, tPamRocneZDDeti).Dieta IsNot Nothing Then
            BTextEdit1.EditValue = DirectCast(EditObject, tPamRocneZDDeti).Dieta.CeleMeno
            lciMeno.Visibility = Utils.LayoutVisibility.Never
            lciPriezvisko.Visibility = Utils.LayoutVisibility.Never
            lciDatumNarodenia.Visibility = Utils.LayoutVisibility.Never
            lciRodneCislo.Visibility = Utils.LayoutVisibility.Never

        Else
            lciMeno.Visibility = Utils.LayoutVisibility.Always
            lciPriezvisko.Visibility = Utils.LayoutVisibility.Always
            lciDatumNarodenia.Visibility = Utils.LayoutVisibility.Always
            lciRodneCislo.Visibility = Utils.LayoutVisibility.Always

            If Not String.IsNullOrEmpty(DirectCast(EditObject, tPamRocneZDDeti).Meno) _
                AndAlso Not String.IsNullOrEmpty(DirectCast(EditObject, tPamRocneZDDeti).Priezvisko) Then
                BTextEdit1.EditValue = DirectCast(EditObject, tPamRocneZDDeti).Meno + " " + DirectCast(EditObject, tPamRocneZDDeti).Priezvisko
            End If

        End If

    End Sub

    Private Sub EditDietaNaPotvrdenie_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        ' Exactly one group is hidden. UdajePreRZD is hidden when RocneZD exists and its Rok
        ' equals the integer of AppRok.Rok. A missing RocneZD or any other year hides
        ' UdajePrePotvrdenie instead.
        If DirectCast(EditObject, tPamRocneZDDeti).RocneZD IsNot Nothing AndAlso
            DirectCast(EditObject, tPamRocneZDDeti).RocneZD.Rok = EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok.ToInteger Then
            UdajePreRZD.Visibility = Utils.LayoutVisibility.Never
        Else
            UdajePrePotvrdenie.Visibility = Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Layout upgrades are handled by the shared LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
