' Written from its caller (KonverziaV1241, which has the payroll bridge repair the employee
' parameters): the numbers of the payroll bridge's functions (MostikDataPamDll.VolajVolbu) that 041
' calls by name.
Public Enum eFunkciaMostikuData
    protOpravitKmenParametre = 11
End Enum
