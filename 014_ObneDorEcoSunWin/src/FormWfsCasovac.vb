''' <summary>
''' Lets the user pick a working date that is stored in AplikaciaData.TerazDatum, then run
''' WfsAutomatRalrarex.Spracuj from a start date read from ralrarex.dat up to that date. Loading the
''' form sets the navigator to AplikaciaData.Teraz(), and BDateEdit1 always mirrors the navigator.
''' BSimpleButton2 clears TerazDatum before closing, so the chosen date does not outlive the form.
''' </summary>
Public Class FormWfsCasovac
    Inherits Fw.Win.bXtraForm
    Dim OdkazOkna As GridWfsVyvoj
    ''' <summary>
    ''' Only this reference is refreshed after processing, and only when the form was built with a
    ''' uPanelGridWfs.
    ''' </summary>
    Dim OdkazOkna1 As uPanelGridWfs
    Dim uow As EcoSun.Data.UnitOfWorkEcoSun
    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Each overload chains to the first constructor, so InitializeComponent runs exactly once.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lOdkazOkna As GridWfsVyvoj)
        Me.New(lAplikaciaWin)
        OdkazOkna = lOdkazOkna
    End Sub
    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lOdkazOkna As uPanelGridWfs)
        Me.New(lAplikaciaWin)
        OdkazOkna1 = lOdkazOkna
    End Sub
    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Stops the designer from touching AplikaciaData.
        If DesignMode() Then Return
        uow = New Data.UnitOfWorkEcoSun(AplikaciaData)
        Me.DateNavigator1.EditValue = AplikaciaData.Teraz()
        Me.BDateEdit1.EditValue = Me.DateNavigator1.EditValue
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        AplikaciaData.TerazDatum = Nothing
        Me.Close()
    End Sub

    Private Sub DateNavigator1_EditValueChanged(sender As Object, e As EventArgs) Handles DateNavigator1.EditValueChanged

        AplikaciaData.TerazDatum = CType(DateNavigator1.EditValue, Date)
        Me.BDateEdit1.EditValue = Me.DateNavigator1.EditValue
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' The second line of ralrarex.dat holds the processing start date as comma-separated year,
        ' month and day.
        Dim datum1 = IO.File.ReadAllLines(AplikaciaData.Cesty.Adresar & "\ralrarex.dat")(1).Split(",")
        ' The strings convert implicitly to year, month and day, so a missing second line, a part
        ' that is not a number, or fewer than three parts throws here.
        Dim datum As Date = New Date(datum1(0), datum1(1), datum1(2))

        ' Spracuj reports success, and only then is the panel refreshed.
        If Data.WfsAutomatRalrarex.Spracuj(CType(AplikaciaData, Data.AplikaciaDataEcosun), datum, AplikaciaData.TerazDatum) Then
            If OdkazOkna1 IsNot Nothing Then
                OdkazOkna1.obnovpanel()
            End If
        End If
    End Sub


End Class
