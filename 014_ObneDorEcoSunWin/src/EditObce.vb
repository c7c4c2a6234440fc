' Edit form for a municipality record: the constructors bind text boxes and district and region
' lookups to properties of the edited object, and after each save the codes of the chosen district
' and region are copied into their own fields and committed again.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo

Public Class EditObce
    Inherits _frmEditDetail

#Region "Konstruktory"
    Public Sub New()

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Pridajte akékoľvek inicializácie do InitializeComponent().
        Me.InitProperties()

    End Sub

    Public Sub New(lEDP As EditDetailParametre)
        MyBase.New(lEDP)

        ' Toto volanie je vyžadované návrhárom.
        Me.InitializeComponent()

        ' Pridajte akékoľvek inicializácie do InitializeComponent().
        Me.InitProperties()

    End Sub

    Private Sub InitProperties()

        Me.BindXpoTextEdit(BTextEditMesto, "NazovObce")
        Me.BindXpoTextEdit(BTextEditPSC, "PSC")
        Me.BindXpoLookup(Me.BLookUpEditXnoOkres, "Okres", New XPCollectionSun(Me.EditUnitOfWork, GetType(tOkres)), String.Format("{0}!", "Okres"), New String() {"Okres"})
        Me.BindXpoLookup(Me.BLookUpEditXnoKraj, "Kraj", New XPCollectionSun(Me.EditUnitOfWork, GetType(tKraj)), String.Format("{0}!", "Kraj"), New String() {"Kraj"})
        Me.BindXpoTextEdit(BTextEditKod, "KodObce_New")
        Me.BindXpoTextEdit(BTextEditKodOld, "KodObce")

        InitPanels()

    End Sub

#End Region

#Region "Property"

    Private ReadOnly Property EditObjectObce() As tObce
        Get
            ' CType throws if the edited object is not a tObce, so every handler below relies on
            ' the form editing only that type.
            Return CType(Me.EditObject, tObce)
        End Get
    End Property

#End Region

#Region "EditDetail"


    Private Sub EditObce_AfterSave() Handles Me.AfterSave

        ' When no district is chosen, OkresObce keeps its earlier value rather than being cleared;
        ' the region works the same way.
        If EditObjectObce.Okres IsNot Nothing Then
            EditObjectObce.OkresObce = EditObjectObce.Okres.OkresKod
        End If
        If EditObjectObce.Kraj IsNot Nothing Then
            EditObjectObce.KrajObce = EditObjectObce.Kraj.KrajKod
        End If

        ' The codes are set after the save has run, so this second commit is what writes them.
        Me.EditUnitOfWork.CommitChanges()

    End Sub

#End Region

End Class
