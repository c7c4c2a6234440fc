Imports System.ComponentModel

''' <summary>
''' Pripojit = 0 is the default of an unset field.
''' </summary>
Public Enum eSposobNapojeniaObj
	<Description("Pripojiť")>
	Pripojit
	<Description("Napojiť")>
	Napojit
    ' r5c: TBGDocuxWatcher (014) names
    BezPrijmu = 2
    ' s14g002k: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> KopiaPolozky = 3
    ' s17g002y: the whole order is linked to a document that already has its lines (002 uPanelGridExpediciaSarze: a DL
    ' made from batches); NaplnPolozkyZObj then adds or joins no line (neither Pripojit nor Napojit)
    <System.ComponentModel.Browsable(False)> CelaObjednavka = 4
End Enum
