' Declares the controls of a detail-edit form derived from the framework's _frmEditDetail base,
' along with two private state fields. The controls are calculation, text, date and check editors,
' layout groups and items, a scrollable panel, a picture box and toolbar buttons. Every control
' field is declared WithEvents, so a method whose Handles clause names one of these fields is
' attached to that control's events when the field is assigned, and detached when the field is
' reassigned. Because the control fields are Friend, any code in the same assembly can read or
' replace them directly.
Namespace EcoSun.Win.Pu
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Public Class EditDanovePriznanieVykaz2024
        Inherits ObneDor.Fw.Win._frmEditDetail

        'Required by the Control Designer
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' Most numeric entry boxes on the form are the framework's bCalcEdit type rather than a
        ''' raw DevExpress editor, so behaviour shared by those editors comes from that one type.
        ''' The four fields at the start share one name prefix and differ only in their suffix.
        ''' </summary>
        Friend WithEvents BCs08tabHr03prijmy As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs08tabHr02vydavky As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs08tabHr02prijmy As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs08tabHr01 As ObneDor.Fw.Win.bCalcEdit
        ''' <summary>
        ''' Layout groups and items arrange the editors on the form, so moving or removing an
        ''' editor's layout item changes where it appears.
        ''' </summary>
        Friend WithEvents BLayoutControlGroup16 As ObneDor.Fw.Win.bLayoutControlGroup
        ''' <summary>
        ''' A DevExpress XtraScrollableControl adds scroll bars when its contents are larger than
        ''' its visible area.
        ''' </summary>
        Friend WithEvents XtraScrollableControl101 As DevExpress.XtraEditors.XtraScrollableControl
        ''' <summary>
        ''' The calculation editors from here to BCs10par17Fr01s11 share one name stem and differ
        ''' only in the trailing part. Several of them come in pairs whose names end in s11 and s21.
        ''' </summary>
        Friend WithEvents BCs10par17Fr231 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr221 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr211 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr201 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr19s21 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr19s11 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr18s21 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr18s11 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr17s21 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr17s11 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr16s21 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr16s11 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr15s21 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr15s11 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr14s21 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr14s11 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr131 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr121 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr111 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr101 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr091 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr081 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr071 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr06s21 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr06s11 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr05s21 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr05s11 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr04s21 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr04s11 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr03s21 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr03s11 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr02s21 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17fr02s11 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr01s21 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10par17Fr01s11 As ObneDor.Fw.Win.bCalcEdit
        ''' <summary>
        ''' This is the only text editor in the block; all the neighbouring fields are calculation
        ''' editors.
        ''' </summary>
        Friend WithEvents BTs10dic1 As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents PictureBox101 As System.Windows.Forms.PictureBox
        Friend WithEvents BLayoutControlGroup18 As ObneDor.Fw.Win.bLayoutControlGroup
        Friend WithEvents BLayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
        ''' <summary>
        ''' These BarButtonItem fields raise ItemClick when pressed. Because they are declared
        ''' WithEvents, a method that handles ItemClick for one of them reacts to that button.
        ''' </summary>
        Friend WithEvents BarButtonItemNapocetzHK1 As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemNapocetVlOrg1 As DevExpress.XtraBars.BarButtonItem
        ''' <summary>
        ''' Three check editors share the s01 prefix. Their on or off state is read through the
        ''' framework's bCheckEdit type.
        ''' </summary>
        Friend WithEvents BChs01_neplatitMinDan As ObneDor.Fw.Win.bCheckEdit
        Friend WithEvents BChs01_zapocitanieMinDan As ObneDor.Fw.Win.bCheckEdit
        Friend WithEvents BChs01_polMinDan As ObneDor.Fw.Win.bCheckEdit
        ''' <summary>
        ''' These calculation editors are distinguished only by the numeric suffix after r.
        ''' </summary>
        Friend WithEvents BCs04r1000 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs04r920 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs04r910 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs04r900 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs04r840 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs04r830 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs04r820 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs04r810 As ObneDor.Fw.Win.bCalcEdit
        ''' <summary>
        ''' The BCs10kr fields form a set indexed by the number after kr and the number after s.
        ''' Column s1 of each index is held by a pair of date editors declared further down.
        ''' </summary>
        Friend WithEvents BCs10kr1s5 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr1s4 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr1s3 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr4s5 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr3s5 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr2s5 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr4s4 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr3s4 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr2s4 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr4s3 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr3s3 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr2s3 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr4s2 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr3s2 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr2s2 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr1s2 As ObneDor.Fw.Win.bCalcEdit
        ''' <summary>
        ''' The date editors come in od and do pairs, one pair for each kr index from 1 to 4.
        ''' </summary>
        Friend WithEvents BDs10kr4s1do As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents BDs10kr4s1od As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents BDs10kr3s1do As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents BDs10kr3s1od As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents BDs10kr2s1do As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents BDs10kr2s1od As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents BDs10kr1s1do As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents BDs10kr1s1od As ObneDor.Fw.Win.bDateEdit
        ''' <summary>
        ''' These five calculation editors are numbered 1 to 5 after lr.
        ''' </summary>
        Friend WithEvents BCs10lr5 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10lr4 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10lr3 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10lr2 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10lr1 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr5s5 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCs10kr5s4 As ObneDor.Fw.Win.bCalcEdit
        ''' <summary>
        ''' One text editor and an od/do pair of date editors share the s09tabJ stem.
        ''' </summary>
        Friend WithEvents BTs09tabJtin As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents BDs09tabJdatumDo As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents BDs09tabJdatumOd As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents BChs01_polLicencieE As ObneDor.Fw.Win.bCheckEdit

        ''' <summary>
        ''' This table is private to the class and starts as Nothing. Code that reads it must run
        ''' only after it has been assigned.
        ''' </summary>
        Private dtObdobia As DataTable
        ''' <summary>
        ''' This flag starts as False when the form is created, because that is the default for an
        ''' unassigned Boolean field.
        ''' </summary>
        Private napocet As Boolean
    End Class
End Namespace
