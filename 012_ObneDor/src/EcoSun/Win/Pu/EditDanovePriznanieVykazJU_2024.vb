' Declares the controls of a DevExpress-based edit form that derives from _frmEditDetail, as the
' designer-generated half of a partial class. Check, calc, text and date edits, two bar buttons, a
' folder-picker button edit and a layout item are held as Friend WithEvents fields, so the other
' part of the class can attach handlers with Handles clauses. Two private fields, a DataTable and
' a Boolean flag, hold state that this part never reads or writes.
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraPrinting
Imports ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every editor field is declared WithEvents, so any Handles clause naming it binds to whatever
    ''' instance the field currently holds. Assigning a new control to the field detaches those
    ''' handlers from the old instance and attaches them to the new one. Setting the field to
    ''' Nothing silently drops them.
    ''' </summary>
    Friend WithEvents BChs12c4suhlas As bCheckEdit
    Friend WithEvents BCs12splnam3perc As bCheckEdit
    Friend WithEvents BCs12r151 As bCalcEdit
    Friend WithEvents BCs12c4r5 As bCalcEdit
    Friend WithEvents BCs12c4r3 As bCalcEdit
    Friend WithEvents BCs12c4r2 As bCalcEdit
    Friend WithEvents BCs12c4r1 As bCalcEdit
    Friend WithEvents BTs12prijimatelMeno As bTextEdit
    Friend WithEvents BTs12prijimatelICO As bTextEdit
    Friend WithEvents BTs12Zaznamy As bTextEdit
    Friend WithEvents BDs13datumDanovnik As bDateEdit
    Friend WithEvents BDs13datumPodpis As bDateEdit
    Friend WithEvents BCs13pocetPriloh As bCalcEdit
    Friend WithEvents BCs13rekreaciaSuma As bCalcEdit
    Friend WithEvents BChs13ziadamUcet As bCheckEdit
    Friend WithEvents BChs13ziadamPoukazkou As bCheckEdit
    Friend WithEvents BChs13ziadamPreplatok As bCheckEdit
    Friend WithEvents BChs13rekreacia As bCheckEdit
    Friend WithEvents BTs13iban As bTextEdit
    ''' <summary>
    ''' The row-style suffixes in these names (r07, r08, r09) do not follow declaration order.
    ''' Locate a control by its name rather than by its position in this list.
    ''' </summary>
    Friend WithEvents BCs14r08 As bCalcEdit
    Friend WithEvents BCs14r07 As bCalcEdit
    Friend WithEvents BCs14r09 As bCalcEdit
    Friend WithEvents BCs16r02s04 As bCalcEdit
    Friend WithEvents BCs16r02s02 As bCalcEdit
    Friend WithEvents BDs16datumr02s01do As bDateEdit
    Friend WithEvents BDs16datumr02s01od As bDateEdit
    Friend WithEvents BCs16r03s04 As bCalcEdit
    Friend WithEvents BCs16r03s02 As bCalcEdit
    Friend WithEvents BDs16datumR03s01do As bDateEdit
    Friend WithEvents BDs16datumR03s01od As bDateEdit
    Friend WithEvents BCs16R04s04 As bCalcEdit
    Friend WithEvents BCs16R04s02 As bCalcEdit
    Friend WithEvents BDs16datumR04s01do As bDateEdit
    Friend WithEvents BDs16datumR04s01od As bDateEdit
    Friend WithEvents BCs16R12 As bCalcEdit
    Friend WithEvents BCs16R11 As bCalcEdit
    Friend WithEvents BCs16R10s04 As bCalcEdit
    Friend WithEvents BCs16R06s04 As bCalcEdit
    Friend WithEvents BCs16R05s04 As bCalcEdit
    Friend WithEvents BCs16R05s02 As bCalcEdit
    Friend WithEvents BDs16datumR05s01do As bDateEdit
    Friend WithEvents BDs16datumR05s01od As bDateEdit
    Friend WithEvents BCs17r01vynos As bCalcEdit
    Friend WithEvents BChs01_prepojenie As bCheckEdit
    Friend WithEvents BCs05r055 As bCalcEdit
    ''' <summary>
    ''' These are DevExpress XtraBars items. Because they are WithEvents, their ItemClick event can
    ''' be wired by a Handles clause in the other part of the class without explicit AddHandler
    ''' calls.
    ''' </summary>
    Friend WithEvents BarButtonItemNapocetzHK As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNapocetVlOrg As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This field has the same WithEvents binding as the editors above. Renaming it breaks every
    ''' Handles clause that refers to it.
    ''' </summary>
    Friend WithEvents ButtonEditCestaNaUlozenieXML As bButtonEditPriecinok
    Friend WithEvents BLayoutControlItem17 As bLayoutControlItem
    Friend WithEvents BTs01r06TitulZa As bTextEdit
    Friend WithEvents BTs01r06TitulPred As bTextEdit
    Friend WithEvents BTs01r05Meno As bTextEdit
    Friend WithEvents BChs01_nerezident As bCheckEdit
    Friend WithEvents BDateEditS01r02datumNarodenia As bDateEdit
    Friend WithEvents BTs01r16psc As bTextEdit
    Friend WithEvents BTs01r17obec As bTextEdit
    Friend WithEvents BTs01r20titulZa As bTextEdit
    Friend WithEvents BTs01r20titulPred As bTextEdit
    Friend WithEvents BTs01r19meno As bTextEdit
    Friend WithEvents BTs01r26stat As bTextEdit
    Friend WithEvents BTs01r22ulica As bTextEdit
    Friend WithEvents BTs01r21rodneCislo As bTextEdit
    Friend WithEvents BTs01r21rodneCisloZa As bTextEdit
    Friend WithEvents BCs02r30sumaDochodku As bCalcEdit
    Friend WithEvents BTs02r31manzelRCza As bTextEdit
    Friend WithEvents BTs02r31manzelRC As bTextEdit
    Friend WithEvents BTs02r31manzelMeno As bTextEdit
    Friend WithEvents BCs02r32manzelUplatnujem As bCheckEdit
    Friend WithEvents BCs02r29poberalDochodok As bCheckEdit
    Friend WithEvents BTs02r33_1meno As bTextEdit
    Friend WithEvents BCs05r47_04odpocet As bCalcEdit
    Friend WithEvents BCs05r47_03odpocet As bCalcEdit
    Friend WithEvents BCs05r47_02strata As bCalcEdit
    Friend WithEvents BCs17r08 As bCalcEdit
    ''' <summary>
    ''' The name carries the "BD" prefix but the field is typed bTextEdit, while the two fields
    ''' after it use "BT" and are typed bDateEdit. Check the declared type rather than the prefix
    ''' before casting or reading values.
    ''' </summary>
    Friend WithEvents BD_s01_r12_tin As bTextEdit
    Friend WithEvents BT_s01_r12_do As bDateEdit
    Friend WithEvents BT_s01_r12_od As bDateEdit

    ''' <summary>
    ''' Has no initializer, so it stays Nothing until code elsewhere in the class assigns it. Any
    ''' access before that assignment raises a NullReferenceException.
    ''' </summary>
    Private dtObdobia As DataTable
    ''' <summary>
    ''' Defaults to False until code elsewhere in the class sets it.
    ''' </summary>
    Private napocet As Boolean

End Class
End Namespace
