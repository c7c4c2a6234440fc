Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace Global.ObneDor.SelneRix.Win
Partial Public Class EditSaldoManual
    Inherits _frmEditDetail

    Friend WithEvents BCalcEditPredpisBezDPH As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDobropis As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridSplKalendar As uPanelGridSplatkovyKalendar
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNulSplat As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BSpinEditPocSplat As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatNulSpla As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BSpinEditDenSplatky As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonOdstranKalendar As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSpinEditMesiacSplatky As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BCheckEditRocnaSplatka As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemRocnaSplatka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemMesiacSplatky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemRocnaSplatka As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcPohyb As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemPohyb As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditNepocitatPenale As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemNepocitatPenale As ObneDor.Fw.Win.bLayoutControlItem

    Public Sub New(ByVal lEDP As ObneDor.Fw.Win.EditDetailParametre, ByVal Doklad As iPolSaldo)
        MyBase.New(lEDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' The document is assigned before Inicializuj runs, so initialisation already sees it and
        ' Zdroj resolves to it rather than to Saldo.Zdroj.
        DokladPol = Doklad

        Inicializuj()

        ' Only this constructor sets the saldo bar colour, and it does so after Inicializuj, so
        ' this value wins over any colour set during initialisation.
        BarBackgroundColor = Konstanty.BackColorSaldo
    End Sub
    ''' <summary>
    ''' This constructor leaves DokladPol as Nothing, so Zdroj always falls back to the source of
    ''' the edited saldo.
    ''' </summary>
    Public Sub New(ByVal lEDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(lEDP)
        ' This call is required by the designer.
        InitializeComponent()

        Inicializuj()

    End Sub
    ''' <summary>
    ''' The document passed in takes precedence over the saldo's own source. Either one must be an
    ''' XPObjectObneDor, otherwise CType throws InvalidCastException. With no document, Saldo must
    ''' not be Nothing.
    ''' </summary>
    Public ReadOnly Property Zdroj As XPObjectObneDor
        Get
            If DokladPol IsNot Nothing Then
                Return CType(DokladPol, XPObjectObneDor)
            Else
                Return CType(Saldo.Zdroj, XPObjectObneDor)
            End If
        End Get
    End Property
    Public ReadOnly Property Saldo As tSaldo
        Get
            Return EditObject
        End Get
    End Property
    Dim criteriaUcet As CriteriaOperator = Nothing
    Dim criteriaUcetUhrada As CriteriaOperator = Nothing
    ''' <summary>
    ''' Set only by the constructor that takes a document. Because the field is public, it can be
    ''' replaced later, which changes what Zdroj returns.
    ''' </summary>
    Public DokladPol As iPolSaldo


End Class
End Namespace
