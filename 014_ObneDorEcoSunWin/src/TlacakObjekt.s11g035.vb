' s11 g035: the older eight-argument form of pridajRiadok 035's TlacakObjektVtz calls (no print parameters, no image).
Partial Public MustInherit Class TlacakObjekt
    Public Sub pridajRiadok(ByVal lTreeNazov As String, ByVal lOknoNadpis As String, ByVal lIndexReportu As Integer, ByVal lRodicIndex As Integer,
                            ByVal lTypEditor As Type, ByVal lTypGridEditor As Type, ByVal lAkoZapnutGridove As AkoZapnutGridove, ByVal lTypPovolenyPanel As Type)
        pridajRiadok(lTreeNazov, lOknoNadpis, lIndexReportu, lRodicIndex, lTypEditor, lTypGridEditor, lAkoZapnutGridove, lTypPovolenyPanel, False, -1)
    End Sub
End Class
