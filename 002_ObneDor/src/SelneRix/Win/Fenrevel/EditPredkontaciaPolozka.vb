' Edit form that hands its inherited edit object, unit of work and collection to an embedded
' panel, which does the editing. The parameterized constructor wires the panel, Load initializes
' it outside design mode, and Closing commits the pending bound edit.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base

Namespace SelneRix.Win.Fenrevel
Public Class EditPredkontaciaPolozka
    Inherits _frmEditDetail

#Region "konstruktor"

    ''' <summary>
    ''' Skips InitProperties, so the panel gets no edit context.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()
        ' Must follow InitializeComponent, which creates the panel this method configures.
        InitProperties()

    End Sub

    Private Sub InitProperties()

        UPanelPredkontacie1.EditObject = Me.EditObject
        UPanelPredkontacie1.EditUnitOfWork = Me.EditUnitOfWork
        UPanelPredkontacie1.EditCollection = Me.EditCollection

        ' Runs only after all three edit properties are assigned.
        UPanelPredkontacie1.InitProperties()

        InitPanels()

    End Sub

#End Region

#Region "Premenne"

    Private _editPredkont As tPredkontaciaOasis

#End Region

#Region "udalosti formulara"

    Private Sub EditPredkontaciaDoklad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then
            Exit Sub
        End If


        UPanelPredkontacie1.Init(False)

    End Sub

#End Region

#Region "udalosti panelov"

    Private Sub EditPredkontaciaPolozka_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Ends the current binding edit so pending control changes reach the collection item
        ' before the form closes.
        Me.BindingContext(Me.EditCollection).EndCurrentEdit()

    End Sub

#End Region

End Class
End Namespace
