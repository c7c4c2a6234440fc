' A detail edit form for one tOpravnaPolozkaSaldo record. The parameterised constructor builds the
' controls and then calls inicializuj, which binds each editor to a property of the edited object.
' A record flagged Zauctovane is opened read-only. The date, the two amounts and the document
' number are plain bindings, while the document kind and the two accounts are lookups.
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.View
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Modes

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Public Class EditOprPolSaldo
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Returns EditObject converted to tOpravnaPolozkaSaldo, or Nothing when no object is being
    ''' edited.
    ''' </summary>
    Public ReadOnly Property dwl() As tOpravnaPolozkaSaldo
        Get
            If EditObject Is Nothing Then
                Return Nothing
            Else
                Return EditObject
            End If
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' InitializeComponent must run before inicializuj, because the bindings reference the
    ''' designer-created editors.
    ''' </summary>
    Public Sub New(ByVal lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        InitializeComponent()
        inicializuj()

        Me.BarBackgroundColor = EcoSun.Data.Konstanty.BackColorSaldo

    End Sub

    Private Sub inicializuj()

        ' Skips record access and binding in the designer, where no edited object is available.
        If Systemove.IsDesignMode Then Return

        ' Assumes dwl is set here; a Nothing object would throw on this property access.
        If dwl.Zauctovane Then
            EditMod = ObneDor.Fw.Win.EditMod.DisplayMod
        End If

        BindXpoDateEdit(BDateEditDatum, "Datum")
        BindXpoTextEdit(BCalcEditDanCiast, "CiastkaOpDanova")
        BindXpoTextEdit(BCalcEditUctCiast, "CiastkaOpUctovna")
        BindXpoLookupView(bLookUpEditDruh, "Druh", GetView(Of tDruhUctDokladu)(Nothing, Nothing), "DruhDokladu!", New String() {"Druh", "Nazov"}, 0)
        BindXpoTextEdit(BTextEditCisloDokladu, "CisloDokladu")
        ' Both account lookups share one tUcetAnalytika view and the Ucet/Nazov columns, but they
        ' bind to different properties.
        BindXpoLookupView(BLookUpEditUcetMD, "Ucet", GetView(Of tUcetAnalytika)(Nothing, Nothing), "UcetMD!", New String() {"Ucet", "Nazov"}, 0)
        BindXpoLookupView(BLookUpEditUcetDL, "Ucet", GetView(Of tUcetAnalytika)(Nothing, Nothing), "UcetDL!", New String() {"Ucet", "Nazov"}, 0)


    End Sub

   
End Class
