Namespace Global.ObneDor.EcoSun.Win
' s17 g002pc: another version's node kind that 002 TlacakDL.ChcemPridatVlastne compares oTlacakTree.TypStav with ("group
' nodes have no layout of their own"). This tree tells a group row by its children and its index (100000-100100,
' Reporty.pridajRiadok), not by TypStav, so no TypStav value equals Group: every row passes the test, and a group row
' then matches none of the report ids the caller selects on.
Partial Public Class TlacakForm
    Public Enum eTypNodeTree
        Group = -1
    End Enum
End Class
End Namespace
