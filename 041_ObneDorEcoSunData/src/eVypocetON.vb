''' <summary>
''' Values step by 100; 0 is unassigned, so an unset field names no member.
''' </summary>
Public Enum eVypocetON
    Hodnoty = 100
    Poctu = 200
    Hmotnosti = 300
    Objemu = 400
    ' s17g021f: names of the other version 021's VFP import (ImportVfpFENREVEL) uses; hidden: VFP's on_x_p 0/1
    <System.ComponentModel.Browsable(False)> ON_20 = 500
    <System.ComponentModel.Browsable(False)> ON_27 = 510
End Enum
