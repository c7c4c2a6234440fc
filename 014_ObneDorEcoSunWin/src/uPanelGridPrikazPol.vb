' Shows payment order items in a grid, tinting rows whose OidPracPomeru equals vezobnyOid and
' offering a special print. SetRowStyle rebuilds the grid's format conditions as a single light
' gray row style. ZmenFarbuVybranejPolozky fills that style's expression, so styleCondition stays
' Nothing until SetRowStyle has run. Tlac checks CheckEditSepa: when it is set, a modal print form
' built on the nested TlacakObjektRozpisHromadnejPlatby opens; otherwise printing is left to the
' base panel.
Imports System.Drawing
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors

Public Class uPanelGridPrikazPol
  Inherits ObneDor.Fw.Win.uPanelGrid
  Public vezobnyOid As Guid = Guid.Empty
  Public styleCondition As Fw.Win.bStyleFormatConditionStatic

  Public Sub New()
    MyBase.New
    InitializeComponent()
  End Sub

  Public Overrides Sub SetRowStyle()

    ' Clearing first keeps repeated calls from stacking extra conditions on the view.
    Me.GridView.FormatConditions.Clear()
    styleCondition = New ObneDor.Fw.Win.bStyleFormatConditionStatic
    styleCondition.Appearance.Options.HighPriority = True
    ' When vezobnyOid is empty, this call leaves Expression untouched.
    Me.ZmenFarbuVybranejPolozky()
    styleCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
    styleCondition.Appearance.BackColor = Color.LightGray
    styleCondition.Appearance.Options.UseBackColor = True
    styleCondition.ApplyToRow = True
    Me.AddFormatCondition(styleCondition)
    MyBase.SetRowStyle()
  End Sub

  Private _checkEdit As Boolean = False
  Public Property CheckEditSepa() As Boolean
    Get
      Return _checkEdit
    End Get
    Set(ByVal value As Boolean)
      _checkEdit = value
    End Set
  End Property

  Private _oidPrikazu As Guid
  Public Property OidPrikazu() As Guid
    Get
      Return _oidPrikazu
    End Get
    Set(ByVal value As Guid)
      _oidPrikazu = value
    End Set
  End Property


  Public Sub ZmenFarbuVybranejPolozky()

    If Not Guid.Empty.Equals(Me.vezobnyOid) Then
      ' Parse fills the ? with the Guid, and ToString turns the operator back into the text that
      ' Expression expects, giving [OidPracPomeru] = followed by the Guid literal.
      styleCondition.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse("[OidPracPomeru] = ? ", vezobnyOid).ToString()
    Else

    End If

  End Sub

  Public Overrides Sub Tlac(cimTlacim As Integer)


    If Me.CheckEditSepa Then

      Dim lpTlacakParametreEcoSun As New TlacakParametreEcoSun(Me, Me.oAplikaciaWin)
      Dim typDokumentu As Type = Nothing
      ' typDokumentu stays Nothing when no row is focused; otherwise it holds the focused item's
      ' runtime type.
      If Me.FocusedObject IsNot Nothing AndAlso CType(Me.FocusedObject, tPrikazPolozka) IsNot Nothing Then
        typDokumentu = CType(Me.FocusedObject, tPrikazPolozka).GetType
      End If
      Dim tlacakPrikaz As New TlacakObjektRozpisHromadnejPlatby(lpTlacakParametreEcoSun, 1, "", Me.oAplikaciaWin, typDokumentu)
      Dim lForm As New TlacakForm(Me.oAplikaciaWin, tlacakPrikaz, True)
      lForm.NeprepinajNic = True
      lForm.ShowDialog()
      ' Dispose is called explicitly because a form shown with ShowDialog is not disposed when it
      ' closes.
      lForm.Dispose()
    Else
      MyBase.Tlac(cimTlacim)
    End If

  End Sub


  Public Class TlacakObjektRozpisHromadnejPlatby
    Inherits TlacakObjekt

    Public Sub New(ByVal lpTlacakParametreEcoSun As TlacakParametreEcoSun, kohoRozbalit As Integer, lAkuVlastnuZostavu As String, ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, Optional ByVal typDokladu As Type = Nothing)
      MyBase.New(lpTlacakParametreEcoSun, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)
    End Sub

    Public Overrides Function Aplikacia() As ObneDor.Fw.Base.eAplikaciaTyp
      Return ObneDor.Fw.Base.eAplikaciaTyp.EcoSun
    End Function

    Private lAkoZapnutGridove2 As AkoZapnutGridove
    ''' <summary>
    ''' Adds the single "Rozpis zlúčených platieb" report row before the base list fill runs.
    ''' </summary>
    Public Overrides Sub NaplnZoznam()
      lAkoZapnutGridove2 = New AkoZapnutGridove(ObneDor.Fw.Win.eAkeZaznamyGridu.ZatvoreneVypnuteGrupovanie, True, True)

      Me.pridajRiadok("Rozpis zlúčených platieb", "", 1, 0, GetType(TlacakHromandaPlatba), GetType(TlacakBaseEmpty),
                       lAkoZapnutGridove2, GetType(uPanelGridPrikazPol), False, 2, Nothing, eTypStav.MaVlastne, "")


      MyBase.NaplnZoznam()
    End Sub
  End Class

End Class
