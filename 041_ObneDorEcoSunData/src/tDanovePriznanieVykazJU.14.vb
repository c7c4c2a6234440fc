Imports DevExpress.Pdf.Native.BouncyCastle.Asn1.X509
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraSpreadsheet.Model
Imports FcsExpression
Imports System.Collections.Concurrent
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.BaseGrid4.Export

Partial Public Class tDanovePriznanieVykazJU
  Inherits XpoEcoSunRocna

End Class
