''' <summary>
''' Values rise with each newer member, and the newest is listed first. A numeric comparison tests
''' for a minimum version.
''' </summary>
Public Enum enumVerziaRLFO
    VerRLFO_2025_11_01 = 7 'od 21.11.25
    VerRLFO_2022_12_14 = 6 'od 15.12.22
    VerRLFO_2021_11_16 = 5 'od 17.11.21
    VerRLFO_2021_05_18 = 4 'od 19.05.21
    VerRLFO_2020_12_27 = 3 'od 28.12.20
    VerRLFO_2020_03_30 = 2
    VerRLFO_2018_06_26 = 1
    VerRLFO_prva = 0
    ' Names of the registration-list writer (036 XMLHelper), newest schema first, in the order above.
    Od2023 = VerRLFO_2022_12_14
    Od2022_02 = VerRLFO_2021_11_16
    Od2021_01 = VerRLFO_2021_05_18
    Od2021 = VerRLFO_2020_12_27
    Od2019 = VerRLFO_2020_03_30
    Od2018 = VerRLFO_2018_06_26
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> Version2026 = 1000
    <Global.System.ComponentModel.Browsable(False)> RLFO_2023 = 1001
    <Global.System.ComponentModel.Browsable(False)> RLFO_2021 = 1002
End Enum
