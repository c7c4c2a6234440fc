' Writes one employment's wage totals as XML elements, each a sum over the given wage lists
' filtered by that employment's key and passed through Zaokruhli with 2.
Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam


    ''' <summary>
    ''' Elements are written in call order, so any change to the sequence changes the XML layout.
    ''' </summary>
    Private Sub NaplnIbaPreOktober(ByVal por As Integer, lPracPomer as ObneDor.EcoSun.Data.tPamPracovnyPomer, ByVal listPMV As List(Of ObneDor.EcoSun.Data.tPamMzdyVypocet), ByVal listPMVP As List(Of ObneDor.EcoSun.Data.tPamMzdyVypocetPolozky))
        'vypocet bacov mzdovky

        lXml.ElementHodnotaString("zucmzdao", Zaokruhli(listPMV.FindAll(Function(f) f.FK_PracovnyPomer = lPracPomer.PK_PracovnyPomer).Sum(Function(f) f.HrubaMzda), 2), False)
        ' Each item element sums Ciastka only for rows whose employment and wage item both match.
        ' With no match, Sum gives 0, so the element is still written.
        lXml.ElementHodnotaString("mzdnadcaso", Zaokruhli(listPMVP.FindAll(Function(lFK) lFK.FK_PracovnyPomer = lPracPomer.PK_PracovnyPomer And lFK.FK_MzdovaPolozka = m_MzdovaPolozkaNadcasyPreplatky).Sum(Function(mvpsum) mvpsum.Ciastka), 2), False)
        lXml.ElementHodnotaString("mzdzvyho", Zaokruhli(listPMVP.FindAll(Function(lFK) lFK.FK_PracovnyPomer = lPracPomer.PK_PracovnyPomer And lFK.FK_MzdovaPolozka = m_MzdovaPolozkaZvyhodnenyNemocenskyPreplatok).Sum(Function(mvpsum) mvpsum.Ciastka), 2), False)
        lXml.ElementHodnotaString("psn", Zaokruhli(listPMVP.FindAll(Function(lFK) lFK.FK_PracovnyPomer = lPracPomer.PK_PracovnyPomer And lFK.FK_MzdovaPolozka = m_MzdovaPolozkaPriplatokZaNocnuPrac).Sum(Function(mvpsum) mvpsum.Ciastka), 2), False)
        lXml.ElementHodnotaString("plathodo", Zaokruhli(listPMVP.FindAll(Function(lFK) lFK.FK_PracovnyPomer = lPracPomer.PK_PracovnyPomer And lFK.FK_MzdovaPolozka = m_MzdovaPolozkaRocnaOdmena).Sum(Function(mvpsum) mvpsum.Ciastka), 2), False)
        lXml.ElementHodnotaString("osn", Zaokruhli(listPMVP.FindAll(Function(lFK) lFK.FK_PracovnyPomer = lPracPomer.PK_PracovnyPomer And lFK.FK_MzdovaPolozka = m_MzdovaPolozkaOdstupne).Sum(Function(mvpsum) mvpsum.Ciastka), 2), False)
        ' Same filter and sum as above, keyed by m_MzdovaPolozkaOdmenaLekara.
        lXml.ElementHodnotaString("nadcashodo", Zaokruhli(listPMVP.FindAll(Function(lFK) lFK.FK_PracovnyPomer = lPracPomer.PK_PracovnyPomer And lFK.FK_MzdovaPolozka = m_MzdovaPolozkaOdmenaLekara).Sum(Function(mvpsum) mvpsum.Ciastka), 2), False)
    End Sub

End Class
End Namespace
