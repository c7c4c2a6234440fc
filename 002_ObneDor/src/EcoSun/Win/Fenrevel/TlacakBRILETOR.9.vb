' Extends the nested PohybovaKarta class of the partial TlacakBRILETOR class, which derives from
' TlacakEcoSun, with auto-implemented Decimal properties. Their names are a two-letter prefix plus
' a zero-padded index, as in PE07, and the indexes run up to 12. There is no logic here, only
' storage that other partial parts of these classes can fill or read.
Imports DevExpress.XtraRichEdit.Fields.Expression
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakBRILETOR : Inherits TlacakEcoSun


    Partial Public Class PohybovaKarta
        ''' <summary>
        ''' Each of these is a plain Decimal auto-property, so it starts at 0 and keeps any assigned
        ''' value, including a negative one, with no checks or rounding.
        ''' </summary>
        Public Property VE02 As Decimal
        Public Property VE03 As Decimal
        Public Property VE04 As Decimal
        Public Property VE05 As Decimal
        Public Property VE06 As Decimal
        Public Property VE07 As Decimal
        Public Property VE08 As Decimal
        Public Property VE09 As Decimal
        Public Property VE10 As Decimal
        Public Property VE11 As Decimal
        Public Property VE12 As Decimal
        ''' <summary>
        ''' The PE group runs from 01 to 12.
        ''' </summary>
        Public Property PE01 As Decimal
        Public Property PE02 As Decimal
        Public Property PE03 As Decimal
        Public Property PE04 As Decimal
        Public Property PE05 As Decimal
        Public Property PE06 As Decimal
        Public Property PE07 As Decimal
        Public Property PE08 As Decimal
        Public Property PE09 As Decimal
        Public Property PE10 As Decimal
        Public Property PE11 As Decimal
        Public Property PE12 As Decimal
        ''' <summary>
        ''' The VI group runs from 01 to 12. Keep the two-digit index when adding members.
        ''' </summary>
        Public Property VI01 As Decimal
        Public Property VI02 As Decimal
        Public Property VI03 As Decimal
        Public Property VI04 As Decimal
        Public Property VI05 As Decimal
        Public Property VI06 As Decimal
        Public Property VI07 As Decimal
        Public Property VI08 As Decimal
        Public Property VI09 As Decimal
        Public Property VI10 As Decimal
        Public Property VI11 As Decimal
        Public Property VI12 As Decimal
        ''' <summary>
        ''' The PI group runs from 01 to 12 and ends the class.
        ''' </summary>
        Public Property PI01 As Decimal
        Public Property PI02 As Decimal
        Public Property PI03 As Decimal
        Public Property PI04 As Decimal
        Public Property PI05 As Decimal
        Public Property PI06 As Decimal
        Public Property PI07 As Decimal
        Public Property PI08 As Decimal
        Public Property PI09 As Decimal
        Public Property PI10 As Decimal
        Public Property PI11 As Decimal
        Public Property PI12 As Decimal


    End Class
End Class
End Namespace
