' Speed choices whose stored value equals the number in the description, from 4800 to 128000, so
' casting e9600 to Integer gives 9600 without a lookup.
Imports System.ComponentModel

Public Enum eSpeed
    <Description("4800")>
    e4800 = 4800
    <Description("7200")>
    e7200 = 7200
    <Description("9600")>
    e9600 = 9600
    <Description("14400")>
    e14400 = 14400
    <Description("19200")>
    e19200 = 19200
    <Description("38400")>
    e38400 = 38400
    <Description("57600")>
    e57600 = 57600
    <Description("115200")>
    e115200 = 115200
    <Description("128000")>
    e128000 = 128000
End Enum
