' Implements a dialog that collects the reference to the original receipt being returned: its UID,
' or its date with a receipt number or a second number that only shows when enabled. Constructor
' arguments seed the editors and two flags. Load sets the heading, locks fields and tries to fill
' an empty UID. Validating either number editor clears the other one and looks the UID up again.
' OK closes with DialogResult.OK only when Validator passes; the caller then reads Datum, Cislo,
' Cislo202ky and Uid.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data
Namespace Global.ObneDor.SelneRix.Win
Public Class ShopPredajReferenciaVratenie

    ''' <summary>
    ''' Maps a date to the accounting-year code used to open the year's unit of work. With no
    ''' matching year, or a calendar year, the date's own year is used, so 15.3.2024 gives "2024";
    ''' otherwise the year object's Rok is returned.
    ''' </summary>
    Private Function DajUctovnyRokPreDatum(ByVal datum As Date) As String
        Dim vAppRok = Me.AplikaciaDataEcoSun.ROTDict.RokPreDatum(datum)
        If vAppRok Is Nothing OrElse vAppRok.JeKalendarny Then Return datum.Year.ToString
        Return vAppRok.Rok
    End Function

    ''' <summary>
    ''' Always True here, so the heading asks for the UID and Validator only requires the UID.
    ''' </summary>
    Private ReadOnly Property PouziUidNamiestoDatumuACisla As Boolean = True
    Private ReadOnly Property ZobrazitInputNaCislo202ky As Boolean

    Private ReadOnly Property EnablePoliaCisloDatum As Boolean

    Public ReadOnly Property Datum As Date
        Get
            Return Convert.ToDateTime(BDateEditDatum.EditValue)
        End Get
    End Property

    Public ReadOnly Property Cislo As Integer
        Get
            ' The exception text starts with a GlobalDataError prefix, which is part of the
            ' message the error handling receives.
            If BSpinEditCislo.Value > Integer.MaxValue Then Throw New Exception($"{GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace}Číslo niesmie byť väčšie ako {Integer.MaxValue}")
            Return Convert.ToInt32(BSpinEditCislo.EditValue)
        End Get
    End Property

    Public ReadOnly Property Cislo202ky As Long
        Get
            Return Convert.ToInt64(BSpinEditCislo202.EditValue)
        End Get
    End Property

    Public ReadOnly Property Uid As String
        Get
            Return Convert.ToString(BTextEditUid.EditValue)
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' pCislo is a Long and is put into the spin edit unchanged. Both flags are stored in backing
    ''' fields because the properties are read-only.
    ''' </summary>
    Public Sub New(ByVal pAplikaciaWin As AplikaciaWin, pParentForm As Form, ByVal pDatum As Date, ByVal pCislo As Long, ByVal pUid As String, Optional ByVal pEnablePoliaCisloDatum As Boolean = True, Optional ByVal pZobrazitInputNaCislo202ky As Boolean = False)
        MyBase.New(pAplikaciaWin)
        InitializeComponent()
        BDateEditDatum.EditValue = pDatum
        BSpinEditCislo.EditValue = pCislo
        BTextEditUid.EditValue = pUid
        _EnablePoliaCisloDatum = pEnablePoliaCisloDatum
        _ZobrazitInputNaCislo202ky = pZobrazitInputNaCislo202ky
    End Sub

    Private Sub ShopPredajReferenciaVratenie_Load(sender As Object, e As EventArgs) Handles Me.Load
        If PouziUidNamiestoDatumuACisla Then
            SimpleLabelItemNadpis.Text = "Zadajte UID pôvodného bločku:"
        Else
            SimpleLabelItemNadpis.Text = "Zadajte dátum a číslo pôvodného bločka:"
        End If
        BDateEditDatum.Enabled = EnablePoliaCisloDatum
        BSpinEditCislo.Enabled = EnablePoliaCisloDatum
        layCislo202.SetVisibility(ZobrazitInputNaCislo202ky, ZobrazitInputNaCislo202ky)
        ' The lookup runs only when the caller passed no UID, so a UID that was supplied is never
        ' overwritten on load.
        If Uid.IsEmpty Then NastavUidPodlaDatumuACisla()
    End Sub

    ''' <summary>
    ''' Shows a message and moves focus to the field that failed, so the user can correct it without
    ''' closing the dialog.
    ''' </summary>
    Private Function Validator() As Boolean
        If PouziUidNamiestoDatumuACisla Then
            If Uid.IsEmpty Then
                Info.Zakaz("UID musí byť vyplnené!")
                BTextEditUid.Focus()
                Return False
            End If
        Else
            If Datum.IsEmpty Then
                Info.Vystraha("Dátum pôvodného bločka musí byť zadaný!")
                BDateEditDatum.Focus()
                Return False
            End If

            If Cislo <= 0 Then
                Info.Vystraha("Číslo pôvodného bločka musí byť zadané!")
                BSpinEditCislo.Focus()
                Return False
            End If

        End If

        If Cislo > Integer.MaxValue Then
            Info.Vystraha($"Číslo niesmie byť väčšie ako {Integer.MaxValue}")
            BSpinEditCislo.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub CmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' A failed check leaves the dialog open and DialogResult unchanged.
        If Not Validator() Then Return
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        Me.Close()
    End Sub

    Private Sub BSpinEditCislo_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditCislo.EditValueChanged

    End Sub

    Private Sub BSpinEditCislo_Validated(sender As Object, e As EventArgs) Handles BSpinEditCislo.Validated
        ' Only one number is kept at a time: when both are non-zero, the second number is cleared
        ' and focus moves to the UID field.
        If ZobrazitInputNaCislo202ky AndAlso Cislo <> 0 AndAlso Cislo202ky <> 0 Then
            BSpinEditCislo202.EditValue = 0
            BTextEditUid.Select()
        End If
        ' Skipped until the form is loaded, so the lookup does not run while the constructor and
        ' Load are filling the editors.
        If Loaded Then NastavUidPodlaDatumuACisla()
    End Sub

    Private Sub BSpinEditCislo202_Validated(sender As Object, e As EventArgs) Handles BSpinEditCislo202.Validated
        If Cislo202ky <> 0 AndAlso Cislo202ky <> 0 Then
            ' Mirror of the rule above: a second number clears the receipt number.
            BSpinEditCislo.EditValue = 0
        End If
        If Loaded Then NastavUidPodlaDatumuACisla()
    End Sub

    ''' <summary>
    ''' Tries up to three sources in order and stops at the first non-empty UID. If none gives one,
    ''' the UID field keeps its current value and is not cleared.
    ''' </summary>
    Private Sub NastavUidPodlaDatumuACisla()
        Dim vOk = False
        If ZobrazitInputNaCislo202ky AndAlso Datum <> Nothing AndAlso Cislo202ky <> 0 Then
            ' Each lookup opens a unit of work for the accounting year of Datum and disposes it
            ' when the Using block ends.
            Using vUow = UnitOfWorkSelneRix.DajUowRok(DajUctovnyRokPreDatum(Datum), Me.AplikaciaDataEcoSun, False, "1")
                Dim vX As New XPQuery(Of tDokladVE)(vUow)
                Dim vStorno = (From d As tDokladVE In vX
                                Where d.Datum.Date = Me.Datum.Date AndAlso d.Cislo = Me.Cislo202ky).FirstOrDefault
                ' The document found by date and second number is read as a tDokladFS, and the UID
                ' comes from its first linked receipt.
                If CObj(vStorno) IsNot Nothing AndAlso CType(vStorno, tDokladFS).Paragony IsNot Nothing Then
                    Dim vParagon = CType(vStorno, tDokladFS).Paragony.Cast(Of tParagon).FirstOrDefault
                    If CObj(vParagon) IsNot Nothing Then
                        If vParagon.Uid.IsNotEmpty Then
                            BTextEditUid.EditValue = vParagon.Uid
                            vOk = True
                        End If
                    End If
                End If

            End Using
        End If
        ' Fallback used when the first lookup found nothing: match the receipt directly by date
        ' and document number.
        If Not vOk AndAlso Datum <> Nothing AndAlso Cislo <> 0 Then
            Using vUow = UnitOfWorkSelneRix.DajUowRok(DajUctovnyRokPreDatum(Datum), Me.AplikaciaDataEcoSun, False, "1")
                Dim vX As New XPQuery(Of tParagon)(vUow)
                Dim vParagon = (From p As tParagon In vX
                                Where p.Datum.Date = Me.Datum.Date AndAlso p.CisloDokladu = Me.Cislo).FirstOrDefault
                If CObj(vParagon) IsNot Nothing Then
                    If vParagon.Uid.IsNotEmpty Then
                        BTextEditUid.EditValue = vParagon.Uid
                        vOk = True
                    End If
                End If
            End Using
            If Not vOk Then
                ' Only the Taxis fiscal type has a further fallback: searching its folder.
                Select Case Me.AplikaciaDataEcoSun.Nastavenia.PocitacShop.FiscalTyp
                    Case FiscalSelneRix.eTypFiscal.Taxis
                        Dim vTuple = FiscalSelneRix.TaxisNajdiUidBlockuVPriecinku(Me.AplikaciaDataEcoSun, Datum, Cislo, True)
                        ' Item2 holds the UID found. When Item3 is set, nothing is reported.
                        ' Otherwise a non-empty Item1 is shown as the warning's detail.
                        If vTuple.Item2.IsNotEmpty Then
                            BTextEditUid.EditValue = vTuple.Item2
                        ElseIf vTuple.Item3 Then
                            'ignoruj
                        ElseIf vTuple.Item1.IsNotEmpty Then
                            Info.Vystraha("Chyba pri načítaní UID zo súboru", vTuple.Item1)
                        End If
                End Select
            End If
        End If
    End Sub

End Class
End Namespace
