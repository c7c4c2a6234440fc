Imports ObneDor.Fw.Data

''' <summary>
''' Values follow position 0 to 9, so a new system must be added last. Bez_Dochádzky is the zero
''' default. Only English labels are set.
''' </summary>
Public Enum enumDochadzkovySystem

    <DescriptionEN("No attendance system")>
    Bez_Dochádzky

    <DescriptionEN("Attendance Pro W")>
    Attendance_Pro_W

    <DescriptionEN("Contal")>
    Contal

    <DescriptionEN("Wega")>
    Wega

    <DescriptionEN("AMS")>
    AMS

    <DescriptionEN("Zenrilio")>
    Zenrilio

    <DescriptionEN("Fingera")>
    Fingera

    <DescriptionEN("TIDO")>
    TIDO

    <DescriptionEN("TRANSVYDO")>
    TRANSVYDO

    <DescriptionEN("ANeT")>
    ANeT

    ' another version's attendance system, named by 003 EditPracovnaFunkcia (it shows three skip options for it)
    <System.ComponentModel.Browsable(False)> DligerElektronicky = 100

    <System.ComponentModel.Browsable(False)> Webde = 101 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> MSAccess = 102
    <System.ComponentModel.Browsable(False)> AbacusTime = 103
    <System.ComponentModel.Browsable(False)> AktivST = 104
    <System.ComponentModel.Browsable(False)> ProMoDB = Zenrilio ' the FoxPro table ImportDochadzky reads (NacitajDochadzkuZenrilio)
    <System.ComponentModel.Browsable(False)> Elcomp = 106
    <System.ComponentModel.Browsable(False)> Cortex = 107
End Enum
