' Declares part of a designer-generated edit form based on _frmEditDetail whose input controls and
' toolbar buttons are WithEvents fields, so code in any part of this partial class can handle
' their events with Handles clauses.
Namespace EcoSun.Win.Pu
''' <summary>
''' Hlavný formulár pre Daňové priznanie a výkaz 2021
''' Formulár obsahuje všetky 16 strán daňového priznania
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDanovePriznanieVykaz2021
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each BC-prefixed field is a bCalcEdit and each BT-prefixed field a bTextEdit.
    ''' </summary>
    Friend WithEvents BCs05tabBr06 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BarButtonItemNapocetzHK As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BTs15cieleProjektu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BarButtonItemNapocetVlOrg As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonEditCestaNaUlozenieXML As ObneDor.Fw.Win.bButtonEditPriecinok
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTs03r610text As ObneDor.Fw.Win.bTextEdit
    ''' <summary>
    ''' These nine fields share the s16prijimatel3 stem, one control per value of the same entry.
    ''' </summary>
    Friend WithEvents BTs16prijimatel3forma As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3ico As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCs16prijimatel3suma As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16prijimatel3poradie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTs16prijimatel3meno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3cislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3ulica As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3obec As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs16prijimatel3psc As ObneDor.Fw.Win.bTextEdit

    ''' <summary>
    ''' Being Private, this table is reachable only from this class's own partial files.
    ''' </summary>
    Private dtObdobia As DataTable

#Region "Počítanie"

#End Region

End Class

End Namespace
