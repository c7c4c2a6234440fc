' s15 g003g: the column names 003's TlacakHlasenieRZD formats into its criteria and groupings (each the member's own
' name, as tPamMesacnyPrehlad.C_Mesiac and tPamRocneZD's C_ constants of s14).
Partial Public Class tPamMesacnyPrehlad
    Public Const C_I_r6 As String = "I_r6"
    Public Const C_I_r7 As String = "I_r7"
    Public Const C_I_r8 As String = "I_r8"
    Public Const C_II_A As String = "II_A"
    Public Const C_II_B As String = "II_B"
    Public Const C_II_C As String = "II_C"
    Public Const C_II_D As String = "II_D"
    Public Const C_II_E As String = "II_E"
    Public Const C_II_F As String = "II_F"
End Class

Partial Public Class tPamMzdyVypocetPolozky
    Public Const C_Ciastka As String = "Ciastka"
    Public Const C_MzdovaPolozka As String = "MzdovaPolozka"
End Class

Partial Public Class tDefiniciaMzdovaPolozka
    Public Const C_Kod As String = "Kod"
End Class
