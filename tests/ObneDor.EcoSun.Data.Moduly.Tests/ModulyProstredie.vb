''' <summary>
''' One EcoSun environment for all module tests (a new database costs over a minute): the data bridges registered
''' as 039 MostikyDataMain.Init registers them, the modules switched on as the licence does, then the start's
''' set-up (KonverzieEcosun.Konvertuj), which runs each licensed module's bridge initialisation.
''' </summary>
Public Class ModulyProstredie
    Implements IDisposable

    Public ReadOnly Prostredie As EcoSunProstredie

    Public Sub New()
        ModulyMostiky.Zaregistruj()
        Prostredie = New EcoSunProstredie(predNastavenim:=Sub(app)
                                                              With app.SpolocneAppData.Moduly
                                                                  .Esw = True : .Esc = True : .Fenrevel = True : .Pu = True : .MELVAVEL = True
                                                              End With
                                                          End Sub)
    End Sub

    Public ReadOnly Property App As AplikaciaDataEcosun
        Get
            Return Prostredie.App
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Prostredie.Dispose()
    End Sub
End Class

<CollectionDefinition("Moduly")>
Public Class ModulyKolekcia
    Implements ICollectionFixture(Of ModulyProstredie)
End Class

''' <summary>
''' The data bridges under the keys 039 MostikyDataMain.Init gives them (eAplikaciaTypEcosun.XDll = eAplikaciaTyp.X),
''' with Melvavel's, which 041's MostikMelvavel getter reads.
''' </summary>
Public NotInheritable Class ModulyMostiky
    Inherits MostikyDataEcoSun

    Public Shared Sub Zaregistruj()
        If MostikyDataEcoSun.Instance IsNot Nothing Then Return
        Dim m As New ModulyMostiky()
        m.Mostiky.Add(eAplikaciaTyp.Pam, New MostikDataPamDll())
        m.Mostiky.Add(eAplikaciaTyp.Esw, New Global.ObneDor.EcoSun.Data.Esw.MostikDataEswDll())
        m.Mostiky.Add(eAplikaciaTyp.Esc, New Global.ObneDor.EcoSun.Data.Esc.MostikDataEscDll())
        m.Mostiky.Add(eAplikaciaTyp.Pu, New Global.ObneDor.EcoSun.Data.Pu.MostikDataPuDll())
        m.Mostiky.Add(eAplikaciaTyp.Fenrevel, New Global.ObneDor.EcoSun.Data.Fenrevel.MostikDataFenrevelDll())
        m.Mostiky.Add(eAplikaciaTyp.Melvavel, New Global.ObneDor.EcoSun.Data.Melvavel.MostikDataMelvavelDll())
        SetInstance(m)
    End Sub
End Class
