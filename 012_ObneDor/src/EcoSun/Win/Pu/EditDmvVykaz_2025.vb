' Declares the designer-side fields of an edit-detail form derived from the framework's
' _frmEditDetail base, so the form inherits that base's detail-editing behaviour. The controls are
' Friend WithEvents fields, so any part of this partial class can attach handlers with Handles
' clauses, and other code in the assembly can reach them. One private DataTable sits beside the
' controls and is shared by all parts of the class.
Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditDmvVykaz_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to a WithEvents field moves any Handles-based handlers from the old
    ''' control to the new one, so replace these controls only by assigning to the field.
    ''' </summary>
    Friend WithEvents BDateEditB25DatumNarodenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEditB45Pocetstran3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB44DanDP As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB43CelkovaDanDP As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB42PocetVozidielDP As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB41PocetStran3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB40PredpokladanaDan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB39Preplatok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB38DanNaUhradu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB37ZaplatenePreddavky As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB36CelkovaDan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB35PocetVozidiel As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatumVyhlasenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumPreplatku As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditBankaIban As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditBankaKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditBankaUcet As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BImageComboBoxEditParagraf9 As ObneDor.Fw.Win.bImageComboBoxEdit
    ''' <summary>
    ''' Each check box is an independent control, and nothing in these declarations makes any group
    ''' of them mutually exclusive.
    ''' </summary>
    Friend WithEvents BCheckEditNaUcet As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPostPoukazka As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDruhDPdodatocne As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDruhDPopravne As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDruhDPpriznanie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPodavaSpravca As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPodavaDedic As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPodavaZastupca As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPodavaNastupca As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPodavaStatutar As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPodavaLikvidator As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZiadamPreplatok As ObneDor.Fw.Win.bCheckEdit

    ''' <summary>
    ''' This is not a designer control; it holds Nothing until code in the class assigns it, so
    ''' check for that before use.
    ''' </summary>
    Private dtObdobia As DataTable

End Class
End Namespace
