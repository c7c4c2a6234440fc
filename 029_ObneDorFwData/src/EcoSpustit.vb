Imports DevExpress.XtraEditors
Imports System.Windows.Forms

''' <summary>
''' Vsetko is 0, the value of an unset field, and 1 to 5 each name a single step.
''' </summary>
Public Enum EcoSpustit
    Vsetko = 0
    LenStrukturuDBF = 1
    LenDefaultSDF = 2
    LenNaplnanieOpravneni = 3
    LenCiselnikoveData = 4
    LenNacitanieAktaulOpravnenia = 5
End Enum
