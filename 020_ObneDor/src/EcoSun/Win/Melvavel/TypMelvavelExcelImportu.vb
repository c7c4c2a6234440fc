' Lists four Excel import kinds, numbered from 0 in declaration order.
Namespace EcoSun.Win.Melvavel
Public Enum TypMelvavelExcelImportu
    XlsImportKrst
    XlsImportKonfirmacia
    XlsImportSobas
    XlsImportPohreb
End Enum
End Namespace
