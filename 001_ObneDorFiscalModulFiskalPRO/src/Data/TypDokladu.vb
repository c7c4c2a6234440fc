Namespace Data
    ''' <summary>
    ''' Explicit values come in groups of ten (0-2, 10-11, 20-21, 30), so a new member added without
    ''' a value takes the previous value plus one.
    ''' </summary>
    Public Enum TypDokladu
        ''' <summary>
        ''' Predajný doklad
        ''' </summary>
        PredajnyDoklad = 0

        ''' <summary>
        ''' Storno predajného dokladu
        ''' </summary>
        StornoPredajnehoDokladu = 1

        ''' <summary>
        ''' Vrátenie tovaru / Storno celého predajného dokladu
        ''' </summary>
        Navrat = 2

        ''' <summary>
        ''' Uhrada faktúry
        ''' </summary>
        UhradaFaktury = 10

        ''' <summary>
        ''' Storno uhrady faktúry
        ''' </summary>
        StornoUhradyFaktury = 11

        ''' <summary>
        ''' Vloženie peňazí
        ''' </summary>
        VlozeniePenazi = 20

        ''' <summary>
        ''' Výber peňazí
        ''' </summary>
        VyberPenazi = 21

        ''' <summary>
        ''' Nefiškálny doklad
        ''' </summary>
        NefiskalnyDoklad = 30
    End Enum
End Namespace
