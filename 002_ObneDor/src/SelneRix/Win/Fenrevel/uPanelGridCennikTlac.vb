' Prints the price list shown in the grid. Tlac asks for confirmation when the grid is large, then
' opens a modal print dialog over a nested print object. That object's NaplnZoznam registers a
' single price-list report row.
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
Partial Public Class uPanelGridCennikTlac
    Inherits uPanelGrid
    Public Sub New()
        ' Toto volanie je nevyhnutné pre Windows Form Designer.
        InitializeComponent()

        ' Umiestnite sem akékoľvek inicializačné úlohy používajúce funkciu InitializeComponent().

    End Sub

#Region "Tlacove zostavy"

    Public Overrides Sub Tlac(cimTlacim As Integer)
        ' The check counts grid rows: at 1001 rows or more the user is asked first, and answering
        ' no ends Tlac before any print object is built.
        If GridView.RowCount > 1000 Then
            If Not Info.Yn("Cenník bude mať viac ako 1000 riadkov, pokračovať?") Then Return
        End If
        Dim lTP As New TlacakParametreSelneRix(Me, oAplikaciaWin)

        ' The 303 passed here as kohoRozbalit matches the number given to the report row in
        ' NaplnZoznam, so change both together.
        Dim lKT As New TlacakObjektCennik(lTP, 303, "", oAplikaciaWin)
        Dim lTF As New TlacakForm(oAplikaciaWin, lKT, True)
        lTF.NeprepinajNic = True
        ' ShowDialog is modal, so Tlac returns only after the print window closes.
        lTF.ShowDialog()
    End Sub
    Private Class TlacakObjektCennik
        Inherits TlacakObjekt
#Region "override sub & functions"
        Overrides Function Aplikacia() As eAplikaciaTyp
            Return eAplikaciaTyp.AplikaciaProduktWin
        End Function

#End Region


#Region "Constructor & public"
        Public Sub New(lpTlacakParametreSelneRix As TlacakParametreSelneRix, kohoRozbalit As Integer, lAkuVlastnuZostavu As String, lAplikaciaWin As AplikaciaWin)
            MyBase.New(lpTlacakParametreSelneRix, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)
        End Sub
#End Region
#Region "public & private sub"
        Public Overrides Sub NaplnZoznam()
            ' Record selection for the report row uses the all-or-one-required grid mode, with the
            ' two flags passed as they stand.
            Dim lAkeZaznamy As New AkoZapnutGridove(eAkeZaznamyGridu.eVsetkyAleboJedenNevyhnutny, True, False)
            MyBase.pridajRiadok("Cenník", "", 303, 1, GetType(TlacakBaseEmpty), GetType(TlacakKatalogCennik), lAkeZaznamy, GetType(uPanelGridCennikTlac), False, 2, GetType(TlacakKatalogCennikParametre), eTypStav.Standardny, "")

        End Sub
#End Region
    End Class


#End Region

End Class
End Namespace
