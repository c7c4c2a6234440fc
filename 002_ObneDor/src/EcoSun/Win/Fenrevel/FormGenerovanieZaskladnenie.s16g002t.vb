' s16g002t: FormGenerovanieZaskladnenie is in no part; written from its caller (uPanelGridVe.13: New(AplikaciaWin),
' ShowDialog; the button shows only with the GLS setting, uPanelGridVe.4). Zaskladnenie = putting goods into stock: the
' plainest working window is the list of receipts (tDokladPE) in a unit of work of its own, where one is entered or opened.
Namespace EcoSun.Win.Fenrevel
    Public Class FormGenerovanieZaskladnenie
        Inherits GridRok

        Public Sub New(pAplikaciaWin As AplikaciaWin)
            MyBase.New(GetType(tDokladPE), New UnitOfWorkEcoSun(CType(pAplikaciaWin.AplikaciaData, AplikaciaDataEcosun)), pAplikaciaWin)
            Text = "Generovanie zaskladnenia"
        End Sub
    End Class
End Namespace
