' Grid panel of monitor records with a toolbar lookup that narrows the rows to updates, errors or
' all of them, and keeps that choice across sessions. Changing the lookup builds a [Typ]
' criterion, and NastavCriteriaPanelu pushes it into an XPServerCollectionSourceSun data source as
' its fixed filter. SaveControls stores the selection as an integer through the nested settings
' object. RestoreControls writes it back into the lookup, which re-runs the filtering. PoInit
' registers a User1/User2 icon substitution for DXErrorProvider, and Disposed removes it.
Namespace EcoSun.Win.Esw
Public Class upanelgridMonitor
    ''' <summary>
    ''' Typ pohľadu
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum eTypVyber
        ''' <summary>
        ''' Všetky (-1) means no filter; the other values are compared with the Typ column.
        ''' </summary>
        Všetky = -1
        Aktualizácie = 0
        Chyby = 1
    End Enum
#Region "DXErrorProvider"
    Dim IconPovolene As System.Drawing.Image = My.Resources.aktualizacia
    Dim IconZakazane As System.Drawing.Image = My.Resources.chyba

    Private Sub DXErrorProvider_GetErrorIcon(ByVal e As DevExpress.XtraEditors.DXErrorProvider.GetErrorIconEventArgs)
        If e.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.User1 Then
            e.ErrorIcon = IconPovolene
        End If
        If e.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.User2 Then
            e.ErrorIcon = IconZakazane
        End If
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' Shared event, skipped in the designer and removed again in Page_Disposed.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then AddHandler DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider.GetErrorIcon, AddressOf DXErrorProvider_GetErrorIcon
    End Sub

    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider.GetErrorIcon, AddressOf DXErrorProvider_GetErrorIcon
    End Sub
#End Region
    Dim CriteriaTypu As DevExpress.Data.Filtering.CriteriaOperator = Nothing
    ''' <summary>
    ''' 071230 - aby sa dal vypnúť vnútorný filter, ktorý určuje zobrazované riadky podľa parametra
    ''' </summary>
    ''' <remarks></remarks>
    Public UplatnitCriteria As Boolean = True

    Private Sub upanelgridMonitor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            ' Puts the type lookup into the main bar at link position 10.
            Me.BarHlavny.ItemLinks.Insert(10, BarEditItemTypEswChyba)
            BarEditItemTypEswChyba.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            RepositoryItemLookUpEditTypEswChyba.DataSource = System.Enum.GetValues(GetType(eTypVyber))
            ' With no value selected, the editor shows Všetky, which matches the unfiltered state.
            RepositoryItemLookUpEditTypEswChyba.NullText = eTypVyber.Všetky.ToString
        End If
    End Sub
    Public LayParamTypPohladu As eTypVyber
    Private Sub BarEditItemTypPosty_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BarEditItemTypEswChyba.EditValueChanged
        CriteriaTypu = Nothing
        ' These defaults remain when the value is empty, not an eTypVyber, or Všetky: no
        ' criterion, and LayParamTypPohladu stays Aktualizácie.
        LayParamTypPohladu = eTypVyber.Aktualizácie
        Dim pom As Object = CType(sender, Object).EditValue
        If pom IsNot Nothing AndAlso TypeOf pom Is eTypVyber Then
            If Not pom.Equals(eTypVyber.Všetky) Then
                LayParamTypPohladu = CType(sender, Object).editvalue
                ' EditValue is read late-bound through Object, which needs Option Strict Off.
                ' Choosing Chyby gives the criterion [Typ] = Chyby (1).
                CriteriaTypu = DevExpress.Data.Filtering.CriteriaOperator.Parse("[Typ] = ? ", CType(sender, Object).editvalue)
            End If
        End If
        NastavCriteriaPanelu()
    End Sub
    ''' <summary>
    ''' Does nothing while UplatnitCriteria is False. A Nothing criterion clears the fixed filter.
    ''' Other data source types get no filter, but the status bar still refreshes.
    ''' </summary>
    Protected Overridable Sub NastavCriteriaPanelu()
        If UplatnitCriteria Then  ' 071230
            Dim critColl As DevExpress.Data.Filtering.CriteriaOperator = CriteriaTypu

            If TypeOf DataSource Is Fw.Data.XPServerCollectionSourceSun Then
                Dim dds As Fw.Data.XPServerCollectionSourceSun
                dds = CType(DataSource, ObneDor.Fw.Data.XPServerCollectionSourceSun)
                dds.FixedFilterCriteria = critColl
            End If

            ObnovStatusBar()
        End If
    End Sub
    Public Overloads Overrides Sub SaveControls(ByVal AkySubor As String, ByVal NameDir As String)
        MyBase.SaveControls(AkySubor, NameDir)

    End Sub
    ''' <summary>
    ''' uloz typ pohľadu
    ''' </summary>
    ''' <param name="AkySubor"></param>
    ''' <remarks></remarks>
    Public Overloads Overrides Sub SaveControls(ByVal AkySubor As String)
        MyBase.SaveControls(AkySubor)
        ' CInt of an empty selection gives 0, so an unset lookup is stored, and later restored, as
        ' Aktualizácie. Without a file name, Uloz writes to whatever Subor was set earlier.
        If String.IsNullOrEmpty(AkySubor) = False Then
            PomObj.Subor = AkySubor
            Dim pom As Object = BarEditItemTypEswChyba.EditValue
            PomObj.TypEswMonitor = CInt(pom)
            PomObj.Uloz()
        Else
            PomObj.Uloz()
        End If

    End Sub
    ''' <summary>
    ''' Settings object that persists the selected view type. mamNacitane is set after a successful
    ''' load in RestoreControls.
    ''' </summary>
    Public Class OdkladaciObjektPaneTypEswMoni
        Inherits Fw.Base.Nastavenia
        Public mamNacitane As Boolean = False

        Public Property TypEswMonitor As Integer

    End Class
    Protected WithEvents PomObj As OdkladaciObjektPaneTypEswMoni = New OdkladaciObjektPaneTypEswMoni
    Public Overloads Overrides Sub RestoreControls(ByVal AkySubor As String, ByRef NameDir As String)
        MyBase.RestoreControls(AkySubor, NameDir)
    End Sub
    ''' <summary>
    ''' načítaj typ pohľadu
    ''' </summary>
    ''' <param name="AkySubor"></param>
    ''' <remarks></remarks>
    Public Overloads Overrides Sub RestoreControls(ByVal AkySubor As String)
        MyBase.RestoreControls(AkySubor)
        If String.IsNullOrEmpty(AkySubor) = False Then
            PomObj.Subor = AkySubor
            ' A missing file leaves the lookup and filter as they were.
            If Global.ObneDor.My.Computer.FileSystem.FileExists(PomObj.Subor) = True Then
                PomObj.Nacitaj()
                PomObj.mamNacitane = True
                ' Assigning EditValue raises EditValueChanged when the value differs, which
                ' rebuilds and applies the filter.
                BarEditItemTypEswChyba.EditValue = CType(PomObj.TypEswMonitor, eTypVyber)
            End If
        End If
    End Sub
End Class
End Namespace
