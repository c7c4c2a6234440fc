' Edit form for one tPenaznyDennikRozuctovanie record. It binds a lookup over
' tPohybCleneniePenaznyDennik, the Ciastka and Poznamka text fields and the DPH check box to the
' edited object. On load in insert mode, it prefills Ciastka with the parent tPenaznyDennik's
' RozdielRozuctovania. It then shows or hides BLayoutControlItem2 according to the DPH check box.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class EditPenaznyDennikRozuctovanie
  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub

  Public Sub New(ByVal EDP As EditDetailParametre)
    MyBase.New(EDP)
    InitializeComponent()

    ' Bindings must run after InitializeComponent has created the controls. The parameterless
    ' constructor sets up no bindings.
    Call InitProperties()
  End Sub

  Public ReadOnly Property EditObjectRozuctovanie() As tPenaznyDennikRozuctovanie
    Get
      Return CType(EditObject, tPenaznyDennikRozuctovanie)
    End Get
  End Property

  Private Sub InitProperties()
    ValidujLenKonkretnyZaznam = True

    Me.BindXpoLookupView(BLookUpEditXpcPohyb, "DruhNazov", MyBase.GetView(Of tPohybCleneniePenaznyDennik)(Nothing, Nothing), "PohybClenenie!", New String() {"DruhNazov"}, 0)
    Me.BLookUpEditXpcPohyb.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoSuggest
    Me.BLookUpEditXpcPohyb.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor

    Me.BLookUpEditXpcPohyb.Properties.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.StartsWith

    Me.BindXpoTextEdit(Me.BCalcEditCiastka, "Ciastka")
    Me.BindXpoTextEdit(Me.BTextEditPoznamka, "Poznamka")
    BindXpoCheckEdit(Me.BCheckEditRozpisDPH, "DPH")
  End Sub

  Private Sub EditPenaznyDennikRozuctovanie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Me.ActiveControl = Me.BLookUpEditXpcPohyb

    ' Only new records get the amount prefilled. An existing record keeps its saved Ciastka.
    ' Without a parent, Ciastka keeps its prior value.
    If Me.EditMod = Fw.Win.EditMod.Insert Then
      Dim uctovanie As tPenaznyDennik = Me.EditObjectRozuctovanie.PenaznyDennik
      If uctovanie IsNot Nothing Then
        Me.EditObjectRozuctovanie.Ciastka = uctovanie.RozdielRozuctovania
      End If
    End If

    ' Visibility is set only once, from the value the box has at load time.
    If BCheckEditRozpisDPH.Checked = True Then
      Me.BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    Else
      Me.BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End If
  End Sub

  ''' <summary>
  ''' Metoda nastavuje možnosti editacie objektu podla toho, či je objekt položky rozúčtovaný alebo nerozúčtovaný
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub NastavPovolenuCiastkuPodlaNerozuctovania()
    ' Defaults to False, so with no edit object the amount field is disabled.
    Dim nerozuctovane As Boolean = False
    If Me.EditObjectRozuctovanie IsNot Nothing Then
      nerozuctovane = Me.EditObjectRozuctovanie.Nerozuctovane
    End If

    Me.BCalcEditCiastka.Enabled = nerozuctovane
  End Sub

End Class
