Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Docs
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraReports
Imports DevExpress.XtraPrinting
Imports System.ComponentModel.DataAnnotations
Imports System.Security.AccessControl
Imports DevExpress.XtraEditors.Mask
Imports ObneDor.Fw

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakNepohyblivaZasoba
    Inherits TlacakEcoSun

    Public Class PohybovaKarta
        Public Property Oid As Guid
        Public Property CisloSkladu As String
        Public Property CisloKarty As String
        Public Property NazovKarty As String
        Public Property NazovSkupiny As String
        Public Property HlavnyDodavatel As String
        Public Property KatalogoveCislo As String
        Public Property DatumZalozeniaKarty As DateTime
        Public Property PocStav As Decimal
        Public Property PocStavVPC As Decimal
        Public Property KonStav As Decimal
        Public Property KonStavVPC As Decimal
        Public Property VE01 As Decimal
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
        Public Property OkamStav As Decimal
        Public Property DispStav As Decimal
        Public Property SpodnyLimit As Decimal
        Public Property DopZasoba As Decimal
        Public Property NakupBezDPH As Decimal
        Public Property Cena1 As Decimal
        Public Property Cena2 As Decimal
        Public Property Cena1DPH As Decimal
        Public Property Cena2DPH As Decimal
        Public Property Platnost As ePlatnostKarty
    End Class

End Class
End Namespace
