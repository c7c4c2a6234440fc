' Shows a dialog where the user picks a directory and returns it to the caller through the public
' Adresar field and DialogResult. The constructor stores the unit of work and panel, sets the
' caption and OK-button text from the caller, and fills the selection-type combo. The directory
' editor's button opens a folder browser. OK copies the editor value into Adresar; Cancel clears
' it.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class FormVyberZGriduAdresar
  Inherits bXtraForm

#Region "Dekla"
  Private uow As UnitOfWorkEcoSun
  Private Panel As uPanelGrid

  Public Adresar As String
  Public Zoznam As List(Of Guid)
#End Region

#Region "Konstruktor"
  Sub New()
    MyBase.New()
  End Sub

  Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form,
          pUow As UnitOfWorkEcoSun, pPanel As uPanelGrid,
          nadpis As String, tlacitko As String,
          Optional klibos As Boolean = False)
    MyBase.New(lAplikaciaWin)

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    uow = pUow
    Panel = pPanel
    InitValues()

    ' pParentForm must not be Nothing, or reading its Icon throws.
    Icon = pParentForm.Icon
    Me.Text = nadpis
    btnOK.Text = tlacitko

    ' klibos True hides this layout item; the default False shows it.
    If klibos Then
      LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    Else
      LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    End If

  End Sub
#End Region

#Region "eventy"
  Private Sub InitValues()

    Dim crop As DevExpress.Data.Filtering.CriteriaOperator = Nothing
    Dim tDokladTypy As New XPCollectionSun(uow, GetType(tDokladTyp), crop)

    SpolFun.BindImageComboBoxEditEnum(BLookUpEditTypVyberu, GetType(eTypVyberu), String.Empty, Nothing, False)
    ' The combo defaults to vsetky; the removals below keep neprirad, fixne and dnestake out of
    ' the list.
    BLookUpEditTypVyberu.EditValue = eTypVyberu.vsetky

    BLookUpEditTypVyberu.OdstranItem(eTypVyberu.neprirad)
    BLookUpEditTypVyberu.OdstranItem(eTypVyberu.fixne)
    BLookUpEditTypVyberu.OdstranItem(eTypVyberu.dnestake)

  End Sub

  Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
    DialogResult = DialogResult.OK
    ' With no value entered, Adresar becomes Nothing instead of throwing, so callers should test
    ' DialogResult as well as the string.
    Adresar = BButtonEditAdresar.EditValue?.ToString

    Close()
  End Sub

  Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
    DialogResult = DialogResult.Cancel
    Adresar = String.Empty

    Close()
  End Sub

  Private Sub BSimpleButtonZoznamObj_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZoznamObj.Click

  End Sub

  Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
    ' Seeding SelectedPath with the editor text reopens the browser at the folder already chosen.
    Dim kliet As New FolderBrowserDialog With {
      .RootFolder = Environment.SpecialFolder.MyComputer,
      .ShowNewFolderButton = True,
      .Description = "Adresár pre import",
      .SelectedPath = BButtonEditAdresar.Text
      }

    ' Cancelling the browser leaves the previous path untouched.
    If kliet.ShowDialog() = DialogResult.OK Then
      BButtonEditAdresar.Text = kliet.SelectedPath
    End If
  End Sub
#End Region

End Class
End Namespace
