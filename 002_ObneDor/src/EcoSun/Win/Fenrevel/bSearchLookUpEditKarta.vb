' Search lookup for stock cards (tKarta) with a quick starts-with search. Typing a period switches
' the popup filter to StartsWith, opens the popup and puts a period in its find box, and closing
' the popup restores the previous filter mode. Bodka tracks this: 0 is idle, 1 means a period was
' pressed and the popup is pending, and 2 means the popup was prefilled. The full card window is
' reused per Agenda through oAplikaciaWin, and a card picked there sets the parent warehouse
' lookup to that card's warehouse.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Public Class bSearchLookUpEditKarta
        Inherits bSearchLookUpEditLinq

        Public NadradenyLookUpEditXpc As bLookUpEditXpc
        Public Agenda As String
        Public oAplikaciaWin As AplikaciaWin
        Public CriteriaPreDoklad As CriteriaOperator
        
        '''  Defaultna merna jednotka.
        Public DefaultMjPV As tMjPV

        Private Bodka As Integer = 0
        Private OldFilterMode As PopupFilterMode = PopupFilterMode.Default

        Sub New()
            MyBase.New
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl
            ' At run time, with more than two buttons, the third is hidden and the first becomes a
            ' Delete button.
            If Not ObneDor.Fw.Base.Systemove.IsDesignMode And Me.Properties.Buttons.Count > 2 Then
                Me.Properties.Buttons( 2 ).Visible = False
                Me.Properties.Buttons.Item( 0 ).Kind = ButtonPredefines.Delete
            End If
        End Sub
        
        Protected Overrides Sub OnPreviewKeyDown( e As PreviewKeyDownEventArgs )
            MyBase.OnPreviewKeyDown( e )
            Select Case e.KeyCode
                Case Keys.Decimal, Keys.OemPeriod, Keys.OemPeriod
                    Bodka = 1
                    ' The current filter mode is saved so OnPopupClosing can put it back.
                    OldFilterMode = Me.Properties.PopupFilterMode
                    Me.Properties.PopupFilterMode = PopupFilterMode.StartsWith
                    Me.ShowPopup

            End Select
        End Sub
        
        Protected Overrides Sub OnPopupClosing( e As CloseUpEventArgs )
            MyBase.OnPopupClosing( e )
            ' Popups not opened by a period leave the filter mode alone.
            If Bodka < 1 Then Exit Sub
            Bodka = 0
            Me.Properties.PopupFilterMode = OldFilterMode

        End Sub
        
        Protected Overrides Sub OnPopupShown()
            MyBase.OnPopupShown()

            If Bodka = 1 Then
                Bodka = 2

                Dim spopup = CType( Me, IPopupControl ).PopupWindow
                Dim popupform As PopupSearchLookUpEditForm = CType( spopup, PopupSearchLookUpEditForm )

                Dim editPopup As DevExpress.XtraGrid.Editors.SearchEditLookUpPopup = Nothing

                ' If several controls match, the last one found is used.
                For Each ctr As Object In popupform.Controls
                    If TypeOf ctr Is DevExpress.XtraGrid.Editors.SearchEditLookUpPopup Then
                        editPopup = CType( ctr, DevExpress.XtraGrid.Editors.SearchEditLookUpPopup )
                    End If
                Next

                Dim grid As GridControl = FindGridControl( popupform )

                If grid IsNot Nothing Then
                    ' Both the grid's find filter and the visible find box get the period, and the
                    ' caret goes after it so further typing extends the search.
                    CType( grid.MainView, GridView ).FindFilterText = "."
                End If
                If editPopup IsNot Nothing Then
                    editPopup.FindTextBox.Text = "."
                    editPopup.FindTextBox.SelectionStart = 1

                End If

            End If
        End Sub
        
        '  Funkcia volaná triedou pri volaní okna objektu.
        Protected Overrides Sub DajOknoZVonka(
                                              ByRef lOkno As bXtraForm,
                                              ByVal lGridForm As Type,
                                              ByVal oParametre() As Object
                                              )
            ' The second parameter must be a GridFormParametre. Its criteria are replaced with
            ' CriteriaPreDoklad before the window is created or refreshed.
            Dim Param As GridFormParametre = CType( oParametre(1), GridFormParametre )
            Param.Criteria = CriteriaPreDoklad

            lOkno = oAplikaciaWin.VratOtvoreneOkno( Agenda )
            If lOkno Is Nothing Then
                ' A new window is created with the given parameters, registered under Agenda, read
                ' back from the registry, given this form as caller and marked NezatvaratOkno.
                oAplikaciaWin.PridajOtvoreneOkno( Agenda, CType( Activator.CreateInstance( lGridForm, oParametre ), bXtraForm ) )
                lOkno = oAplikaciaWin.VratOtvoreneOkno( Agenda )
                CType( lOkno, GridKarta ).VolacieOkno = CType( Me.FindForm, bXtraForm )
                lOkno.NezatvaratOkno = True
            Else
                ' An already open window only gets the caller form and the new parameters through
                ' SetNewFenrevel.
                CType( lOkno, GridKarta ).VolacieOkno = CType( Me.FindForm, bXtraForm )
                CType( lOkno, GridKarta ).SetNewFenrevel( Param )
            End If
        End Sub

        '--------------------------------------------------------------------------------
        '''  Prispôsobenie stavu controlu po vybere prvku na kartotéke. 
        Protected Overrides Sub UrobPoVybereZOkna(
                                                  ByVal ObjectObneDor As XPObjectObneDor
                                                  )
            MyBase.UrobPoVybereZOkna( ObjectObneDor )
            ' The selected object must be a tKarta. Its warehouse is fetched by Oid in this
            ' control's own unit of work.
            Dim Sklad As tSklad = uow.GetObjectByKey( Of tSklad )( CType(
                ObjectObneDor, tKarta ).Sklad.Oid )

            If Sklad IsNot Nothing Then
                If NadradenyLookUpEditXpc IsNot Nothing Then
                    NadradenyLookUpEditXpc.EditValue = Sklad
                End If
            End If

        End Sub

        Private Sub bSearchLookUpEditKarta_Disposed(
                                                    sender As Object,
                                                    e As EventArgs
                                                    ) Handles Me.Disposed
            ' Drops references to shared objects when the control is disposed.
            NadradenyLookUpEditXpc = Nothing
            oAplikaciaWin = Nothing
            CriteriaPreDoklad = Nothing
            DefaultMjPV = Nothing
        End Sub
    End Class
End Namespace
