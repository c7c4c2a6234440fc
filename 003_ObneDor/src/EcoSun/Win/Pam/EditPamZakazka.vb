' Edit form for a tPamZakazka record, which assigns an employment relationship to a job-type case
' with either a number of hours or a percentage. InitProperties binds the editors and, for a new
' record, copies the month and year from the application data. ZakazPercento keeps hours and
' percent mutually exclusive, and it runs after binding, on Load and on leaving the hours field.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pam
Public Class EditPamZakazka
    Public Sub New()
        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Binding needs the edit unit of work and object, so it is skipped in the designer.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub
    Private Sub NaZaciatku() Handles Me.Load
        ZakazPercento()
    End Sub
    Private Sub InitProperties()
        BindXpoTextEdit(BCalcEditPocetHodin, NameOf(tPamZakazka.PocetHodin))
        BindXpoTextEdit(BCalcEditPercent, NameOf(tPamZakazka.Percent))
        BindSearchLookUpEdit(BSearchLookUpEditXnoZamestnanec, $"{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tZamestnanec.CeleMenoBezFunkcie)}", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPamPracovnyPomer)), $"PracPomer!", {NameOf(tPamPracovnyPomer.Cislo), $"{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tZamestnanec.PriezviskoMenoTitul)}", $"{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tZamestnanec.CeleMenoBezFunkcie)}"}, 0)
        ' Only cases whose Typ is eTypPripadu.Zákazka are offered.
        BindSearchLookUpEdit(BSearchLookUpEditXnoZakazka, $"{NameOf(tPripad.Popis)}", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPripad), CriteriaOperator.Parse($"{NameOf(tPripad.Typ)}=?", eTypPripadu.Zákazka), False), "Zakazka!", {NameOf(tPripad.Cislo), NameOf(tPripad.Popis)}, 0)
        If EditObject.NovyZaznam Then
            CType(EditObject, tPamZakazka).Mesiac = EditUnitOfWork.AplikaciaData.ROT.Obdobie
            CType(EditObject, tPamZakazka).Rok = EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok.ToInteger
        End If
        ZakazPercento()
    End Sub

    ''' <summary>
    ''' This handles Leave, not EditValueChanged, so percent updates when focus leaves the hours
    ''' field.
    ''' </summary>
    Private Sub BCalcEditPocetHodin_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditPocetHodin.Leave
        ZakazPercento()
    End Sub

    Private Sub ZakazPercento()
        ' A Nothing value converts to 0D. Hours 8 disables percent and forces it to 0, while hours
        ' 0 or empty enables it and keeps its value.
        If CType(BCalcEditPocetHodin.EditValue, Decimal) <> 0 Then
            BCalcEditPercent.Enabled = False
            BCalcEditPercent.EditValue = 0D
        Else
            BCalcEditPercent.Enabled = True
        End If
        BCalcEditPercent.Refresh()
    End Sub

    Private Sub EditPamZakazka_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        BSearchLookUpEditXnoZamestnanec.Focus()
    End Sub
End Class
End Namespace
