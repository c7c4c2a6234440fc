' A dialog that collects print parameters: a DKP chosen from the caller's list, a grid display
' mode, and either a date range or an all-records flag. The constructor copies the inputs into a
' private clsParametre instance. InitProperties fills the lookup tables and hands each editor,
' with its matching property name, to the Fw.Win.SpolFun binding helpers. The read-only properties
' expose the edited values to the caller after cmdTlacit validates them and closes the dialog with
' OK.
Namespace EcoSun.Win.Fenrevel
Public Class ShopPredajTlacSumarNaFiskalParametre

  ''' <summary>
  ''' Keeps the grid mode as a string so it can match the string Hodnota column of the mode lookup.
  ''' The nullable dates let a date editor stay empty.
  ''' </summary>
  Private Class clsParametre
    Public Property DKP As String
    Public Property TypZobrazeniaGriduHodnota As String
    Public Property DatumOd As Date?
    Public Property DatumDo As Date?
    Public Property VsetkyZaznamyNamiestoPodlaDatumu As Boolean
  End Class

  Private Parametre As clsParametre
  Private ZoznamDKP As List(Of String)

  Friend ReadOnly Property DKP As String
    Get
      Return Parametre.DKP
    End Get
  End Property

  Friend ReadOnly Property TypZobrazeniaGridu As uPanelGridShopPredaj.eTypZobrazeniaGridu
    Get
      ' Enum.Parse throws if the stored text is not a member name, so read this only after
      ' KontrolaParametrov has passed.
      Return CType([Enum].Parse(GetType(uPanelGridShopPredaj.eTypZobrazeniaGridu), Parametre.TypZobrazeniaGriduHodnota), uPanelGridShopPredaj.eTypZobrazeniaGridu)
    End Get
  End Property

  Friend ReadOnly Property DatumOd As Date
    Get
      ' An empty date becomes Date.MinValue through GetValueOrDefault, and any time part is cut
      ' off.
      Return Parametre.DatumOd.GetValueOrDefault.Date
    End Get
  End Property

  Friend ReadOnly Property DatumDo As Date
    Get
      Return Parametre.DatumDo.GetValueOrDefault.Date
    End Get
  End Property

  Friend ReadOnly Property VsetkyZaznamyNamiestoPodlaDatumu As Boolean
    Get
      Return Parametre.VsetkyZaznamyNamiestoPodlaDatumu
    End Get
  End Property

  ''' <summary>
  ''' This constructor leaves Parametre and ZoznamDKP as Nothing, so the properties and
  ''' InitProperties need the parameterized constructor.
  ''' </summary>
  Public Sub New()

    InitializeComponent()

  End Sub

  Friend Sub New(pAplikaciaWin As Fw.Win.AplikaciaWin, pZoznamDKP As List(Of String), pDKP As String, pTypZobrazeniaGridu As uPanelGridShopPredaj.eTypZobrazeniaGridu, pDatumOd As Date, pDatumDo As Date, pVsetkyZaznamyNamiestoPodlaDatumu As Boolean)

    MyBase.New(pAplikaciaWin)
    InitializeComponent()

    ZoznamDKP = pZoznamDKP
    Parametre = New clsParametre With {
    .DKP = pDKP,
    .TypZobrazeniaGriduHodnota = pTypZobrazeniaGridu.ToString(),
    .DatumOd = pDatumOd.Date,
    .DatumDo = pDatumDo.Date,
    .VsetkyZaznamyNamiestoPodlaDatumu = pVsetkyZaznamyNamiestoPodlaDatumu
    }
    ' Must run after both fields are assigned, because InitProperties reads ZoznamDKP and binds to
    ' Parametre.
    InitProperties()

  End Sub

  Private Sub InitProperties()

    Dim DtbDKP As New DataTable
    DtbDKP.Columns.Add("Hodnota", GetType(String))
    DtbDKP.Columns.Add("Nazov", GetType(String))
    For Each Dkp As String In ZoznamDKP
      ' The DKP text serves as both the stored value and the displayed name.
      DtbDKP.Rows.Add(Dkp, Dkp)
    Next
    BLookUpEditDKP.Properties.DataSource = DtbDKP
    Fw.Win.SpolFun.BindXpoTextEdit(BLookUpEditDKP, NameOf(Parametre.DKP), Parametre, Nothing, True)

    Dim DtbTypyGridu As New DataTable()
    DtbTypyGridu.Columns.Add("Hodnota", GetType(String))
    DtbTypyGridu.Columns.Add("Nazov", GetType(String))
    ' Hodnota holds the enum name, for example "Predaj", so TypZobrazeniaGriduHodnota converts
    ' back through Enum.Parse.
    DtbTypyGridu.Rows.Add(uPanelGridShopPredaj.eTypZobrazeniaGridu.Predaj.ToString(), "Predaj (bločky bez uzávierky)")
    DtbTypyGridu.Rows.Add(uPanelGridShopPredaj.eTypZobrazeniaGridu.Prehlad.ToString(), "Prehľad (bločky v uzávierkach)")
    BLookUpEditTypZobrazeniaGridu.Properties.DataSource = DtbTypyGridu
    Fw.Win.SpolFun.BindXpoTextEdit(BLookUpEditTypZobrazeniaGridu, NameOf(Parametre.TypZobrazeniaGriduHodnota), Parametre, Nothing, True)

    Fw.Win.SpolFun.BindXpoDateEdit(BDateEditOd, NameOf(Parametre.DatumOd), Parametre, Nothing, Windows.Forms.DataSourceUpdateMode.OnPropertyChanged)
    Fw.Win.SpolFun.BindXpoDateEdit(BDateEditDo, NameOf(Parametre.DatumDo), Parametre, Nothing, Windows.Forms.DataSourceUpdateMode.OnPropertyChanged)

    Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditVsetkyZaznamy, NameOf(Parametre.VsetkyZaznamyNamiestoPodlaDatumu), Parametre)

  End Sub

  Private Sub AktualizujDatumy()

    ' The date editors are enabled only when the all-records box is unchecked.
    BDateEditOd.Enabled = (BCheckEditVsetkyZaznamy.Checked = False)
    BDateEditDo.Enabled = (BCheckEditVsetkyZaznamy.Checked = False)

  End Sub

  Private Function KontrolaParametrov() As Boolean

    ' ValidateChildren runs each control's validation first, so a failure there stops the checks
    ' below.
    If ValidateChildren() = False Then
      Return False
    End If

    ' Rejects an empty DKP and any DKP that is not in the list passed to the constructor.
    If String.IsNullOrEmpty(DKP) OrElse ZoznamDKP.Contains(DKP) = False Then
      Fw.Win.Info.Zakaz("Vyberte DKP zo zoznamu povolených pokladní.")
      BLookUpEditDKP.Select()
      Return False
    End If

    Dim TypZobrazeniaGridu As uPanelGridShopPredaj.eTypZobrazeniaGridu
    ' TryParse also accepts numeric text such as "7", so IsDefined rejects numbers that are not
    ' members of the enum.
    If [Enum].TryParse(Parametre.TypZobrazeniaGriduHodnota, TypZobrazeniaGridu) = False OrElse [Enum].IsDefined(GetType(uPanelGridShopPredaj.eTypZobrazeniaGridu), TypZobrazeniaGridu) = False Then
      Fw.Win.Info.Zakaz("Vyberte režim zobrazenia bločkov.")
      BLookUpEditTypZobrazeniaGridu.Select()
      Return False
    End If

    If VsetkyZaznamyNamiestoPodlaDatumu = False Then
      ' The range is checked only in date mode. Equal dates pass, so DatumOd = DatumDo selects a
      ' single day.
      If Parametre.DatumOd.HasValue = False OrElse Parametre.DatumDo.HasValue = False OrElse DatumOd > DatumDo Then
        Fw.Win.Info.Zakaz("Zadajte platný rozsah dátumov od – do.")
        BDateEditOd.Select()
        Return False
      End If
    End If

    Return True

  End Function

  Private Sub ShopPredajTlacSumarNaFiskalParametre_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    AktualizujDatumy()

  End Sub

  Private Sub BCheckEditVsetkyZaznamy_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditVsetkyZaznamy.CheckedChanged

    AktualizujDatumy()

  End Sub

  Private Sub cmdTlacit_Click(sender As Object, e As EventArgs) Handles cmdTlacit.Click

    If KontrolaParametrov() = False Then
      Return
    End If

    ' Setting DialogResult to OK before Close lets the caller of ShowDialog tell a confirmed print
    ' from a cancel.
    DialogResult = Windows.Forms.DialogResult.OK
    Close()

  End Sub

End Class
End Namespace
