' Routes clicks on a set of menu bar buttons to one shared entry point, the singleton's
' MostikFenrevel.VolajVolbu. Each handler passes the same application instance and the fixed
' selector 23, plus a new MostikParams whose VolaciObjekt string is the only value that differs
' between handlers. The handlers keep no state and do no work after the call, so all behaviour
' lives in the callee. Because the class is partial and inherits MenuMain, the Handles clauses
' need the buttons to be WithEvents fields of this class, and those clauses bind each method to
' its button's ItemClick event.
Imports ObneDor.Fw.Win

Partial Public Class MenuOasis
    Inherits MenuMain


#Region "TOTO SOM dal do projektu localne ecosun.win"

#End Region



#Region "Importy XLS"
    ''' <summary>
    ''' The VolaciObjekt text goes to the callee exactly as written, so changing its spelling or
    ''' case changes which variant the shared selector 23 is asked to run.
    ''' </summary>
    Private Sub BarButtonItemIneImportyHeliosFD_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemIneImportyHeliosFD.ItemClick
        ' Call discards any return value, and exceptions raised inside VolajVolbu are not caught
        ' here, so they travel up into the bar manager's click dispatch.
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "HeliosFD"})

    End Sub

    ''' <summary>
    ''' Same shape as the handler above: one call, selector 23, and a different VolaciObjekt key.
    ''' </summary>
    Private Sub BarButtonItemIneImportyISDOC_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemIneImportyISDOC.ItemClick
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "IsdocFD"})
    End Sub
    ''' <summary>
    ''' A new parameter object is built on every click, so nothing set by an earlier call carries
    ''' over into this one.
    ''' </summary>
    Private Sub BarButtonItemZatazenkaAlnovel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZatazenkaAlnovel.ItemClick
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "ZatazenkaAlnovel"})
    End Sub
    Private Sub BarButtonItemLIRAprijemka_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLIRAprijemka.ItemClick
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "LIRA"})
    End Sub
    Private Sub BarButtonItemIneImportyPelmevex_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemIneImportyPelmevex.ItemClick
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "Pelmevex"})
    End Sub
    ''' <summary>
    ''' The blank lines inside this and several other handlers have no effect; the body is still the
    ''' single call.
    ''' </summary>
    Private Sub BarButtonItemIneImportyMRPfakturaVystavena_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemIneImportyMRPfakturaVystavena.ItemClick
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "MRPfakturaVystavena"})

    End Sub
    ''' <summary>
    ''' From here the keys follow a common suffix pattern for incoming orders, but each key is still
    ''' an independent literal, so a new feed needs its own handler and its own string.
    ''' </summary>
    Private Sub BarButtonItemAbraObjednavkyDosle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAbraObjednavkyDosle.ItemClick
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "ABRAObjednavkyDosle"})
    End Sub
    Private Sub BarButtonItemTELRITIAObjednavkyDosle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTELRITIAObjednavkyDosle.ItemClick
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "TELRITIAObjednavkyDosle"})

    End Sub

    Private Sub BarButtonItemQualeNiaObjednavkyDosle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemQualeNiaObjednavkyDosle.ItemClick
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "QUALENIAObjednavkyDosle"})

    End Sub
    Private Sub BarButtonItemCYDATOObjednavkyDosle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCYDATOObjednavkyDosle.ItemClick
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "CYDATOObjednavkyDosle"})

    End Sub
    ''' <summary>
    ''' The _2 suffix only names the method; the Handles clause alone ties it to
    ''' BarButtonItemEcosunXmlImportExport.
    ''' </summary>
    Private Sub BarButtonItemEcosunXmlImportExport_ItemClick_2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEcosunXmlImportExport.ItemClick
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "EcosunXmlImportExport"})

    End Sub
    Private Sub BarButtonItemOberon_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOberon.ItemClick
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "Oberon"})

    End Sub
    ''' <summary>
    ''' The key differs from the button's name, which shows the key string, not the control name,
    ''' decides what the callee gets.
    ''' </summary>
    Private Sub BarButtonItemEDIFACT_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEDIFACT.ItemClick
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "EdifactObjednavkyDosle"})

    End Sub
    Private Sub BarButtonItemImportIneObjdOBRAREL_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportIneObjdOBRAREL.ItemClick
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "OBRARELObjednavkyDosle"})
    End Sub
    Private Sub BarButtonItemIneImportyMelneRioCsv_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemIneImportyMelneRioCsv.ItemClick
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "MelneRioCSV"})
    End Sub
    ''' <summary>
    ''' Adding another import follows this pattern: a button field, a handler with a Handles clause,
    ''' and a key string passed with selector 23.
    ''' </summary>
    Private Sub BarButtonItemIneImportyPohoda_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemIneImportyPohoda.ItemClick
        Call MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, New MostikParams() With {.VolaciObjekt = "PohodaFD"})

    End Sub
#End Region

End Class
