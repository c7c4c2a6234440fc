Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Public Interface iMaskaCislo

    ''' <summary>
    ''' Maska formát zápisu pre tabuľky ale tak aby nemusel byť nutne zadaný len operačný účet , ale aj aby bol nastaviteľný ako kľúč napr. pre:
    ''' - POK.DOKLADY pomocou SUBKODu, POK.XAUC.ZASOBA, POK.XAUC.PROTIL atpod.
    ''' -  Tabuľka CELOPODNIKOVA:AUD:Zast.org-u:Platnost (od-do), SpolSud
    ''' </summary>
    ''' <remarks></remarks>
    Property Maska As String

    ''' <summary>
    ''' MinCislo is a stored value, separate from the mask-derived bounds below.
    ''' </summary>
    Property MinCislo As Long

    ''' <summary>
    ''' Each bound has a date overload and a period-plus-year overload, so callers without a
    ''' full date can use the latter.
    ''' </summary>
    Function MinCisloPodlaMasky(ByVal datum As Date) As Long

    Function MinCisloPodlaMasky(obdobie As Integer, rok As Integer) As Long

    Function MaxCisloPodlaMasky(ByVal datum As Date) As Long

    Function MaxCisloPodlaMasky(obdobie As Integer, rok As Integer) As Long

End Interface
