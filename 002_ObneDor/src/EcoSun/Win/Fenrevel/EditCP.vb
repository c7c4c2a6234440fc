' Declares the controls of an edit form for tDokladCP documents, built on EditDokladExterny. The
' fields have no initializers, so each stays Nothing until it is assigned; this is why the
' constructor calls InitializeComponent before anything else runs. The EditDokladCP property
' exposes the base form's EditObject as tDokladCP, so code working with this form reads the edited
' document through one typed property rather than converting EditObject itself.
Namespace EcoSun.Win.Fenrevel
Partial Public Class EditCP
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny

    ''' <summary>
    ''' Numeric calc editors. Because the field is declared WithEvents, any handler that names it in
    ''' a Handles clause is attached when the field is assigned. That handler is detached again if
    ''' the field is later pointed at another control.
    ''' </summary>
    Friend WithEvents BCalcEditInzPovStatPozPos As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZhotoveniePrudu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDodatocneStavebneUpravy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNakladyNaMontaz As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDopravneNaklady As ObneDor.Fw.Win.bCalcEdit
    ''' <summary>
    ''' Layout containers. A bLayoutControlItem places one control in the form's layout, and the
    ''' empty space items only fill gaps between rows and columns.
    ''' </summary>
    Friend WithEvents BLayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Spacing uses both the plain DevExpress EmptySpaceItem and the framework's bEmptySpaceItem in
    ''' the same layout, so a search for spacers has to cover both types.
    ''' </summary>
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem30 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' Labels placed in the layout beside the editors they caption.
    ''' </summary>
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLayoutControlItem31 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel7 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel6 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel5 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel4 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel3 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel2 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLayoutControlItem32 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem33 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem34 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem36 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem37 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Further calc editors, laid out with their own layout items and spacers below.
    ''' </summary>
    Friend WithEvents BCalcEditRezerva As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditMaxVyskaProviz As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVyskaProvizie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSucetProvizii As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem38 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem36 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem39 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem40 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem41 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditNakupZariadeniaPoZlave As ObneDor.Fw.Win.bCalcEdit
    ''' <summary>
    ''' Unlike the numbered layout items, this one repeats the name of the editor declared just
    ''' above it, and layZlavaVPercentachZNakupuZariadenia does the same for its editor. That makes
    ''' these two rows easy to find by name.
    ''' </summary>
    Friend WithEvents layNakupZariadeniaPoZlave As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZlavaVPercentachZNakupuZariadenia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layZlavaVPercentachZNakupuZariadenia As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Lookup for choosing the partner. It is declared together with BSearchLookUpEditLinq1View, a
    ''' GridView whose name follows the lookup's type rather than this field's name.
    ''' </summary>
    Friend WithEvents BSearchLookUpPartner As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem42 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKonecnaMarza As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditFinalnaCena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem43 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem44 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel9 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel8 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLayoutControlItem45 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem46 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditPredajnaCenaPoZlave As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem47 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' The only combo box on the form. Apart from the partner lookup, it is the only control that
    ''' offers a choice from a list.
    ''' </summary>
    Friend WithEvents BComboBoxEditPrepocet As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents BLayoutControlItem48 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem13 As ObneDor.Fw.Win.bEmptySpaceItem

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every control field above is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Typed view of the base form's EditObject, read on each access rather than cached, so it
    ''' always reflects the object the form currently edits.
    ''' </summary>
    Public ReadOnly Property EditDokladCP() As ObneDor.EcoSun.Data.tDokladCP
        Get
            ' Returned as tDokladCP, so callers use the document's members without writing their
            ' own conversion.
            Return Me.EditObject
        End Get
    End Property

End Class
End Namespace
