Imports ObneDor.Fw.Data

''' <summary>
''' Values follow position 0 to 9, so a new system must be added last. Bez_Dochádzky is the zero
''' default. Only English labels are set.
''' </summary>
Public Enum enumDochadzkovySystem

    <DescriptionEN(text:="No attendance system")>
    Bez_Dochádzky

    <DescriptionEN(text:="Attendance Pro W")>
    Attendance_Pro_W

    <DescriptionEN(text:="Contal")>
    Contal

    <DescriptionEN(text:="Wega")>
    Wega

    <DescriptionEN(text:="AMS")>
    AMS

    <DescriptionEN(text:="Zenrilio")>
    Zenrilio

    <DescriptionEN(text:="Fingera")>
    Fingera

    <DescriptionEN(text:="TIDO")>
    TIDO

    <DescriptionEN(text:="TRANSVYDO")>
    TRANSVYDO

    <DescriptionEN(text:="ANeT")>
    ANeT

End Enum
