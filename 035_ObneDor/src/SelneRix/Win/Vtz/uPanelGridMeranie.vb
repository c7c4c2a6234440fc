Namespace SelneRix.Win.Vtz
Public Class uPanelGridMeranie
    Inherits Fw.Win.uPanelGrid

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' BarActions is hidden in the designer, so its button reaches the user only through the
        ' main bar.
        PridajPolozkyNaHlavnyBar(BarActions, 10)
    End Sub

    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' The argument is ignored; visibility always follows the "VtzModulyMerania" key.
        MyBase.NastavViditelnostZalozky("VtzModulyMerania")
    End Sub

    Private Sub BarButtonItemGenerovatMerania_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerovatMerania.ItemClick

        'ak volajuci je prehliadka, nakopírujme všetky merania zo so zariadenia
        If Not ParentObject Is Nothing Then
            ' This is an exact type match, so a subclass of tPrehliadka copies nothing.
            If ParentObject.GetType = GetType(EcoSun.Data.tPrehliadka) Then
                Dim prehl As EcoSun.Data.tPrehliadka = ParentObject

                Dim ziar As EcoSun.Data.tZariadenie

                ziar = prehl.Zariadenie

                EcoSun.Data.DatoveFunkcieVtz.KopirujVsetkyMeraniaNaPrehliadku(ziar, prehl)
            End If
        Else
            'ak volajcuci je gui objekt s tym nerobíme.
        End If


    End Sub
End Class
End Namespace
