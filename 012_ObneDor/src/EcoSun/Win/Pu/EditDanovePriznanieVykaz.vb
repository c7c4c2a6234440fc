' Declares, as one part of a designer-generated partial form class that inherits from the
' framework form _frmEditDetail, the editor controls, toolbar buttons and layout item the form
' holds, plus one private DataTable field.
Imports DevExpress.Spreadsheet
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win.Dialogs
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDanovePriznanieVykaz
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in any part of this partial class bind to these controls' events
    ''' with Handles clauses, and assigning a new control to a field moves those bindings to the new
    ''' control.
    ''' </summary>
    Friend WithEvents BChs01_uplatnujemPar17 As Fw.Win.bCheckEdit
    Friend WithEvents BCs05tabBr06 As Fw.Win.bCalcEdit
    ''' <summary>
    ''' The bar buttons are declared WithEvents like the editors, so their ItemClick events can be
    ''' handled through Handles clauses.
    ''' </summary>
    Friend WithEvents BarButtonItemNapocetzHK As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BTs15cieleProjektu As Fw.Win.bTextEdit
    Friend WithEvents BarButtonItemNapocetVlOrg As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonEditCestaNaUlozenieXML As Fw.Win.bButtonEditPriecinok
    Friend WithEvents BLayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTs03r610text As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3forma As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3ico As Fw.Win.bTextEdit
    Friend WithEvents BCs16prijimatel3suma As Fw.Win.bCalcEdit
    Friend WithEvents BCs16prijimatel3poradie As Fw.Win.bCalcEdit
    Friend WithEvents BTs16prijimatel3meno As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3cislo As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3ulica As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3obec As Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3psc As Fw.Win.bTextEdit

    ''' <summary>
    ''' This field is not WithEvents, so no Handles clause can bind to it, and Private keeps it
    ''' visible only inside this class, across all of its partial parts.
    ''' </summary>
    Private dtObdobia As DataTable

End Class
End Namespace
