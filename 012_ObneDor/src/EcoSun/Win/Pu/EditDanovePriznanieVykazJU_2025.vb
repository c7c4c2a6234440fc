' Declares, inside a designer-generated Partial class, the controls of an edit-detail form that
' inherits ObneDor.Fw.Win._frmEditDetail: text, calculator, check and date editors, layout groups
' and items, picture boxes and two DevExpress scrollable containers. Partial merges these
' declarations with any other Partial declaration of the same class name. Each control is a Friend
' WithEvents field, so code in this assembly can reach it, and a method of the class can bind to
' its events with a Handles clause. Two private fields at the end hold per-instance state for the
' form.
Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditDanovePriznanieVykazJU_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each field whose name starts with BT is a bTextEdit, each starting with BC (without h) a
    ''' bCalcEdit, each starting with BCh a bCheckEdit, and each starting with BD a bDateEdit, so
    ''' the prefix tells the editor type when these names appear in handler code.
    ''' </summary>
    Friend WithEvents BTs12z4odstavec As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs12z4paragraf As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCs12z4zToho As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs12z4vydavky As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs12z4prijmy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTs12z4stat As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCs05r50a_04odpocet As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05r50a_02strata As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05r054a As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs12r146a As ObneDor.Fw.Win.bCalcEdit
    ''' <summary>
    ''' The two check editors in this block are the only bCheckEdit fields on the form.
    ''' </summary>
    Friend WithEvents BChs12r153neuplatnujemPar50aa As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BTs12r153bMeno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs12r153aMeno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs12r153bPriezvisko As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs12r153aPriezvisko As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs12r153bRCza As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs12r153aRCza As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs12r153bRCpred As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs12r153aRCpred As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BChs12r153nahradnaStarostlivost As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The s16 date editors come in od/do pairs for rows r1 through r5, ten fields in all.
    ''' </summary>
    Friend WithEvents BDs16r5do As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs16r5od As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs16r4do As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs16r4od As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs16r3do As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs16r3od As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs16r2do As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs16r2od As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs16r1do As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs16r1od As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTs16p1Cdic As ObneDor.Fw.Win.bTextEdit
    ''' <summary>
    ''' Layout groups and items are declared next to the controls of the same section.
    ''' </summary>
    Friend WithEvents BLayoutControlGroup17 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Rows r1 through r5 of s16 each have an s2 and an s3 calculator, while r6, r7 and r8 have one
    ''' calculator each.
    ''' </summary>
    Friend WithEvents BCs16r8 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16r7 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16r6 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16r5s3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16r4s3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16r3s3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16r2s3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16r1s3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16r5s2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16r4s2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16r3s2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16r2s2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs16r1s2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents BLayoutControlGroup18 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' The s19 section has fourteen calculators, r1 to r14, declared in descending order, plus one
    ''' text editor.
    ''' </summary>
    Friend WithEvents BCs19r14 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs19r13 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs19r12 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs19r11 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs19r10 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs19r9 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs19r8 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs19r7 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs19r6 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs19r5 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs19r4 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs19r3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs19r2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs19r1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTs19dic As ObneDor.Fw.Win.bTextEdit
    ''' <summary>
    ''' XtraScrollableControl is a DevExpress container that scrolls the controls placed in it.
    ''' </summary>
    Friend WithEvents XtraScrollableControl19 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents XtraScrollableControl20 As DevExpress.XtraEditors.XtraScrollableControl

    ''' <summary>
    ''' A reference field, so it is Nothing until code of this class assigns a DataTable.
    ''' </summary>
    Private dtObdobia As DataTable
    ''' <summary>
    ''' Being a Boolean field, it starts as False for each new form instance.
    ''' </summary>
    Private napocet As Boolean

End Class
End Namespace
