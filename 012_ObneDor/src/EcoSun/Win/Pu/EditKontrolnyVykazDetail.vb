' Edit form for one tKontrolnyVykazDetail record. It binds a tDphPlnenie lookup and an amount
' editor to the edited object, then sets up a child grid that opens EditDph rows. The grid's data
' area and caption depend on whether the parent VykazDPH has DodatocneDP set.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class EditKontrolnyVykazDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()

        ' This runs after InitializeComponent because it binds to designer controls and reads
        ' EditObject.
        InitProperties()
    End Sub

    Public ReadOnly Property EditObjectVykazDetail As tKontrolnyVykazDetail
        Get
            Return CType(EditObject, tKontrolnyVykazDetail)
        End Get
    End Property

    Private Sub InitProperties()
        BindXpoLookup(BLookUpEditPlnenieDPH, "Kod", New XPCollectionSun(EditUnitOfWork, GetType(tDphPlnenie)), "Definicia.DphPlnenie!", New String() {"Kod", "Popis"})

        BindXpoTextEdit(BSpinEditSuma, "Suma")


        Dim oblast As String

        ' If DodatocneDP is set, the grid reads "DphPolozkyUzavrete" under an archive caption;
        ' otherwise it reads "DphPolozky".
        If EditObjectVykazDetail.Riadok.Vykaz.VykazDPH.DodatocneDP Is Nothing Then
            oblast = "DphPolozky"
            grpDoklady.Text = "Doklady"
        Else
            oblast = "DphPolozkyUzavrete"
            grpDoklady.Text = "Doklady (archív)"
        End If

        UPanelGridDphZdroj.InitAsChildEdit(EditObject, oblast, GetType(EditDph), AplikaciaWin, True, Nothing, True)

    End Sub


    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
