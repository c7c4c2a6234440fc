' A user control for choosing a working period in one of four ways: the current period, a period
' picked from a lookup, a date interval, or all periods. On load it takes the application object
' from a hosting bXtraForm, fills the editors from its ROT data through Init, and then attaches
' validation rules. The radio group's selected index drives everything: which layout items are
' shown, the value of VybraneObdobie, the mode returned by GetSposobVyberuObdobia and the caption
' text. The validator exists only after Load has run, so ValidateInput must not be called earlier.
Option Explicit On
Option Strict On
Option Infer Off

Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Mask
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win


''' <summary>
'''   Užívateľský komponent na výber pracovného obdobia
''' </summary>
Public Class uPanelVyberObdobia

    ''' <summary>
    ''' Created in InitValidationRules during Load, and ValidateInput depends on it being set by
    ''' then.
    ''' </summary>
    Private dxValidator As bDXValidationProvider

    ''' <summary>
    '''   Tabuľka s dostupnými obdobiami
    ''' </summary>
    Private obdobiaTable As DataTable

    ''' <summary>
    '''   Spôsoby výberu obdobia
    ''' </summary>
    Enum eSposobVyberuObdobia
        ''' <summary>
        '''   Aktuálne
        ''' </summary>
        Aktualne = 0

        ''' <summary>
        '''   Vybrané
        ''' </summary>
        Vybrane = 1

        ''' <summary>
        '''   Vsetky
        ''' </summary>
        Vsetky = 3

        ''' <summary>
        '''   Interval
        ''' </summary>
        Interval = 2
    End Enum


    ''' <summary>
    '''   Unit of work aplikácie
    ''' </summary>
    Dim Uow As UnitOfWorkEcoSun


        ''' <summary>
        '''   Vybrané obdobie
        ''' </summary>
    Dim _vybraneObdobie As Integer

#Region " Properties "

        ''' <summary>
        '''   Vybrané obdobie
        ''' </summary>
    Public ReadOnly Property VybraneObdobie() As Integer
        Get
            ' Only indexes 0 and 1 yield a period number, while the interval and all-periods modes
            ' (indexes 2 and 3) give 0, so callers should check GetSposobVyberuObdobia first.
            If BRadioGroupObdobie.SelectedIndex = 0 Then
                ' Converts the text box value, which Init fills from ROT.ObdobieStr, to Integer,
                ' and a non-numeric string makes this conversion throw.
                _vybraneObdobie = CType(BTextEditAktualneObdobie.EditValue, Integer)
            ElseIf BRadioGroupObdobie.SelectedIndex = 1 Then
                _vybraneObdobie = CType(BLookUpEditObdobie.EditValue, Integer)
            Else
                _vybraneObdobie = 0
            End If

            ' The backing field is recomputed on every read, so it follows the current radio
            ' selection.
            Return _vybraneObdobie
        End Get
    End Property

        ''' <summary>
        '''   Od
        ''' </summary>
    Public ReadOnly Property VybranyIntervalOd() As Date
        Get
            Dim Value As Date = CDate(BDateEditOd.DateTime)
            Return Value
        End Get
    End Property

        ''' <summary>
        '''   Do
        ''' </summary>
    Public ReadOnly Property VybranyIntervalDo() As Date
        Get
            Dim Value As Date = CDate(BDateEditDo.DateTime)
            ' An end date on the first of a month is widened to that month's last day, e.g. 1
            ' April becomes 1 May minus one day, i.e. 30 April, and any other day is returned
            ' unchanged.
            If Value.Day = 1 Then
                Return Value.AddMonths(1).AddDays(-1)
            Else
                Return Value
            End If
        End Get
    End Property

#End Region

#Region "Constructor"
    ''' <summary>
    '''   Konštruktor
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region " Methods "

        ''' <summary>
        '''   Handle Load
        ''' </summary>
    Private Sub uPanelVyberObdobia_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Stays Nothing when the control is not hosted on a bXtraForm, and then Init only sets the
        ' default radio selection.
        Dim appWin As AplikaciaWin = Nothing

        ' In the designer there is no application context, so initialization and validation setup
        ' are skipped.
        If Not Me.DesignMode Then

            If ParentForm IsNot Nothing AndAlso TypeOf ParentForm Is bXtraForm Then
                appWin = CType(ParentForm, bXtraForm).AplikaciaWin
            End If

                ' Init runs before the validation rules are attached, so the editors already hold
                ' their starting values.
                Init(appWin)
                InitValidationRules()
        End If
    End Sub


        ''' <summary>
        '''   Inicializácia
        ''' </summary>
        ''' <param name="lAppWin"></param>
    Public Sub Init(lAppWin As AplikaciaWin)
        ' Without an application object the editors stay empty and Uow is never created, so
        ' GetVybraneObdobieText formats the missing year as an empty string.
        If lAppWin IsNot Nothing Then

                BTextEditAktualneObdobie.EditValue = lAppWin.ROT.ObdobieStr
                ' The current period is shown read-only, and the user changes the period only by
                ' switching to the lookup mode.
                LayoutControlItemTextBox.Enabled = False

                ' Fills obdobiaTable and binds it to the lookup, passing the current period and
                ' the application year.
                SpolFun.NastavObdobia(obdobiaTable, BLookUpEditObdobie, lAppWin.ROT.Obdobie, False, lAppWin.ROT.AppRok)

            ' For a calendar year the interval defaults to the whole month numbered by Obdobie,
            ' e.g. period 4 gives 1 to 30 April. Otherwise the year object supplies the period's
            ' start and end.
            If lAppWin.ROT.AppRok.JeKalendarny Then
                BDateEditOd.DateTime = New Date(CType(lAppWin.ROT.AppRok.Rok, Integer), lAppWin.ROT.Obdobie, 1)
                BDateEditDo.DateTime = New Date(CType(lAppWin.ROT.AppRok.Rok, Integer), lAppWin.ROT.Obdobie, Date.DaysInMonth(CType(lAppWin.ROT.AppRok.Rok, Integer), lAppWin.ROT.Obdobie))
            Else
                BDateEditOd.DateTime = lAppWin.ROT.AppRok.ZaciatokObdobia(lAppWin.ROT.Obdobie)
                BDateEditDo.DateTime = lAppWin.ROT.AppRok.KoniecObdobia(lAppWin.ROT.Obdobie)
            End If
            ' In the shown code the unit of work is read only to get the year for the caption
            ' text.
            Uow = New UnitOfWorkEcoSun(lAppWin.AplikaciaData)
        End If
        ' Defaults to the current-period mode when nothing is selected yet.
        If BRadioGroupObdobie.SelectedIndex = -1 Then
            BRadioGroupObdobie.SelectedIndex = 0
        End If
    End Sub

    Private Sub InitValidationRules()
        dxValidator = New bDXValidationProvider

        dxValidator.SetValidationRule(BTextEditAktualneObdobie, New ValidationNieJePrazdny)
        dxValidator.SetValidationRule(BLookUpEditObdobie, New ValidationNieJePrazdny)

        Dim vrDatumOdDo As ValidationRuleDatumOdDo = New ValidationRuleDatumOdDo("1", BDateEditOd, BDateEditDo, ErrorType.Critical)

        dxValidator.SetValidationRule(BDateEditOd, vrDatumOdDo)
        ' One rule object is attached to both date editors, so the from-to pair is checked
        ' whichever editor is validated.
        dxValidator.SetValidationRule(BDateEditDo, vrDatumOdDo)
    End Sub


        ''' <summary>
        '''   Vráti spôsob výberu obdobia
        ''' </summary>
    Public Function GetSposobVyberuObdobia() As eSposobVyberuObdobia
        ' The radio index maps one-to-one onto the enum numbers, where index 2 is Interval and 3
        ' is Vsetky. With no selection (-1) retval keeps its default 0, i.e. Aktualne.
        Dim retval As eSposobVyberuObdobia

        Select Case BRadioGroupObdobie.SelectedIndex
            Case 0
                  retval = eSposobVyberuObdobia.Aktualne
            Case 1
                  retval = eSposobVyberuObdobia.Vybrane
            Case 3
                  retval = eSposobVyberuObdobia.Vsetky
            Case 2
                  retval = eSposobVyberuObdobia.Interval
        End Select

        Return retval
    End Function

        ''' <summary>
        '''   Vráti textové označenie vybraného obdobia
        ''' </summary>
    Public Function GetVybraneObdobieText() As String
        ' The prefix is kept for three modes and replaced outright for all periods, e.g. period
        ' "03" in year 2024 gives "za obdobie 03 / 2024".
        Dim retval As String = "za obdobie "

        Select Case BRadioGroupObdobie.SelectedIndex
            Case 0
                  retval = retval & String.Format("{0} / {1}", BTextEditAktualneObdobie.Text, Uow?.AplikaciaData.ROT.AppRok.Rok)
            Case 1
                  ' Uses the lookup's EditValue cast to String, not its display text.
                  retval = retval & String.Format("{0} / {1}", CType(BLookUpEditObdobie.EditValue, String), Uow?.AplikaciaData.ROT.AppRok.Rok)
            Case 3
                    retval = "za všetky obdobia"
            Case 2
                  ' Interval dates are shown as entered, without the month-end widening that
                  ' VybranyIntervalDo applies.
                  retval = retval & String.Format("{0:dd.MM.yyyy} - {1:dd.MM.yyyy}", CDate(BDateEditOd.EditValue), CDate(BDateEditDo.EditValue))
        End Select
        Return retval
    End Function

        ''' <summary>
        '''   Skontroluje platnosti zadaných udajov. Metoda musí byť volaná z event-u DoDefault obrazovky.
        ''' </summary>
        ''' <returns>Vracia hodnotu True ak všetky údaje sú zadané správne v opačnom prípade False</returns>
    Public Function ValidateInput() As Boolean
        ' Returns the combined result of every rule set in InitValidationRules.
        Return dxValidator.ValidateEx()
    End Function

    ''' <summary>
    ''' Shows only the editors that belong to the chosen mode, and the all-periods mode hides all
    ''' four.
    ''' </summary>
    Private Sub BRadioGroupObdobie_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupObdobie.SelectedIndexChanged

        Select Case BRadioGroupObdobie.SelectedIndex
            Case 0
                LayoutControlItemTextBox.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItemLookup.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItemDateOd.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItemDateDo.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case 1
                LayoutControlItemTextBox.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItemLookup.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItemDateOd.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItemDateDo.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case 3
                LayoutControlItemTextBox.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItemLookup.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItemDateOd.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItemDateDo.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case 2
                LayoutControlItemTextBox.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItemLookup.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItemDateOd.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItemDateDo.Visibility=DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End Select
    End Sub

    ''' <summary>
    '''   Zmeni masku pre polia Od a Do na danu hodnotu
    ''' </summary>
    ''' <param name="maska"> maska pre pola</param>
    Public Sub NastavMaskuPoliDatumov(maska As String)
        ' Properties are cast to RepositoryItemTextEdit to reach the mask, and the mask type is
        ' set before the mask string so the string is read as a date-time pattern.
        CType(BDateEditOd.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType=MaskType.DateTime
        CType(BDateEditDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType=MaskType.DateTime

        CType(BDateEditOd.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask=maska
        CType(BDateEditDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask=maska

        ' Lets the same mask govern display as well as input, so the shown format matches what is
        ' typed.
        CType(BDateEditOd.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat=True
        CType(BDateEditDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat=True

    End Sub


#End Region


End Class
