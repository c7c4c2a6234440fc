' A settings panel binds attachment storage options (storage type, attachment folder and templates
' folder) to the global settings object, and limits editing to users with full "ZmenaParamPriloh"
' access. On load it binds the three editors and enables the folder controls only when the second
' radio option is selected and access allows it. Changing the radio group runs the same check
' again. The folder pickers write the chosen path into the bound editors, the remove button opens
' a removal form after a permission check, and Validator reports a missing attachment folder.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.Sql
Imports ObneDor.Fw.Win.po
Public Class parGlobalnePrilohy
  Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
    MyBase.New(lParamParEcoSun)

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  Private Sub parGlobalne_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    If Not Systemove.IsDesignMode Then

      ' The final True turns on formatting, so EditValue converts to and from the settings
      ' property's type. The first two property names come from the field metadata, while the
      ' third is a literal string that must match the property name exactly.
      ragPrilohy.DataBindings.Add(New Binding("EditValue", NastaveniaFwGlobal, tNastaveniaGlobal.Fields.PrilohyUloziskoTyp.PropertyName, True))
      txtPrilohy.DataBindings.Add(New Binding("EditValue", NastaveniaFwGlobal, tNastaveniaGlobal.Fields.PrilohyUloziskoAdresar.PropertyName, True))
      txtSablony.DataBindings.Add(New Binding("EditValue", NastaveniaFwGlobal, "PrilohySablonyAdresar", True))

      ' Folder controls are enabled only while the second radio option (index 1) is selected.
      PrvkyPrilohy(ragPrilohy.SelectedIndex = 1)

      OznacGlobalnePrvky(BLayoutControl1)
      ' This runs after PrvkyPrilohy, so its decision about the remove button replaces the one
      ' PrvkyPrilohy just made.
      jeTypAtchament()

      LayoutControlItem11.ContentVisible = False
      LayoutControlItem12.ContentVisible = False

    End If

  End Sub

  ''' <summary>
  ''' The remove button is enabled only when storage type is Adresar and the configured folder is
  ''' non-empty and exists on disk. A null, empty or missing path leaves it disabled.
  ''' </summary>
  Private Sub jeTypAtchament()

    BSimpleButtonRemoveAttachment.Enabled = False

    'ragPrilohy Especially for change type of attachment - to database/hd
    If NastaveniaFwGlobal.PrilohyUloziskoTyp = eUloziskoTyp.Adresar Then
      If Not String.IsNullOrEmpty(NastaveniaFwGlobal.PrilohyUloziskoAdresar) Then
        If My.Computer.FileSystem.DirectoryExists(NastaveniaFwGlobal.PrilohyUloziskoAdresar) = True Then
          BSimpleButtonRemoveAttachment.Enabled = True
        End If
      End If
    End If

  End Sub


  Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Dim lUnitOfWorkSun As UnitOfWorkSun = CType(CType(ParentForm, bXtraForm).AplikaciaData.AktualnyUzivatel.Session, UnitOfWorkSun)

    Dim li As DevExpress.Xpo.Metadata.XPClassInfo = lUnitOfWorkSun.GetClassInfo(My.Application.Info.AssemblyName, "ObneDor.EcoSun.Data" & "." & "tUloha")

    Dim lType As Type = li.ClassType
    Dim lAsociacia As New FileAssociation
    lAsociacia.Extension = "eso"
    lAsociacia.ContentType = "EcoSun.Net"
    lAsociacia.FullName = MLString.ml_string(2400, "ObneDor.EcoSun aplikačný objekt")
    lAsociacia.ProperName = "eso"
    Dim lProces As Process = Process.GetCurrentProcess
    Dim lCesta As String = lProces.MainModule.FileName
    lAsociacia.AddCommand("open", String.Format("{0} {1}""%1""", lCesta, "-oESO"))

    lAsociacia.Create()

    Info.Oznam(My.Resources.NastaveniaparGlobalneTypSuboruESOBolZaregistrovanyPreAplikaciu, String.Format("{0}", lCesta))

  End Sub


  Private Sub ragPrilohy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ragPrilohy.SelectedIndexChanged
    PrvkyPrilohy(ragPrilohy.SelectedIndex = 1)
  End Sub

  ''' <summary>
  ''' Without full access the requested state is forced off and the radio group itself is locked.
  ''' Passing False keeps the permission warning silent here, because this runs on load and on every
  ''' selection change.
  ''' </summary>
  Private Sub PrvkyPrilohy(ByVal Zapnut As Boolean)

    If PovolenePrilohy(False) = False Then
      Zapnut = False
      ragPrilohy.Enabled = False
    End If

    txtPrilohy.Enabled = Zapnut
    cmdPrilohy.Enabled = Zapnut
    BSimpleButtonRemoveAttachment.Enabled = Zapnut

  End Sub

  Private Sub cmdPrilohy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrilohy.Click
    Dim lFolderBrowserDialog1 As New FolderBrowserDialog
    Dim lCesta As String = String.Empty

    ' Gets the Desktop directory.
    lFolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.Desktop

    ' Gets the Startup Path directory.
    lFolderBrowserDialog1.SelectedPath = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Prilohy")
    lFolderBrowserDialog1.Description = MLString.ml_string(2401, "Priečinok pre prílohy")

    If My.Computer.FileSystem.DirectoryExists(lFolderBrowserDialog1.SelectedPath) = False Then
      Try
        My.Computer.FileSystem.CreateDirectory(lFolderBrowserDialog1.SelectedPath)
      Catch ex As Exception
        ' If creation fails, a message is shown and the dialog still opens.
        Info.Zakaz(My.Resources.NastaveniaparEcoSunNieJeMozneVytvoritPriecinok & lFolderBrowserDialog1.SelectedPath & """!")
      End Try
    End If

    If lFolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
      ' Assigning EditValue pushes the path into NastaveniaFwGlobal through the binding set up on
      ' load.
      txtPrilohy.EditValue = lFolderBrowserDialog1.SelectedPath
      txtPrilohy.Focus()
    End If
  End Sub

  Private Sub BSimpleButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonRemoveAttachment.Click
    ' Passing True shows the access warning before the action is refused.
    If PovolenePrilohy(True) = False Then
      Exit Sub
    End If
    Dim lFormaRemoveAtachment As RemoveAtachment = New RemoveAtachment(CType(AplikaciaWin.MainForm, bXtraForm).AplikaciaWin)

    lFormaRemoveAtachment.ShowDialog()
  End Sub

  Private Sub BSimpleButton1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdresarSablony.Click
    Dim lFolderBrowserDialog1 As New FolderBrowserDialog
    Dim lCesta As String = String.Empty

    ' Gets the Desktop directory.
    lFolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.Desktop

    ' The dialog starts at the current templates folder, or at the desktop when none is set. A
    ' configured but missing folder is created before the dialog opens.
    If String.IsNullOrEmpty(NastaveniaFwGlobal.PrilohySablonyAdresar) Then
      ' Gets the Desktop directory.
      lFolderBrowserDialog1.SelectedPath = My.Computer.FileSystem.SpecialDirectories.Desktop
    Else
      lFolderBrowserDialog1.SelectedPath = NastaveniaFwGlobal.PrilohySablonyAdresar
    End If
    lFolderBrowserDialog1.Description = My.Resources.NastaveniaparGlobalnePrilohyPriecinokSablonPrePrilohy

    If My.Computer.FileSystem.DirectoryExists(lFolderBrowserDialog1.SelectedPath) = False Then
      Try
        My.Computer.FileSystem.CreateDirectory(lFolderBrowserDialog1.SelectedPath)
      Catch ex As Exception
        Info.Zakaz(My.Resources.NastaveniaparEcoSunNieJeMozneVytvoritPriecinok & lFolderBrowserDialog1.SelectedPath & """!")
      End Try
    End If

    If lFolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
      txtSablony.EditValue = lFolderBrowserDialog1.SelectedPath
      txtSablony.Focus()
    End If
  End Sub
  ''' <summary>
  ''' Returns True only for ePristup.Plny on "ZmenaParamPriloh"; any other access level returns
  ''' False. Zobraz decides whether a warning naming the right is shown.
  ''' </summary>
  Public Function PovolenePrilohy(ByVal Zobraz As Boolean) As Boolean
    Dim lPovolene As Boolean = False

    If ParentFormEcoSun.AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("ZmenaParamPriloh") = ePristup.Plny Then
      lPovolene = True
    Else
      lPovolene = False
      If Zobraz = True Then
        Info.Vystraha(My.Resources.NastaveniaparGlobalneNemateOpravnenieVykonatTutoOperaciu, "ZmenaParamPriloh")
      End If
    End If
    PovolenePrilohy = lPovolene
  End Function
  Public Overrides Function Validator() As Boolean
    If ragPrilohy.SelectedIndex = 1 Then
      ' Only checked for the second storage option, and only for users with full access. The path
      ' text is converted with Convert.ToString, so a null EditValue becomes an empty string,
      ' which never exists as a folder.
      If My.Computer.FileSystem.DirectoryExists(Convert.ToString(txtPrilohy.EditValue)) = False AndAlso PovolenePrilohy(False) = True Then
        Info.Zakaz(MLString.ml_string(2399, "Neexistuje priečinok pre ukladanie príloh!"))
        Return True
      End If
    End If
    Return True
  End Function
End Class
