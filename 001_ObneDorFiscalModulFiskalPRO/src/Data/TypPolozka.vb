Namespace Data
    ''' <summary>
    ''' Values run from 0 to 8 without gaps. Keep them explicit so existing numbers never shift when
    ''' members are added or reordered.
    ''' </summary>
    Public Enum TypPolozka
        ''' <summary>
        ''' Normálna položka dokladu
        ''' </summary>
        Normalna = 0

        ''' <summary>
        ''' Storno položka dokladu
        ''' </summary>
        Storno = 1

        ''' <summary>
        ''' Záporná položka dokladu
        ''' </summary>
        Zaporna = 2

        ''' <summary>
        ''' Zľava
        ''' </summary>
        Zlava = 3

        ''' <summary>
        ''' Prirážka
        ''' </summary>
        Prirazka = 4

        ''' <summary>
        ''' Vratenie/nákup obalu
        ''' </summary>
        ObalVratenie = 5

        ''' <summary>
        ''' Oprava pri chybe zaznamenania
        ''' </summary>
        OpravaPriBlokovani = 6

        Poznamka = 7

        ''' <summary>
        ''' Predaj obalu
        ''' </summary>
        ObalPredaj = 8
    End Enum
End Namespace
