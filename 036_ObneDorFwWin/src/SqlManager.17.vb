' Adds to the partial SqlManager form class a nested integer enum whose six members carry explicit
' values 0 through 5.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPivotGrid.DataSource
Imports DevExpress.XtraRichEdit.Services
Imports DevExpress.XtraSpreadsheet.Model
Imports Newtonsoft.Json
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.Controls
Imports System.Data.SqlTypes
Imports System.IO.Compression

Partial Public Class SqlManager
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Explicit values keep each member's integer fixed even if the members are reordered.
    ''' </summary>
    Public Enum eSqlToken As Integer
        Slovo = 0
        Symbol = 1
        Medzera = 2
        Retazec = 3
        Identifikator = 4
        Komentar = 5
    End Enum


End Class
