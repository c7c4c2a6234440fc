' Shows cash journal records limited to three movement columns, in a parent grid with a child
' panel for their "Rozuctovanie" member, both set up when the form loads.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class GridPenaznyDennikPolSocialnyFond
    Inherits bXtraFormEcoSun

    Private PDCol As XPServerCollectionSourceSun
    Private UPanelGridPokDokPol As uPanelGridPenaznyDennik

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub GridPokDok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UrobNadpisRot("Sociálny fond položky", True)
        Dim uowPom As New UnitOfWorkEcoSun(AplikaciaData)

        ' Only rows whose PohybClenenie.StlpecPohybu matches one of the three eJUpohyb values
        ' pass, and this criterion is set before InitAsParent receives the collection.
        UPanelGridPokDok.FixCriteria = CriteriaOperator.Parse("PohybClenenie.StlpecPohybu=? OR PohybClenenie.StlpecPohybu=? OR PohybClenenie.StlpecPohybu=?", eJUpohyb.FO_Zakladny_fond_za_patricny_rok, eJUpohyb.FO_Socialny_fond_vyuziti_vo_vlastnej_rezii, eJUpohyb.FO_Socialny_fond_vyuziti_s_DPS)
        ' The collection reads tPenaznyDennik through the unit of work created above.
        PDCol = New XPServerCollectionSourceSun(uowPom, GetType(tPenaznyDennik))
        UPanelGridPokDok.InitAsParent(PDCol, GetType(EditPenaznyDennik), AplikaciaWin, False, False)
        ' Runs after InitAsParent because it is handed the already initialized parent panel.
        UPanelGridRozuctovanie.InitAsChildPanel(UPanelGridPokDok, "Rozuctovanie", GetType(EditPenaznyDennik), AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
