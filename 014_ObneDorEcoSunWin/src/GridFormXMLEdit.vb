''' <summary>
''' Edits the ImportXLS.XML import configuration from the default export directory in a tree panel.
''' The constructors that take an application call PoInite after InitializeComponent; it sets the
''' file path and a lock flag. The lock flag disables the first button, stops Ulozit and, in Load,
''' makes the tree read-only. Choosing a combo entry loads that entry's section into the panel. The
''' close and third buttons first offer to save pending changes, and the third button also resets
''' the panel and opens the file with its associated program.
''' </summary>
Public Class GridFormXMLEdit
  Inherits ObneDor.Fw.Win.bXtraForm
  Public typImportu As Integer = 0
  Dim xmlFIle As String
  Public ImportXLSObject As ImportXLSObject

  Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin,
          ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
    MyBase.New(lAplikaciaWin, lGridFormParametre)
    ' This call is required by the designer.
    InitializeComponent()
    ' PoInite must follow InitializeComponent because it reads and sets UPanelXMLTree1 and
    ' SimpleButton1.
    PoInite()
    ' Add any initialization after the InitializeComponent() call.
  End Sub

  Private Sub NastavPrazdne()

    lXLSFileName = String.Empty
  End Sub


  Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin,
          ByVal lImportXLSObject As ImportXLSObject)
    MyBase.New(lAplikaciaWin)
    InitializeComponent()
    Me.ImportXLSObject = lImportXLSObject
    ' The panel gets the same import object before PoInite runs.
    UPanelXMLTree1.oImportXLSObject = Me.ImportXLSObject
    PoInite()
  End Sub

  Sub New()
    MyBase.New()
    ' This call is required by the designer.
    InitializeComponent()
    ' Add any initialization after the InitializeComponent() call.

  End Sub

  ''' <summary>
  ''' This constructor skips PoInite, so xmlFIle stays Nothing and jezamknuty stays False.
  ''' </summary>
  Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin,
          ByVal lFormParam As ObneDor.Fw.Win.FormParam)
    MyBase.New(lAplikaciaWin, lFormParam)
    ' This call is required by the designer.
    InitializeComponent()
    ' Add any initialization after the InitializeComponent() call.
  End Sub

  Dim jezamknuty As Boolean = False
  Dim coJeVybrane As Integer = 0

  Public Overridable Sub PoInite()
    xmlFIle = System.IO.Path.Combine(AplikaciaData.Cesty.DefaultDir(ObneDor.Fw.Base.Cesty.eTypDefault.DOD_tExport,
                                                                    ObneDor.Fw.Base.EnumDefDir.DefSubDir),
                                     "ImportXLS.XML")

    If My.Computer.FileSystem.FileExists(xmlFIle) Then
      ' The bitwise And isolates the ReadOnly flag from any other attributes the file carries.
      If (System.IO.File.GetAttributes(xmlFIle) And (System.IO.FileAttributes.ReadOnly)) = (System.IO.FileAttributes.ReadOnly) Then
        jezamknuty = True
        ObneDor.Fw.Win.Info.OznamSourcesafe(1, xmlFIle, ml_string _
                                            (1045, "Skúste odstrániť tento zámok"))
      Else
        ' An existing writable file is still locked outside developer mode, and a missing file
        ' leaves the form editable.
        If Not ObneDor.Fw.Base.Systemove.VyvojarskyMod Then
          jezamknuty = True
        End If
      End If
    End If
    UPanelXMLTree1.jezamknuty = jezamknuty
    If jezamknuty Then
      SimpleButton1.Enabled = False
    End If
  End Sub

  Dim lXLSFileName As String = String.Empty


  Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
    UPanelXMLTree1.ulozxml()
  End Sub

  Private Sub GridFormXMLEdit_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

  End Sub

  Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
    Ulozit()
    Me.Close()
  End Sub

  Private Sub Ulozit()
    ' A locked form never saves and never prompts.
    If jezamknuty Then
      Exit Sub
    End If
    If UPanelXMLTree1.trebaUkladat Then
      If ObneDor.Fw.Win.Info.Yn(My.Resources.Pro_GridFormXMLEdit_BoliVykonaneZmenyChceteIchUlozit) Then
        UPanelXMLTree1.ulozxml()
      End If
    End If
  End Sub

  Private Sub ComboBoxEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit1.EditValueChanged
    ' The flag is raised while SimpleButton3 clears the combo in code, so that change does not
    ' reload the panel.
    If UPanelXMLTree1.nehlas Then
      Exit Sub
    End If
    UPanelXMLTree1.InitPanel(xmlFIle, CType(ComboBoxEdit1.EditValue, ZoznamComba).IDNazov, AplikaciaWin)
    coJeVybrane = CType(ComboBoxEdit1.EditValue, ZoznamComba).TypExcelImportu
  End Sub

  Private Sub GridFormXMLEdit_Load(sender As Object, e As EventArgs) Handles Me.Load
    If Me.DesignMode Then
      Exit Sub
    End If

    ' ImportXLSObject must already be set here, either by the second constructor or through the
    ' public field.
    ComboBoxEdit1.Properties.Items.AddRange(ImportXLSObject.ItemTypyImportov)
    If jezamknuty Then
      UPanelXMLTree1.bTreeList1.OptionsBehavior.ReadOnly = True
    Else
      UPanelXMLTree1.bTreeList1.OptionsBehavior.ReadOnly = False
    End If
    UPanelXMLTree1.schovajToolbar(False)
  End Sub


  Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
    Ulozit()
    If Not jezamknuty Then
      ' This stops the EditValueChanged handler from reloading the panel when the combo is set to
      ' Nothing below.
      UPanelXMLTree1.nehlas = True
      UPanelXMLTree1.InitPanel(xmlFIle, String.Empty, AplikaciaWin)
      ComboBoxEdit1.EditValue = Nothing

      UPanelXMLTree1.nehlas = False
    End If

    ' Any failure to launch the file is ignored.
    Try
      System.Diagnostics.Process.Start(xmlFIle)
    Catch ex As Exception
    End Try
  End Sub
End Class
