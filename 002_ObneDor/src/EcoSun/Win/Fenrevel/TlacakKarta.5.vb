' Adds to TlacakKarta a private enum whose members pair a numeric code with display text in a
' Description attribute.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports DevExpress.Export
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraRichEdit.Layout
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.eReportOhrev
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Menu
Imports DevExpress.XtraCharts
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel

Partial Public Class TlacakKarta
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    ''' <summary>
    ''' The thousands digit separates external receipts (1) from external issues (2), and the last
    ''' digit separates itemized records (1) from by-date records (2); for example, VE_datum is
    ''' 2002.
    ''' </summary>
    Private Enum eTypZaznamuOPrijmeAVydaji
        <Description("Príjem externý - položkovite")> PE_pol = 1001
        <Description("Príjem externý - po dátumoch")> PE_datum = 1002
        <Description("Výdaj externý - položkovite")> VE_pol = 2001
        <Description("Výdaj externý - po dátumoch")> VE_datum = 2002
    End Enum
End Class
End Namespace
