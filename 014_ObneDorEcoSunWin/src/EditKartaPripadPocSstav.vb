' A form that, outside design mode, binds four editors to named properties, one of them through a
' nested path.
Imports System.ComponentModel.DataAnnotations


Public Class EditKartaPripadPocSstav

    Sub New()
        InitializeComponent()

    End Sub

    Sub New(EDP As Fw.Win.EditDetailParametre)

        MyBase.New(EDP)

        InitializeComponent()

        ' The bindings are skipped in the designer.
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitControls()
        End If
    End Sub

    Private Sub InitControls()

        ' The path resolves to "Karta.KatalogCisloNazov".
        BindXpoTextEdit(BTextEditSkladovaKarta, String.Format("{0}.{1}", "Karta", "KatalogCisloNazov"))
        BindXpoTextEdit(BCalcEditStav, "Stav")
        BindXpoTextEdit(BCalcEditCenaBezDPH, "CenaBezDPH")
        BindXpoTextEdit(BCalcEditTagNum1, "TagNum1")


    End Sub

End Class
