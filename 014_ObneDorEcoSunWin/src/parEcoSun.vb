' Settings panel that binds its editors to the NastaveniaGlobal, NastaveniaFwGlobal and
' NastaveniaUzivatel objects when it loads. The application type and admin-group membership decide
' which parts are shown or editable. One button opens a folder dialog that writes the chosen path
' back through the bound image-path editor. Another calls NacitajKurzListokNaPozadi and then
' refreshes its own tooltip from oNacitavanieKL.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Public Class parEcoSun
  Inherits _parEcoSun

  Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
    MyBase.New(lParamParEcoSun)
    InitializeComponent()
  End Sub

  ''' <summary>
  ''' Always reports the panel as valid, so no input here is ever rejected.
  ''' </summary>
  Public Overrides Function Validator() As Boolean
    Return True
  End Function

  Private Sub parOasis_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    ' Binds the lookup to tMena records read through the settings unit of work, shown and keyed by
    ' KodMeny, targeting DomacaMena on NastaveniaGlobal.
    SpolFun.BindXpoLookup(BLookUpEditVlastnaMena, NameOf(tMena.KodMeny), New XPCollectionSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tMena), True), NameOf(tNastaveniaEcoSunGlobal.DomacaMena) + "!", {NameOf(tMena.KodMeny)}, NastaveniaGlobal, 0)

    ' An empty image path is replaced by the default before binding, so the editor never starts
    ' blank.
    If String.IsNullOrEmpty(NastaveniaFwGlobal.CestaPreObrazky) Then
      NastaveniaFwGlobal.CestaPreObrazky = ADE.NastaveniaFw.Global.DefaulCestaPreObrazky
    End If
    BTextEditPathPict.DataBindings.Add(New Binding("EditValue", NastaveniaFwGlobal, NameOf(tNastaveniaGlobal.CestaPreObrazky), True))
    ' Non-admin users can see the path but cannot change it, either by typing or through the
    ' folder dialog.
    If Not ParentFormEcoSun.AplikaciaDataEcoSun.IsAdminSkupina Then
      BTextEditPathPict.Enabled = False
      BSimpleButtonVybObrPath.Enabled = False
    End If


    ''CheckEdit pre posunuty fiskalny rok
    Select Case ParentFormEcoSun.AplikaciaDataEcoSun.SpolocneAppBase.Typ
      ' Only these four application types bind PosunutyRok; for any other type the layout item is
      ' hidden.
      Case Fw.Base.eAplikaciaTyp.Pohoda, Fw.Base.eAplikaciaTyp.PohodaSK, Fw.Base.eAplikaciaTyp.Osoby, Fw.Base.eAplikaciaTyp.PohodaDEMO
        BCheckEditPosunutyRok.DataBindings.Add(New Binding("EditValue", NastaveniaFwGlobal, NameOf(tNastaveniaGlobal.PosunutyRok), True))
      Case Else
        BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Select

    BCheckEditZakazky.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, NameOf(NastaveniaGlobal.Zakazky), True))
    BCheckEditNacitKLpoStarte.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, NameOf(NastaveniaUzivatel.NacitavatKrPriStarte), True))

    DajInfoOnacitavaniKL()

    OznacGlobalnePrvky(BLayoutControl1)
  End Sub

  Private Sub DajInfoOnacitavaniKL()
    If ParentFormEcoSun.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.oNacitavanieKL IsNot Nothing Then
      BSimpleButton1.ToolTip = ParentFormEcoSun.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.oNacitavanieKL.PosledneNacitavanie
    Else
      BSimpleButton1.ToolTip = My.Resources.NastaveniaparEcoSunNeboloVykonaneZiadneAutomatickeStiahnutieKurzovehoListka
    End If
  End Sub

  ''' <summary>
  ''' Despite its name, this handles the folder-selection button, not BSimpleButton1.
  ''' </summary>
  Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVybObrPath.Click
    Dim choss As New System.Windows.Forms.FolderBrowserDialog
    Dim Odpoved As String = String.Empty
    choss.RootFolder = Environment.SpecialFolder.Desktop

    If String.IsNullOrEmpty(NastaveniaFwGlobal.CestaPreObrazky) Then
      choss.SelectedPath = ADE.NastaveniaFw.Global.DefaulCestaPreObrazky
    Else
      choss.SelectedPath = NastaveniaFwGlobal.CestaPreObrazky
    End If
    'zobrazenie dialógu
    choss.Description = My.Resources.NastaveniaparEcoSunPriecinokObrazkov
    'pripadne jej vytvorenie
    If Not My.Computer.FileSystem.DirectoryExists(choss.SelectedPath) Then
      Try
        My.Computer.FileSystem.CreateDirectory(choss.SelectedPath)
      Catch ex As Exception
        Info.Zakaz({My.Resources.NastaveniaparEcoSunNieJeMozneVytvoritPriecinok & choss.SelectedPath & """!"})
      End Try
    End If
    If (choss.ShowDialog() = DialogResult.OK) Then
      ' Setting EditValue pushes the path into CestaPreObrazky through the binding added on load.
      BTextEditPathPict.EditValue = choss.SelectedPath
      BTextEditPathPict.Focus()
    End If

  End Sub

  Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
    ParentFormEcoSun.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.NacitajKurzListokNaPozadi()
    ' Refreshes the tooltip right after the load call returns.
    DajInfoOnacitavaniKL()
  End Sub
End Class
