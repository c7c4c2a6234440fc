''' <summary>
''' Written from its caller (uPanelGridKurzovyList), as part 002's OdkladaciObjektPanelHC: the remembered state of the
''' exchange-rate list panel, saved to and read from its settings file (Nastavenia.Subor, Uloz, Nacitaj): the chosen
''' currency (Oid; Guid.Empty for none) and the quick date filter. mamNacitane marks that the panel has read it.
''' </summary>
Public Class OdkladaciObjektPanelKL
    Inherits ObneDor.Fw.Base.Nastavenia

    Public mamNacitane As Boolean = False

    Public Property KategoriaMena As Guid

    Public Property TypFilterDatum As String

End Class
