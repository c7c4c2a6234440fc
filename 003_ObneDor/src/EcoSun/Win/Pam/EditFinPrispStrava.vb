' Provides the edit form for a monthly meal allowance record, which is either a meal card or a
' cash allowance depending on how employees are fed. The constructor reads the global payroll
' settings and the feeding method passed in by the caller. It then fills default per-day rates and
' binds the controls. Whenever the day counts or rates are validated, the form recomputes the
' advance shown in its read-only editors. It also shows the entitlement and settlement amounts,
' which the record itself calculates. On save, the feeding method is resolved from the chosen
' employment relationship before the base save runs.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class EditFinPrispStrava

    Private ReadOnly NastaveniePAM As tNastaveniaPamGlobal

    ''' <summary>
    ''' Stays at Zamestnavatel unless the caller passes a FormParam, and it decides both the window
    ''' title and the employment filter of the lookup.
    ''' </summary>
    Private SposobStravovania As enumSposobStravovania = enumSposobStravovania.Zamestnavatel

    ''' <summary>
    ''' Typed view of the base EditObject that every method here uses.
    ''' </summary>
    Public ReadOnly Property EditObjectFPS As tPamFinPrispevokStrava
        Get
           Return EditObject
        End Get
    End Property

    Public Sub New()
        ' Toto vyvolanie je potrebné pre dizajnér.
        InitializeComponent()
    End Sub

    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' Toto vyvolanie je potrebné pre dizajnér.
        InitializeComponent()

        ' Pridajte všetky inicializácie za volanie InitializeComponent().'
        NastaveniePAM = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam

        ' Defaults and bindings are skipped in the designer, where there is no application data or
        ' record to work on.
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If

        ' FormParam.PomParamInt carries the feeding method as an integer, which is cast directly
        ' to the enum.
        If oPomocnyObjekt IsNot Nothing AndAlso TypeOf oPomocnyObjekt Is FormParam Then
            SposobStravovania = CType(CType(oPomocnyObjekt, FormParam).PomParamInt, enumSposobStravovania)
        End If

        If SposobStravovania = enumSposobStravovania.Zivnostnici Then
            Me.Text = "Finančný príspevok na stravu"
        Else
            Me.Text = "Gastra karta"
        End If
    End Sub


    Private Sub InitProperties()
        ' Only new records take the month and year from the application's current period and the
        ' form's feeding method; edited records keep their stored values.
        If EditMod = ObneDor.Fw.Win.EditMod.INSERT Then

            EditObjectFPS.Mesiac = EditObjectFPS.AplikaciaDataEcoSun.ROT.Obdobie
            EditObjectFPS.Rok = EditObjectFPS.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger
            EditObjectFPS.PrispevokNaStravuSposob = SposobStravovania

        End If

        ' When ZamokHodnotyZaDen is set, all per-day values stay as stored. Otherwise the entitled
        ' rate is always reset to the global setting, but the actual rate is filled only when it
        ' is zero.
        If EditObjectFPS.PrispevokZamtelDen = 0 AndAlso EditObjectFPS.ZamokHodnotyZaDen = False Then
            EditObjectFPS.PrispevokZamtelDen = NastaveniePAM.PrispNaStravuZamtel
        End If

        If EditObjectFPS.ZamokHodnotyZaDen = False Then
            EditObjectFPS.PrispevokZamtelDenNarok = NastaveniePAM.PrispNaStravuZamtel
        End If

        ' Social fund rates are defaulted only for employment types other than "009".
        If EditObjectFPS.PrispevokSocFondDen = 0 AndAlso EditObjectFPS.PracPomer?.DruhZamestnania.DruhZamestnania <> "009" AndAlso EditObjectFPS.ZamokHodnotyZaDen = False Then
            EditObjectFPS.PrispevokSocFondDen = NastaveniePAM.PrispNaStravuSF
        End If

        If EditObjectFPS.PracPomer?.DruhZamestnania.DruhZamestnania <> "009" AndAlso EditObjectFPS.ZamokHodnotyZaDen = False Then
            EditObjectFPS.PrispevokSocFondDenNarok = NastaveniePAM.PrispNaStravuSF
        End If

        BindXpoTextEdit(Me.BTextEditMesiac, NameOf(EditObjectFPS.Mesiac))
        BindXpoTextEdit(Me.BTextEditRok, NameOf(EditObjectFPS.Rok))

        ' The lookup shows CelyNazovPP and lists the number, surname and first name as extra
        ' columns. This source is filtered to Zivnostnici, and the Shown handler later replaces
        ' it.
        BindSearchLookUpEdit(Me.BSearchLookUpEditXnoPracPomer,
                             NameOf(tPamPracovnyPomer.CelyNazovPP),
                             New XPCollectionSun(Me.EditObjectFPS.Session, GetType(tPamPracovnyPomer), CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomerParametre.PrispevokNaStravuSposob)}=?", enumSposobStravovania.Zivnostnici)),
                             NameOf(EditObjectFPS.PracPomer) & "!", {NameOf(tPamPracovnyPomer.Cislo), $"{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.Priezvisko)}", $"{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.Meno)}"}, 0)

        BindXpoTextEdit(Me.BCalcEditPocetDni, NameOf(EditObjectFPS.PlanovanyPocetDni))
        BindXpoTextEdit(Me.BCalcEditPocetPrispevkovZaloha, NameOf(EditObjectFPS.PlanPocPrispevkov))
        BindXpoTextEdit(Me.BCalcEditPrispevokZtelDen, NameOf(EditObjectFPS.PrispevokZamtelDen))
        BindXpoTextEdit(Me.BCalcEditPrispevokZtelDenNarok, NameOf(EditObjectFPS.PrispevokZamtelDenNarok))
        BindXpoTextEdit(Me.BCalcEditPrispevokSFDen, NameOf(EditObjectFPS.PrispevokSocFondDen))
        BindXpoTextEdit(Me.BCalcEditPrispevokSFDenNarok, NameOf(EditObjectFPS.PrispevokSocFondDenNarok))

        BindXpoTextEdit(Me.BCalcEditPocetOdpracDni, NameOf(EditObjectFPS.PocetOdpracDni))
        BindXpoTextEdit(Me.BCalcEditPrispevokNarokPocet, NameOf(EditObjectFPS.NarokPocetFinPrisp))
        BindXpoCheckEdit(Me.BCheckEditManualnyZapisNaroku, NameOf(EditObjectFPS.ManualnyZapisNaroku))
        BindXpoCheckEdit(Me.BCheckEditZamokHodnotaZaDen, NameOf(EditObjectFPS.ZamokHodnotyZaDen))

        ' Runs once so the computed editors are already filled when the form opens.
        PrepocetZalohyPrispevku()
    End Sub

    ''' <summary>
    ''' Any change to planned days, planned count or either per-day rate recalculates the advance
    ''' and the entitlement.
    ''' </summary>
    Private Sub BCalcEditPocetDni_Validated(sender As Object, e As EventArgs) Handles BCalcEditPrispevokSFDen.Validated, BCalcEditPrispevokZtelDen.Validated, BCalcEditPocetPrispevkovZaloha.Validated, BCalcEditPocetDni.Validated
        PrepocetZalohyPrispevku()
    End Sub

    ''' <summary>
    ''' Example: planned days 20 with the count editor at 0 gives a count of 20. With rates 2.55 and
    ''' 0.50, that yields 51.00 + 10.00 = 61.00.
    ''' </summary>
    Private Sub PrepocetZalohyPrispevku()
        ' The count comes from the editor value, not from the record field, and zero falls back to
        ' the planned days.
        EditObjectFPS.PlanPocPrispevkov = Me.BCalcEditPocetPrispevkovZaloha.EditValue
        If EditObjectFPS.PlanPocPrispevkov = 0 Then
            EditObjectFPS.PlanPocPrispevkov = EditObjectFPS.PlanovanyPocetDni
        End If

        Me.BCalcEditZamestnanatelZaloha.EditValue = Math.Round(EditObjectFPS.PlanPocPrispevkov * EditObjectFPS.PrispevokZamtelDen, 2, MidpointRounding.AwayFromZero)
        Me.BCalcEditPrispevokSFZaloha.EditValue = Math.Round(EditObjectFPS.PlanPocPrispevkov*EditObjectFPS.PrispevokSocFondDen, 2, MidpointRounding.AwayFromZero)
        Me.BCalcEditVyskaZalohy.EditValue = CDec(Me.BCalcEditZamestnanatelZaloha.EditValue) + CDec(Me.BCalcEditPrispevokSFZaloha.EditValue)

        PrepocitajNarok()
    End Sub

    ''' <summary>
    ''' The entitlement and settlement figures are properties of the record, so this method only
    ''' displays them and must run after any input they depend on changes.
    ''' </summary>
    Private Sub PrepocitajNarok()
        Me.BCalcEditNarokZamestnavatel.EditValue = EditObjectFPS.NarokZamestnavatel
        Me.BCalcEditNarokSocFond.EditValue = EditObjectFPS.NarokSocFond
        Me.BCalcEditNarokSpolu.EditValue = EditObjectFPS.NarokNaPrispevok

        Me.BCalcEditVyrovnanieZamestnavatel.EditValue = EditObjectFPS.RozdielFinPrispZtel
        Me.BCalcEditVyrovnanieSF.EditValue = EditObjectFPS.RozdielFinPrispSF
        Me.BCalcEditVyrovnanieSpolu.EditValue = EditObjectFPS.RozdielFinPrisp
    End Sub

    Private Sub BCalcEditPocetOdpracDni_Validated(sender As Object, e As EventArgs) Handles BCalcEditPocetOdpracDni.Validated
        ' The entitled count follows the worked days only while it is zero. For example, 18 worked
        ' days with a count of 0 gives 18, while a count the user already entered is kept.
        If EditObjectFPS.NarokPocetFinPrisp = 0 Then
            EditObjectFPS.NarokPocetFinPrisp = EditObjectFPS.PocetOdpracDni
        End If
        Me.BCalcEditPrispevokNarokPocet.EditValue = EditObjectFPS.NarokPocetFinPrisp
        PrepocitajNarok()
    End Sub

    Private Sub BCalcEditPrispevokNarokPocet_Validated(sender As Object, e As EventArgs) Handles BCalcEditPrispevokNarokPocet.Validated
        PrepocitajNarok()
    End Sub

    Public Overrides Sub BarKlikUlozZavri()
        ' A record still marked Zamestnavatel takes its method from the chosen employment
        ' relationship's parameters, so PracPomer must be set before saving.
        If EditObjectFPS.PrispevokNaStravuSposob = enumSposobStravovania.Zamestnavatel Then
            EditObjectFPS.PrispevokNaStravuSposob = EditObjectFPS.PracPomer.Parametre.PrispevokNaStravuSposob
        End If

        MyBase.BarKlikUlozZavri()
    End Sub

    Private Sub EditFinPrispStrava_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Rebuilt after the form appears, filtered by the form's own feeding method instead of the
        ' Zivnostnici filter bound in InitProperties.
        Me.BSearchLookUpEditXnoPracPomer.Properties.DataSource = New XPCollectionSun(EditObjectFPS.Session, GetType(tPamPracovnyPomer), CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomerParametre.PrispevokNaStravuSposob)}=?", SposobStravovania))
    End Sub
End Class
End Namespace
