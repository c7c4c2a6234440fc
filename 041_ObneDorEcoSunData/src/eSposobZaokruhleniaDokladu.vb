' Rounding step for a document: the first four members take 0 to 3 by position, and Nezaokrúhľovať
' is -1 for none.
Imports System.ComponentModel

Public Enum eSposobZaokruhleniaDokladu
	<Description("0.01 - stotiny")>
	ZaokrúhliťNaStotiny
	<Description("0.05 - 5 stotín")>
	ZaokrúhliťNa5
	<Description("0.1 - desatiny")>
	ZaokrúhliťNaDesatiny
	<Description("1 - jednotky")>
	ZaokrúhliťNaCelé
	<Description("Nezaokrúhľovať")>
	Nezaokrúhľovať = -1
    ' s18e: 002's ImportInePohoda: Pohoda's rounding to 5 cents (math5cent)
    <System.ComponentModel.Browsable(False)> Na5Centov = ZaokrúhliťNa5
    ''' <summary>
    ''' Hidden aliases, like Na5Centov, all equal 1.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> RoundedSummaryto0_05 = ZaokrúhliťNa5
    <System.ComponentModel.Browsable(False)> matematickyNa5 = ZaokrúhliťNa5
End Enum
