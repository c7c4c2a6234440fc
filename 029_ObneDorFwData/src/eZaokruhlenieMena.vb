''' <summary>
''' Rounding step for a currency, or 0 to follow the global parameter. Every other value is the
''' matching eZaokruhlenie value plus 100: Tisícky -3 becomes 97, Stotiny 2 becomes 102 and Päťky
''' 705 becomes 805, so subtracting 100 converts one to the other. No member stands for no rounding;
''' Nenastavene is 0.
''' </summary>
Public Enum eZaokruhlenieMena
    <System.ComponentModel.Description("Podľa globálneho parametra")>
    <DescriptionEN("By global parameter")>
    <OrderByValue(0)>
    PodľaParametra = 0
    ''' <summary>
    ''' 97 is -3 + 100; the thousands, hundreds and tens steps sit just below 100 so the offset
    ''' holds for them as well.
    ''' </summary>
    <System.ComponentModel.Description("1000 - tisícky")>
    <DescriptionEN("1000 - thousands")>
    <OrderByValue(1)>
    Tisícky = 97
    <System.ComponentModel.Description("100 - stovky")>
    <DescriptionEN("100 - hundreds")>
    <OrderByValue(2)>
    Stovky = 98
    <System.ComponentModel.Description("10 - desiatky")>
    <DescriptionEN("10 - tens")>
    <OrderByValue(3)>
    Desiatky = 99
    ''' <summary>
    ''' 805 = 705 + 100, keeping the offset for the fives step too.
    ''' </summary>
    <System.ComponentModel.Description("5 - celé päťky")>
    <DescriptionEN("5 - Fives")>
    <OrderByValue(4)>
    Päťky = 805
    <System.ComponentModel.Description("1 - jednotky")>
    <DescriptionEN("1 - units")>
    <OrderByValue(5)>
    Jednotky = 100
    <System.ComponentModel.Description("0.1 - desatiny")>
    <DescriptionEN("0.1 - tenths")>
    <OrderByValue(6)>
    Desatiny = 101
    <System.ComponentModel.Description("0.01 - stotiny")>
    <DescriptionEN("0.01 - hundredths")>
    <OrderByValue(7)>
    Stotiny = 102
    <System.ComponentModel.Description("0.001 - tisíciny")>
    <DescriptionEN("0.001 - thousandths")>
    <OrderByValue(8)>
    Tisíciny = 103
    <System.ComponentModel.Description("0.0001 - desaťtisíciny")>
    <DescriptionEN("0.0001 - ten-thousandths")>
    <OrderByValue(9)>
    Desaťtisíciny = 104
    <System.ComponentModel.Description("0.00001 - 5 desatinných miest")>
    <DescriptionEN("0.00001 - 5 decimal places")>
    <OrderByValue(10)>
    PätDesatinnýchMiest = 105
    <System.ComponentModel.Description("0.000001 - 6 desatinných miest")>
    <DescriptionEN("0.000001 - 6 decimal places")>
    <OrderByValue(11)>
    ŠesťDesatinnýchMiest = 106
    ' Not set: as the parameter says.
    Nenastavene = PodľaParametra
End Enum
