Imports System.ComponentModel

''' <summary>
''' Steps of 10 leave room between the states. The values rise in the order none, imported, checked.
''' </summary>
Public Enum eStavImportuDokladu
    <Description("Žiadny")>
    Ziadny = 0
    <Description("Importovaný")>
    Importovany = 10
    <Description("Skontrolovaný")>
    Skontrolovany = 20
    ' r5c: TBGDocuxWatcher (014) names
    CerpalDoFinancii = 30
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> NoveUpravenyPoImporte = Skontrolovany
End Enum
