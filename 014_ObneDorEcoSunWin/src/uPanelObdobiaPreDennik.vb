' Lets the user pick a period in one of four ways: the current period, one chosen period, all
' periods, or an interval, through a radio group whose selected index matches the
' eSposobVyberuObdobia values. On load outside design mode it takes the application object from a
' bXtraForm parent and calls Init. Init fills the current-period text box and the three period
' lookups and creates the unit of work. Changing the radio selection shows only the layout items
' that choice needs. Callers then read the properties and Get functions to learn what was chosen.
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class uPanelObdobiaPreDennik
    Dim dxValidator As bDXValidationProvider

    Private obdobiaTable As DataTable
    Private Uow As UnitOfWorkEcoSun

    Private _vybraneObdobie As Integer
    Public ReadOnly Property VybraneObdobie As Integer
        Get
            ' The radio index is compared with enum values, and EditValue is converted implicitly
            ' to Integer; for Vsetky and Interval the result is 0, so callers must check the mode
            ' and use the interval properties instead.
            If BRadioGroupObdobie.SelectedIndex = eSposobVyberuObdobia.Aktualne Then
                _vybraneObdobie = BTextEditAktualneObdobie.EditValue
            ElseIf BRadioGroupObdobie.SelectedIndex = eSposobVyberuObdobia.Vybrane Then
                _vybraneObdobie = BLookUpEditObdobie.EditValue
            Else
                _vybraneObdobie = 0
            End If

            Return _vybraneObdobie
        End Get
    End Property

    ''' <summary>
    ''' Returns the raw lookup value whatever mode is selected, so it is meaningful only in Interval
    ''' mode.
    ''' </summary>
    Public ReadOnly Property VybranyIntervalOd As Integer
        Get
            Return BLookUpEditOd.EditValue
        End Get
    End Property


    Public ReadOnly Property VybranyIntervalDo As Integer
        Get
            Return BLookUpEditDo.EditValue
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub uPanelVyberObdobia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lAppWin As AplikaciaWin = Nothing
        If Not Me.DesignMode Then
            ' Without a bXtraForm parent, Init gets Nothing: the lookups stay unfilled and Uow
            ' stays Nothing, but the radio default is still applied.
            If Me.ParentForm IsNot Nothing AndAlso TypeOf Me.ParentForm Is bXtraForm Then
                lAppWin = CType(Me.ParentForm, bXtraForm).AplikaciaWin
            End If

            Init(lAppWin)
        End If
    End Sub

    ''' <summary>
    ''' Inicializácia usercontrolu
    ''' </summary>
    ''' <param name="lAppWin">Aplikacia win</param>
    Public Sub Init(lAppWin As AplikaciaWin)
        If lAppWin IsNot Nothing Then
            BTextEditAktualneObdobie.EditValue = lAppWin.ROT.ObdobieStr
            LayoutControlItemTextBox.Enabled = False ' vraj maju ostat zamknute vzdy
            ' All three lookups are filled by the same helper with the same table field and
            ' current period, so Od and Do offer the same list as the single-period lookup.
            SpolFun.NastavObdobia(obdobiaTable, BLookUpEditObdobie, lAppWin.ROT.Obdobie, False, lAppWin.ROT.AppRok)
            SpolFun.NastavObdobia(obdobiaTable, BLookUpEditOd, lAppWin.ROT.Obdobie, False, lAppWin.ROT.AppRok)
            SpolFun.NastavObdobia(obdobiaTable, BLookUpEditDo, lAppWin.ROT.Obdobie, False, lAppWin.ROT.AppRok)

            Uow = New UnitOfWorkEcoSun(lAppWin.AplikaciaData)

        End If

        If BRadioGroupObdobie.SelectedIndex = -1 Then
            BRadioGroupObdobie.SelectedIndex = 0  'defaultne je nastavene na aktualne obdobie
        End If
    End Sub


    ''' <summary>
    ''' The values equal the radio-group indices, with Interval at index 2 and Vsetky at 3; the
    ''' Select blocks below rely on this mapping, so reordering the radio items requires changing
    ''' these numbers too.
    ''' </summary>
    Public Enum eSposobVyberuObdobia
        Aktualne = 0
        Vybrane = 1
        Vsetky = 3
        Interval = 2
    End Enum


    ''' <summary>
    ''' Vracia vybratý spôsob výberu obdobia
    ''' </summary>
    Public Function GetSposobVyberuObdobia() As eSposobVyberuObdobia
        Dim vzor As eSposobVyberuObdobia

        ' With index -1 (nothing selected) no case matches and vzor keeps its default 0, which is
        ' Aktualne.
        Select Case BRadioGroupObdobie.SelectedIndex
            Case 0
                vzor = eSposobVyberuObdobia.Aktualne
            Case 1
                vzor = eSposobVyberuObdobia.Vybrane
            Case 3
                vzor = eSposobVyberuObdobia.Vsetky
            Case 2
                vzor = eSposobVyberuObdobia.Interval
        End Select

        Return vzor
    End Function

    Public Function GetVybraneObdobieText() As String
        Dim outputString As String = "za obdobie "
        Select Case BRadioGroupObdobie.SelectedIndex
            Case 0 ' vybrane aktualne obdobie
                ' The year comes from Uow cast to UnitOfWorkSun; if Uow is Nothing or of another
                ' type, the null-conditional chain yields an empty year, giving text such as "za
                ' obdobie 03 / ".
                outputString = $"{outputString}{BTextEditAktualneObdobie.Text} / {TryCast(Uow, UnitOfWorkSun)?.AplikaciaData.ROT.AppRok.Rok}"
            Case 1 'Vybrane
                outputString = $"{outputString}{CStr(BLookUpEditObdobie.EditValue)} / {TryCast(Uow, UnitOfWorkSun)?.AplikaciaData.ROT.AppRok.Rok}"
            Case 3 'Vsetky
                outputString = "za všetky obdobia"
            Case 2 ' interval
                ' The interval text carries no year: with Od 1 and Do 3 it reads "za obdobie 1 -
                ' 3".
                outputString = $"{outputString}{CStr(BLookUpEditOd.EditValue)} - {CStr(BLookUpEditDo.EditValue)}"

        End Select

        Return outputString
    End Function

    Public Function ValidateInput() As Boolean
        ' Returns the validator's verdict, so whatever rules it holds are checked only when a
        ' caller asks.
        Return dxValidator.ValidateEx()
    End Function

    ''' <summary>
    ''' Each mode shows only its own input: the text box for current, the lookup for selected, Od
    ''' and Do for interval, and nothing for all periods.
    ''' </summary>
    Private Sub BRadioGroupObdobie_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupObdobie.SelectedIndexChanged
        Select Case BRadioGroupObdobie.SelectedIndex
            Case 0 'aktualne
                LayoutControlItemTextBox.Visibility = LayoutVisibility.Always
                LayoutControlItemLookup.Visibility = LayoutVisibility.Never
                BLayoutControlObdobieOd.Visibility = LayoutVisibility.Never
                BLayoutControlObdobieDo.Visibility = LayoutVisibility.Never
            Case 1
                LayoutControlItemTextBox.Visibility = LayoutVisibility.Never
                LayoutControlItemLookup.Visibility = LayoutVisibility.Always
                BLayoutControlObdobieOd.Visibility = LayoutVisibility.Never
                BLayoutControlObdobieDo.Visibility = LayoutVisibility.Never
            Case 3 ' Vsetky
                LayoutControlItemTextBox.Visibility = LayoutVisibility.Never
                LayoutControlItemLookup.Visibility = LayoutVisibility.Never
                BLayoutControlObdobieOd.Visibility = LayoutVisibility.Never
                BLayoutControlObdobieDo.Visibility = LayoutVisibility.Never
            Case 2
                LayoutControlItemTextBox.Visibility = LayoutVisibility.Never
                LayoutControlItemLookup.Visibility = LayoutVisibility.Never
                BLayoutControlObdobieOd.Visibility = LayoutVisibility.Always
                BLayoutControlObdobieDo.Visibility = LayoutVisibility.Always
        End Select
    End Sub

End Class
