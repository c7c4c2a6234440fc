' Adds to the shared module an enumeration of six import kinds, two of which are marked as not
' browsable.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet
Imports Newtonsoft.Json.Linq
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.EcoSun.Data.Esw.tZamestnanec
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Fenrevel.tDskBudget
Imports ObneDor.EcoSun.Data.Fenrevel.tUhrada
Imports ObneDor.EcoSun.Data.Fenrevel.tZarucenie
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Module SpolFunES

    ''' <summary>
    ''' Values are set explicitly from 0 to 5, so inserting or reordering members doesn't change the
    ''' integer any name maps to.
    ''' </summary>
    Public Enum eTypImportEcoSunOnline
        PF = 0
        FV = 1
        ''' <summary>
        ''' Only the first four members lack Browsable(False), so components that honor
        ''' BrowsableAttribute show just these four.
        ''' </summary>
        FD = 2
        PFD = 3
        ' s13g002f: names of the other data version the document windows (002, issue 23) use
        <System.ComponentModel.Browsable(False)> OasisSkladTovaru = 4
        ' s14g002k: uPanelGridOVPFD's import of the issued orders (002)
        <System.ComponentModel.Browsable(False)> ObjVystavene = 5
    End Enum

End Module
