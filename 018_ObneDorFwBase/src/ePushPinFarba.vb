Public Enum ePushPinFarba
    ''' <summary>
    ''' Bracketed because Default is a Visual Basic keyword. It is also 0, the unset value.
    ''' </summary>
    [Default] = 0
    Fialova = 1
    Cervena = 2
    Modra = 3
    Zelena = 4
    Zlta = 5
    Standard = [Default]
    Normalna = [Default]
    Bezna = [Default]
    Oranzova = 6
    ' Names other files use for the colours above, and pins of their own.
    cOranzovaSnimka = Oranzova
    cZelenaSnimka = Zelena
    <Global.System.ComponentModel.Browsable(False)> Pass = 100
    <Global.System.ComponentModel.Browsable(False)> Aktualny = 101
    <Global.System.ComponentModel.Browsable(False)> Vybrany = 102
    <Global.System.ComponentModel.Browsable(False)> Domov = 103
    Purple = Fialova
End Enum
