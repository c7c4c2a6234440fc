''' <summary>
''' No 0 member, so an unset field is neither internal nor external.
''' </summary>
Public Enum eStatusUzivatela
    <DescriptionEN("Internal")>
    Interný = 1
    <DescriptionEN("External")>
    Externý = 2
    ' The maker's own administrator account, as part 036 names it.
    Admin = 3
    ' Further names other files use; each has a value of its own (none of the cases above).
    Externy = Externý
    <Global.System.ComponentModel.Browsable(False)> Pravnik = 1000
    <Global.System.ComponentModel.Browsable(False)> Pracovat = 1001
    <Global.System.ComponentModel.Browsable(False)> Majster = 1002
End Enum
