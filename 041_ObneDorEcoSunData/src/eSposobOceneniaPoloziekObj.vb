Imports System.ComponentModel

''' <summary>
''' PodlaFA = 0 and PodlaOBJ = 1, the same numbers as eSposobUplateniaZliav.
''' </summary>
Public Enum eSposobOceneniaPoloziekObj
	<Description("Podľa faktúry")>
	PodlaFA
	<Description("Podľa objednávky")>
	PodlaOBJ
    ' r5c: TBGDocuxWatcher (014) names
    ZKositeru = 2
    ' s17g002y: name of the other version (002 uPanelGridExpediciaSarze); not PodlaFA, so the order's price is taken
    <System.ComponentModel.Browsable(False)> podla_zaznamu = 3
End Enum
