' An edit form for one day's attendance record shows worked hours, hours logged as work entries
' and their difference, each also as hh:mm text. One button turns the outstanding difference into
' a new work entry for the current user's person and commits it in its own unit of work. It then
' moves the difference into the logged hours, commits the record through its own session, and
' opens the new entry in an editor. The other button lists that person's work entries for the same
' day in a grid dialog.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Imports ObneDor.EcoSun.Data


Public Class EditZenrilio


    ''' <summary>
    ''' Typed view of the edited object, used by every binding and handler below.
    ''' </summary>
    Private ReadOnly Property leditdochdast() As tDochDatumy
        Get
            Return Me.EditObject
        End Get

    End Property

    Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        Me.BindXpoTextEdit(BTextEditDoch, NameOf(leditdochdast.PocetHodin))
        ' The hh:mm boxes are assigned once here rather than bound.
        BTextEditDochHM.EditValue = DajHHMM(leditdochdast.PocetHodin)
        Me.BindXpoTextEdit(BTextEditCm, NameOf(leditdochdast.PocetHodinCrm))
        BTextEditCRMhm.EditValue = DajHHMM(leditdochdast.PocetHodinCrm)
        Me.BindXpoTextEdit(BTextEditChyba, NameOf(leditdochdast.ChybaHodinCrm))
        ' Abs keeps a negative difference readable, since DajHHMM would give "-2:30" for -1.5.
        BTextEditCHhm.EditValue = DajHHMM(Math.Abs(leditdochdast.ChybaHodinCrm))

        Me.BindXpoTextEdit(BTextEditDatum, NameOf(leditdochdast.Datum))
        Me.InitPanels()
    End Sub

    ''' <summary>
    ''' Int takes the whole hours and the fraction times 60 is truncated to minutes: 7.75 gives
    ''' "07:45", and 1.999 gives 1 and 59.94, so "01:59".
    ''' </summary>
    Private Shared Function DajHHMM(lPocetHodin As Double) As String
        Return String.Concat(Int(lPocetHodin).ToString.PadLeft(2, "0"c), ":",
                      Int((lPocetHodin - Int(lPocetHodin)) * 60).ToString.PadLeft(2, "0"c))
    End Function

    Private Sub EditHS_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        If (Me.EditMod = 0) Then
            Me.ZakazOpravuNovy(True, False)
        End If
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
        Dim lDovod As Boolean = True

        ' A zero or negative difference needs confirmation, and declining it stops the handler.
        If leditdochdast.ChybaHodinCrm <= 0 Then
            If Not Fw.Win.Info.Yn("Namam ake hodiny zapisovať aj napriek tomu to chcete?") Then
                lDovod = False
            End If
        End If

        If lDovod = True Then
            ' A separate unit of work holds the new entry, so it and the attendance record are
            ' committed in two steps.
            Dim luow As New UnitOfWorkEcoSun(Me.AplikaciaData)
            Dim lPouzivatel As tUzivatel = Me.AplikaciaData.AktualnyUzivatelFromUnit(luow)

            Dim lPraca As tPraca = Nothing

            Dim lOsoba As tOsoba = luow.FindObject(Of tOsoba)(CriteriaOperator.Parse("LoginUzivatel = ? ", lPouzivatel))
            ' With no person linked to the login, nothing is created and no message is shown.
            If lOsoba IsNot Nothing Then
                lPraca = New tPraca(luow)
                Dim lDochPary As tDochPary = Nothing

                ' The entry starts at the first attendance pair's start time, otherwise at
                ' 08:00:00, because minutes and seconds stay 0.
                If leditdochdast.DochPary.Count > 0 Then
                    lDochPary = leditdochdast.DochPary(0)
                End If

                Dim lCasZ As Integer
                Dim lCasM As Integer
                Dim lCasS As Integer
                If lDochPary IsNot Nothing Then
                    lCasZ = lDochPary.OdDocha.DatumOd.Hour()
                    lCasM = lDochPary.OdDocha.DatumOd.Minute()
                    lCasS = lDochPary.OdDocha.DatumOd.Second()
                Else
                    lCasZ = 8
                End If

                lPraca.Vykonal = lOsoba
                lPraca.DatumZaciatok = New Date(leditdochdast.Datum.Year(), leditdochdast.Datum.Month(), leditdochdast.Datum.Day(), lCasZ, lCasM, lCasS)
                ' With a start of 08:00 and a difference of 1.5, the end is 09:30.
                lPraca.DatumKoniec = lPraca.DatumZaciatok.AddHours(leditdochdast.ChybaHodinCrm)
                ' The duration is stored as the day's midnight plus the hours, so 1.5 gives 01:30
                ' on that date.
                lPraca.TrvanieDT = New Date(leditdochdast.Datum.Year(), leditdochdast.Datum.Month(), leditdochdast.Datum.Day()).AddHours(leditdochdast.ChybaHodinCrm)
                lPraca.TypIntervalu = True
                luow.CommitChanges()

                ' Zeroing the difference makes a second click hit the confirmation above.
                leditdochdast.PocetHodinCrm += leditdochdast.ChybaHodinCrm
                leditdochdast.ChybaHodinCrm = 0
                CType(leditdochdast.Session, UnitOfWorkEcoSun).CommitChanges()
                Dim lFormParam As New FormParam(eAplikaciaTyp.Prax, "ZENRILIO")
                ObneDor.Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(lPraca, Nothing, Me.AplikaciaWin, Nothing, ObneDor.Fw.Win.EditMod.NovyZaznam, GetType(tPraca), Nothing, "", lFormParam, Nothing, Nothing, True)
            End If

        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Dim lgrid As New GridPraca(Me.AplikaciaWin, True)
        Dim lOsoba As tOsoba = Me.EditUnitOfWork.FindObject(Of tOsoba)(CriteriaOperator.Parse("LoginUzivatel = ? ", leditdochdast.UzivatelID.Oid))
        ' Both bounds compare only the date part, so the filter keeps that person's entries on
        ' that day.
        Dim lcriteries = CriteriaOperator.Parse("GetDate(DatumZaciatok) >= ? AND GetDate(DatumZaciatok) <= ? and Vykonal.Oid = ?", leditdochdast.Datum, leditdochdast.Datum, lOsoba.Oid)
        lgrid.NastavVybranyDatym(lcriteries, lOsoba, leditdochdast.Datum.ToShortDateString)
        lgrid.ShowDialog()
    End Sub

End Class
