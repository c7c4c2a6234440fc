' s16g002t: FormKorekciaVyroby is in no part; written from its caller (uPanelGridVe.12 KorekciaVyroby: New(AplikaciaWin,
' Uow, zrusit), ShowDialog, Dispose; the grid is refreshed before and after because the window works on the panel's Uow)
' and from 041: production-correction documents are the transfer pair of types "153-KorVyr" (receipt) / "253-KorVyr"
' (issue), which tDokladPIVIValidator lets be deleted only "by the cancel-correction function", i.e. with KorekciaVyroby
' set (OnDeleting then deletes the counterpart too).
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
    Public Class FormKorekciaVyroby
        Inherits GridRok

        Private ReadOnly vUow As ObneDor.Fw.Data.UnitOfWorkSun
        Private ReadOnly vZrusit As Boolean

        ''' <summary>
        ''' Lists the production-correction receipts ("153-KorVyr") in the caller's unit of work. To generate, a new one is
        ''' entered from the list; to cancel (zrusit), the chosen correction is deleted with its counterpart and committed.
        ''' </summary>
        Public Sub New(pAplikaciaWin As AplikaciaWin, pUow As ObneDor.Fw.Data.UnitOfWorkSun, zrusit As Boolean)
            MyBase.New(GetType(tDokladPI), pUow, pAplikaciaWin, CriteriaOperator.Parse("Typ.Kod = ?", "153-KorVyr"))
            vUow = pUow
            vZrusit = zrusit
            VypniNovy = zrusit
            Text = If(zrusit, "Zrušenie korekcie výroby", "Generovanie korekcie výroby")
        End Sub

        ''' <summary>
        ''' The production-correction document types ("...-KorVyr") and their common code part; FormZapocetSpolocne leaves
        ''' their saldo out of offsets (with Quatavia). Empty code and list when none is defined.
        ''' </summary>
        Public Shared Function DajTypyDokladov02(uow As UnitOfWorkEcoSun) As Tuple(Of String, List(Of tDokladTyp))
            Dim typy As List(Of tDokladTyp) = New DevExpress.Xpo.XPQuery(Of tDokladTyp)(uow).Where(Function(t) t.Kod.EndsWith("-KorVyr")).ToList
            Return Tuple.Create(If(typy.Count > 0, "KorVyr", String.Empty), typy)
        End Function

        Private Sub FormKorekciaVyroby_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
            If Not vZrusit OrElse DialogResult <> DialogResult.OK Then Return
            Dim korekcia As tDokladPI = TryCast(GridPanel?.FocusedObject, tDokladPI)
            If korekcia Is Nothing Then Return
            If Not Info.Yn("Zrušiť korekciu výroby " & korekcia.ToString & "?") Then Return
            korekcia.KorekciaVyroby = True
            korekcia.Delete()
            vUow.CommitChanges()
        End Sub
    End Class
End Namespace
