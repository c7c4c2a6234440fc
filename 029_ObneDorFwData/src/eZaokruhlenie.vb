Imports System.Web.UI.WebControls

''' <summary>
''' Apart from 705 and 999, value n means a step of 10^-n: -3 gives 1000, 2 gives 0.01, 0 gives 1.
''' </summary>
Public Enum eZaokruhlenie
    ''' <summary>
    ''' OrderByValue runs 0 to 11 without gaps, from coarsest to finest step, and does not follow
    ''' the numeric values.
    ''' </summary>
    <System.ComponentModel.Description("1000 - tisícky")>
    <DescriptionEN("1000 - thousands")>
    <OrderByValue(0)>
    Tisícky = -3
    <System.ComponentModel.Description("100 - stovky")>
    <DescriptionEN("100 - hundreds")>
    <OrderByValue(1)>
    Stovky = -2
    <System.ComponentModel.Description("10 - desiatky")>
    <DescriptionEN("10 - tens")>
    <OrderByValue(2)>
    Desiatky = -1
    ''' <summary>
    ''' 705 lies outside the 10^-n pattern, as does 999 below, so code using the value as a digit
    ''' count must test for both first.
    ''' </summary>
    <System.ComponentModel.Description("5 - celé päťky")>
    <DescriptionEN("5 - multiples of five")>
    <OrderByValue(3)>
    Päťky = 705
    ''' <summary>
    ''' Jednotky is 0, the value of an unset field, yet its OrderByValue is 4.
    ''' </summary>
    <System.ComponentModel.Description("1 - jednotky")>
    <DescriptionEN("1 - units")>
    <OrderByValue(4)>
    Jednotky = 0
    <System.ComponentModel.Description("0.1 - desatiny")>
    <DescriptionEN("0.1 - tenths")>
    <OrderByValue(5)>
    Desatiny = 1
    <System.ComponentModel.Description("0.01 - stotiny")>
    <DescriptionEN("0.01 - hundredths")>
    <OrderByValue(6)>
    Stotiny = 2
    <System.ComponentModel.Description("0.001 - tisíciny")>
    <DescriptionEN("0.001 - thousandths")>
    <OrderByValue(7)>
    Tisíciny = 3
    <System.ComponentModel.Description("0.0001 - desaťtisíciny")>
    <DescriptionEN("0.0001 - ten-thousandths")>
    <OrderByValue(8)>
    Desaťtisíciny = 4
    <System.ComponentModel.Description("0.00001 - 5 desatinných miest")>
    <DescriptionEN("0.00001 - 5 decimal places")>
    <OrderByValue(9)>
    PätDesatinnýchMiest = 5
    <System.ComponentModel.Description("0.000001 - 6 desatinných miest")>
    <DescriptionEN("0.000001 - 6 decimal places")>
    <OrderByValue(10)>
    ŠesťDesatinnýchMiest = 6
    <System.ComponentModel.Description("Nezaokrúhlovať")>
    <DescriptionEN("Do not round")>
    <OrderByValue(11)>
    Nezaokrúhlovať = 999
    ' Names other files of the program use for these members.
    cele_Close = Jednotky
    Cele_Dole = Jednotky
    Cele_Hore = Jednotky
    Cele = Jednotky
    zobrazovat1desatinne = Desatiny
    form = Stotiny
    formulare = Tisíciny
    formulare_4 = Desaťtisíciny
    formulare_5 = PätDesatinnýchMiest
    formulare_6 = ŠesťDesatinnýchMiest
End Enum
