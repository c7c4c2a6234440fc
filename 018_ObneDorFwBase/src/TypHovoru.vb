Imports System.ComponentModel

''' <summary>
''' 0-Neznámy, 1-Prichádzajúci, 2-Odchádzajúci, 3-interný
''' </summary>
Public Enum TypHovoru
    ''' <summary>
    ''' Explicit values match the numbered list in the summary above, so keep the two in step.
    ''' </summary>
    <Description("Neznámy")> Neznamy = 0
    <Description("Prichádzajúci")> Prichadzajuci = 1
    <Description("Odchádzajúci")> Odchadzajuci = 2
    <Description("Interný")> Interny = 3
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> GetDescription = 1000
End Enum
