' Holds one record as a value type with two integers, two strings, a Decimal and a
' tDefiniciaMzdovaPolozka.
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Docs
Imports DevExpress.Office.Utils
Imports DevExpress.Office
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pam
''' <summary>
''' Assigning or passing ByVal copies the record, so edits to a copy leave the source unchanged.
''' </summary>
Public Structure MzdPol
    Property Poradie As Integer
    Property Kod As String
    Property Nazov As String
    Property Ciastka As Decimal
    Property SkupinaZobrazenia As Integer
    Property MzdovaPolozka As tDefiniciaMzdovaPolozka
End Structure
End Namespace
