''' <summary>
''' The state switch of the four buttons that detail windows call on load (014 EditParametreDokladStlpce, 002 EditDokladStlpce,
''' ParamPragon): one OnOffTlac per button in the order previous, next, save, cancel.
''' </summary>
Partial Public Class ucStyriEditTlacitka

    ''' <summary>Enabled/Disabled switch a button on or off, Visible/NoVisible show or hide it; Nic and WaitingOnOn leave it as it is.</summary>
    Public Sub PrepniTlacitka(ByVal predosly As OnOffTlac, ByVal dalsi As OnOffTlac, ByVal uloz As OnOffTlac, ByVal zrus As OnOffTlac)
        Prepni(cmdPredosly, predosly)
        Prepni(cmdDalsi, dalsi)
        Prepni(cmdUlozit, uloz)
        Prepni(cmdZrusit, zrus)
    End Sub

    Private Shared Sub Prepni(ByVal tlacitko As bSimpleButton, ByVal stav As OnOffTlac)
        Select Case stav
            Case OnOffTlac.Enabled
                tlacitko.Enabled = True
            Case OnOffTlac.Disabled
                tlacitko.Enabled = False
            Case OnOffTlac.NoVisible
                tlacitko.Visible = False
            Case OnOffTlac.Visible
                tlacitko.Visible = True
        End Select
    End Sub
End Class
