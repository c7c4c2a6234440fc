' Written for the seventh round (r7c): the choices of the Fenrevel bridge that uPanelGridSaldoPol passes to
' MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu. Each value is the number that 002's
' MostikWinFenrevelDll.VolajVolbu dispatches for that job.
Public Enum VolbaFENREVEL
    ''' <summary>Case 6: ShowDoklad opens the document of the ParentObject (a tSaldo).</summary>
    MostikDoklad = 6
    ''' <summary>Case 18: ShowEditShopZmenaPlatidiel changes the payments of the receipt ParagonOid.</summary>
    Shop_Zmena_platidiel = 18
    ''' <summary>Case 22: the cash-invoice sale of ParagonOid for the document ParentObject; Odpoved is the answer.</summary>
    PredajUhrada = 22
    ''' <summary>Case 17: ShowEditShopPredajDesiatka, the SHOP sale of the newspaper issue ParentObject through its receipt-invoice ParagonOid.</summary>
    PredajNoviny_Faktura = 17
    ''' <summary>Case 50: for a payment document ParentObject (tDokladPEVE) with JeFA, Odpoved = uPanelGridObjednavkyFS.VysporiadatUhradyPF.</summary>
    ObjektHasAnyFaConnection = 50
End Enum
