' Shows a grid of monthly meal-allowance records for the application's current month and year,
' limited to the provision mode chosen when the form is constructed. On load, records with no mode
' or the Nedefinovane mode are first set to Finančný_príspevok and committed in a separate unit of
' work. After that, the filtered collection is built on the form's own unit of work and handed to
' the panel, which opens EditFinPrispStrava for editing. The mode also sets the caption and, for
' the card mode, the panel's DC_Postfix.
Imports ObneDor.Fw.Win
Imports DevExpress.LookAndFeel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class GridFinPrispStrava

    ''' <summary>
    ''' Created in Load and shared by the grid collection and the panel; it stays Nothing until Load
    ''' runs.
    ''' </summary>
    Dim uow As UnitOfWorkEcosunPam = Nothing
    Private Mesiac As Integer
    Private Rok As Integer
    ''' <summary>
    ''' Defaults to the financial contribution mode; the second constructor overwrites it from
    ''' PomParamInt.
    ''' </summary>
    Private ReadOnly SposobStravovania As enumSposobStravovania = enumSposobStravovania.Finančný_príspevok

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Call Me.InitializeComponent()
    End Sub
    ''' <summary>
    ''' A PomParamInt value matching neither case keeps the designer caption and the panel's default
    ''' postfix.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal in_AkeStravovanie As FormParam)
        MyBase.New(lAplikaciaWin)
        Call Me.InitializeComponent()
        SposobStravovania = in_AkeStravovanie.PomParamInt
        Select Case SposobStravovania
            Case enumSposobStravovania.Finančný_príspevok
                Me.Text = "Finančný príspevok na stravu"
            Case enumSposobStravovania.Elektronická_stravovacia_karta
                Me.Text = "Gastro karta"
                UPanelGridFinPrispStrava1.DC_Postfix = "Karta"
        End Select
    End Sub
    Private Sub GridFinPrispStrava_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Period and year are read once at load, so the grid keeps them even if the application
        ' period later changes.
        Mesiac = AplikaciaData.ROT.Obdobie
        Rok = AplikaciaData.ROT.AppRok.Rok
        uow = New UnitOfWorkEcosunPam(AplikaciaData)
        ' Runs before the query, so previously unassigned records already match the filter when
        ' the financial contribution mode is shown.
        NastavFinancnyPrispevok()

        ' The three positional parameters bind in order: Mesiac, then Rok, then the mode.
        Dim xpView As XPCollectionSun = New XPCollectionSun(uow,
                                                            GetType(tPamFinPrispevokStrava),
                                                            DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tPamFinPrispevokStrava.Mesiac)}=? And {NameOf(tPamFinPrispevokStrava.Rok)}=? And {NameOf(tPamFinPrispevokStrava.PrispevokNaStravuSposob)}=?",
                                                                                                             Mesiac,
                                                                                                             Rok,
                                                                                                             SposobStravovania))
        Select Case SposobStravovania
            Case enumSposobStravovania.Finančný_príspevok
                Me.Text = "Finančný príspevok na stravu"
            Case enumSposobStravovania.Elektronická_stravovacia_karta
                Me.Text = "Gastro karta"
                UPanelGridFinPrispStrava1.DC_Postfix = "Karta"
        End Select

        UPanelGridFinPrispStrava1.SposobStravovania = SposobStravovania
        ' The FormParam passes the same mode on to the edit form.
        UPanelGridFinPrispStrava1.InitAsParent(xpView, GetType(EditFinPrispStrava), AplikaciaWin, False, False, New FormParam(eAplikaciaTyp.PamFinPrispevokStrava, SposobStravovania))

        ' Export is hidden and the transfer order is shown in both modes.
        UPanelGridFinPrispStrava1.BarButtonItemExportNaGastraKartu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridFinPrispStrava1.BarButtonItemPrevodnyPrikaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    End Sub
    Private Sub NastavFinancnyPrispevok()

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            ' The Using variable hides the form's uow field, so these changes are saved apart from
            ' the grid's unit of work.
            Dim aColFinPrispStrava As New XPCollectionSun(Of tPamFinPrispevokStrava)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse($"ISnull({NameOf(tPamFinPrispevokStrava.PrispevokNaStravuSposob)}) Or {NameOf(tPamFinPrispevokStrava.PrispevokNaStravuSposob)}=?", enumSposobStravovania.Nedefinovane))
            If aColFinPrispStrava.Count > 0 Then
                For Each aFinPrispStrava As tPamFinPrispevokStrava In aColFinPrispStrava
                    ' Each record is looked up again by Oid in the same unit of work before its
                    ' mode is changed.
                    Dim aPomFinPrispStrava As tPamFinPrispevokStrava = uow.FindObject(Of tPamFinPrispevokStrava)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(XPObjectBase.Oid)}=?", aFinPrispStrava.Oid))
                    If aPomFinPrispStrava IsNot Nothing Then
                        aPomFinPrispStrava.PrispevokNaStravuSposob = enumSposobStravovania.Finančný_príspevok
                    End If
                Next
                ' Runs only when at least one record matched; with none, nothing is saved.
                uow.CommitChanges()
            End If
        End Using
    End Sub
End Class
End Namespace
