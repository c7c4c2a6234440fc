' Wraps a search lookup editor so that, at run time, a SearchLookUpEditFunkcie helper adds its
' buttons and handles keystrokes, while the control forwards the helper's events through the
' ILookUpObneDor interface. In design mode the helper is never created, so no buttons are added.
' Flags set before the control is created decide which buttons are shown. On disposal the dropdown
' view's sort column is saved, and then the helper is unhooked and disposed.
imports DevExpress.XtraGrid.Views.Base
imports DevExpress.XtraGrid.Views.Grid
imports DevExpress.XtraGrid.Columns
imports DevExpress.XtraEditors.Repository
imports System.Drawing
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid


<ToolboxBitmap(getType(DevExpress.XtraEditors.SearchLookUpEdit))>
  <ToolboxItem(true)>
  Public Class bSearchLookUpEditXno
    Inherits bSearchLookUpEdit
    Implements ILookUpObneDor


   Public Event BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Implements ILookUpObneDor.BeforeEditFormShowDialog
   Public Event MenilNaFormulari() Implements ILookUpObneDor.MenilNaFormulari

   ''' <summary>
   ''' Stays Nothing in design mode and until OnCreateControl runs, which is why the key and dispose
   ''' handlers check it first.
   ''' </summary>
   Public WithEvents Funkcie As SearchLookUpEditFunkcie
   Public PictureButtons As New EditorButton
   Public ChildPanel As uPanelGrid
   ''' <summary>
   ''' Only read in OnCreateControl, so it must be set before the control is created.
   ''' </summary>
   Public Property ZapniPictureButtons As Boolean = False
   Public Property DetailMember As String Implements ILookUpObneDor.DetailMember
   ''' <summary>
   ''' Hides buttons 2 and 3 when the control is created, and swallows F6 and F7 before they reach
   ''' the helper.
   ''' </summary>
   Public Property VypniEditTlacitka As Boolean = False

   ''' <summary>
   ''' The base grid's change event and the helper's change event both surface as MenilNaFormulari,
   ''' so listeners handle one event for both sources.
   ''' </summary>
   Private Sub Me_MenilNaVyberovomGride() Handles Me.MenilNaVyberovomGride
      RaiseEvent MenilNaFormulari()
   End Sub

   Public Property ParentObject As XPObjectObneDor Implements ILookUpObneDor.ParentObject
      Get
         ParentObject = MyParentObject
      End Get
      Set(value As XPObjectObneDor)
         MyParentObject = value
      End Set
   End Property

   Public Sub New()
      MyBase.New()
   End Sub
   Public Sub AddPictureButtons()
      If Not Systemove.IsDesignMode Then
         PictureButtons.Kind = ButtonPredefines.Glyph
         PictureButtons.Image = My.Resources.None_clip
         PictureButtons.Visible = True
         PictureButtons.Enabled = True
         PictureButtons.ToolTip = My.Resources.Obrázok
         PictureButtons.EnableImageTransparency = False
         PictureButtons.IsLeft = True
         Properties.Buttons.Add(PictureButtons)
      End If
   End Sub
   'Implements ILookUpObneDor
   Public ReadOnly Property IAplikaciaWin As AplikaciaWin Implements ILookUpObneDor.IAplikaciaWin
      Get
         Return Me.EditAplikaciaWin
      End Get
   End Property

   Public ReadOnly Property IPomocnyObject As Object Implements ILookUpObneDor.IPomocnyObject
      Get
         Return Me.EditPomocnyObject
      End Get
   End Property

   ''' <summary>
   ''' Saves only the first sorted column, and only when the view is a bGridViewSort with
   ''' application data attached. The view's typdat is passed along as well.
   ''' </summary>
   Private Sub UlozOrderView()
      If Not Me.Properties.View Is Nothing Then
         If TypeOf Me.Properties.View Is bGridViewSort Then
            Dim obv As bGridViewSort = CType(Me.Properties.View, bGridViewSort)
            If Not IsNothing(obv.pomUow.AplikaciaData) Then
               Call SpolFun.WriteStlpceSort(DirectCast(Me.Properties.View, ColumnView).SortedColumns.Item(0), obv.pomUow.AplikaciaData, obv.typdat)
            End If
         End If
      End If
   End Sub

   ''' <summary>
   ''' The sort order is saved before the helper is disposed, and the forwarding handlers are
   ''' removed before disposal.
   ''' </summary>
   Private Sub bGridLookUpEditXno_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
      ChildPanel = Nothing
      ParentObject = Nothing
      Call UlozOrderView()
      If Not Funkcie Is Nothing Then
         RemoveHandler Funkcie.BeforeEditFormShowDialog, AddressOf Funkcie_BeforeEditFormShowDialog
         RemoveHandler Funkcie.MenilNaFormulari, AddressOf Funkcie_MenilNaFormulari

         Funkcie.Dispose()
      End If
   End Sub

   ''' <summary>
   ''' Runs on KeyDown. Keys that are not suppressed go to the helper only when the hosting form is
   ''' ready.
   ''' </summary>
   Private Sub bLookUpEditXno_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
      If VypniEditTlacitka AndAlso (e.KeyCode = Keys.F6 Or e.KeyCode = Keys.F7) Then
         e.Handled = True
      Else
         Dim frm As Form = Me.FindForm

         ' Keys are ignored while a hosting bXtraForm has not finished loading. Other forms, or no
         ' form at all, do not block them.
         If Not frm Is Nothing AndAlso TypeOf frm Is bXtraForm Then
            If Not CType(frm, bXtraForm).Loaded Then
               Return
            End If
         End If

         If Not Funkcie Is Nothing Then
            Funkcie.SpustCezKlavesu(e)
         End If
      End If
   End Sub
   Public Sub Funkcie_MenilNaFormulari() Handles Funkcie.MenilNaFormulari
      RaiseEvent MenilNaFormulari()
   End Sub
   Public Sub Funkcie_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles Funkcie.BeforeEditFormShowDialog
      RaiseEvent BeforeEditFormShowDialog(EditForm)
   End Sub

   Protected Overrides Sub OnCreateControl()
      MyBase.OnCreateControl()


      If Not Systemove.IsDesignMode Then
         Funkcie = New SearchLookUpEditFunkcie(Me)
         ' Must run before the button indexing below, which needs at least three buttons. The
         ' fourth button is optional.
         Funkcie.AddButtons()

         Properties.Buttons(2).Visible = Not VypniEditTlacitka
         If Properties.Buttons.Count >= 4 Then
            Properties.Buttons(3).Visible = Not VypniEditTlacitka
         End If
         Properties.Buttons(1).Visible = Not VypniTriBodkyTlacitka
         If ZapniPictureButtons Then
            AddPictureButtons()
         End If
      End If
   End Sub

   ''' <summary>
   ''' Disables only buttons 1 and 2. Any other buttons, such as the picture button, keep their
   ''' enabled state.
   ''' </summary>
   Public Sub NastavReadOnly()
      Properties.ReadOnly = True
      Properties.Buttons(1).Enabled = False
      Properties.Buttons(2).Enabled = False
   End Sub
End Class
