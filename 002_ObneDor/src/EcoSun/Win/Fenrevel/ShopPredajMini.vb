' A small point-of-sale form that builds one fiscal receipt at a time through the shared Fiscal
' object, either as an item sale or as a multi-invoice payment, depending on the radio group.
' Loading the form and every change of type discard any open receipt of both kinds and start a
' fresh one of the selected kind. The plus and minus buttons validate the entry fields, add a
' normal or negative line to the open receipt, refresh the total label and reset the fields.
' Printing closes the receipt and immediately opens the next one. Option Compare Text makes the
' string comparisons below case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class ShopPredajMini

#Region "Specializacia"

    Private Enum eTypPolozky
        Normalna
        Vratenie
    End Enum

    Private Enum eTypHlavicky
        Predaj
        UhradaFa
    End Enum

#End Region

#Region "Declarations"

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property

    Private ReadOnly Property AWE As AplikaciaWinEcoSun
        Get
            Return AplikaciaWin
        End Get
    End Property

    Private ReadOnly Property Fiscal As FiscalEcoSun
        Get
            Return ADE.SpolocneAppDataEcoSun.Fiscal
        End Get
    End Property

    ''' <summary>
    ''' Read live from the radio group on every call, so each branch below follows the current
    ''' selection; the group's values must convert to eTypHlavicky members.
    ''' </summary>
    Private ReadOnly Property Typ As eTypHlavicky
        Get
            Return CType(BRadioGroupTyp.EditValue, eTypHlavicky)
        End Get
    End Property

#End Region

#Region "Konstruktor"

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pParentForm As Form)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        Icon = pParentForm.Icon

    End Sub

#End Region

#Region "Methods"

    Private Sub DataInicializacia()
        BlocekNovy()
    End Sub

    ''' <summary>
    ''' In sale mode quantity, unit and VAT group are editable. Payment lines take only name and
    ''' price, so those fields are locked. The receipt then restarts, so switching type drops any
    ''' lines already entered.
    ''' </summary>
    Private Sub ZmenTyp()
        Select Case Typ

            Case eTypHlavicky.Predaj
                BCalcEditKusy.ReadOnly = False
                BTextEditMJ.ReadOnly = False
                BComboBoxEditDPH.ReadOnly = False

            Case eTypHlavicky.UhradaFa
                BCalcEditKusy.ReadOnly = True
                BTextEditMJ.ReadOnly = True
                BComboBoxEditDPH.ReadOnly = True

        End Select

        BlocekNovy()

    End Sub

    ''' <summary>
    ''' Comparing the text first avoids re-running the font fitting when the total has not changed.
    ''' </summary>
    Private Sub ZobrazSumaCelkom()
        Dim lSuma As Decimal
        Dim SumaString As String

        Select Case Typ

            Case eTypHlavicky.Predaj
                lSuma = Fiscal.Paragon_SumaCelkom()

            Case eTypHlavicky.UhradaFa
                lSuma = Fiscal.ParagonUhradaFaMulti_SumaCelkom()

        End Select

        SumaString = SpolFun.Format2Currency(lSuma)
        If Not BLabelControlCelkom.Text = SumaString Then
            BLabelControlCelkom.Text = SumaString
            BLabelControlCelkom.ZmenNaMaximalnyFontPodlaVelkosti()
        End If
    End Sub

    ''' <summary>
    ''' Resets the fields to one piece, unit "ks", zero price and VAT group A, then puts focus on
    ''' the name so the next line can be typed at once.
    ''' </summary>
    Private Sub PolozkaNova()
        BTextEditNazov.EditValue = String.Empty
        BCalcEditKusy.EditValue = CDec(1.0)
        BTextEditMJ.EditValue = "ks"
        BCalcEditCena.EditValue = CDec(0.0)
        BComboBoxEditDPH.EditValue = "Skupina ""A"""

        BTextEditNazov.Select()
    End Sub

    ''' <summary>
    ''' Quantity and price are checked as absolute values, so a negative entry counts as given; for
    ''' example, quantity -2 passes as 2. Quantity is only required in sale mode because payment
    ''' lines ignore it, while a zero price is rejected in both modes.
    ''' </summary>
    Private Function PolozkaValidator() As Boolean
        Dim pNazov As String
        Dim pKusy As Decimal
        Dim pCena As Decimal

        pNazov = BTextEditNazov.EditValue.ToString.Trim
        pKusy = Math.Abs(Convert.ToDecimal(BCalcEditKusy.EditValue))
        pCena = Math.Abs(Convert.ToDecimal(BCalcEditCena.EditValue))

        If pNazov.IsEmpty Then
            Info.Vystraha("Názov musí byť zadaný!")
            BTextEditNazov.Select()
            Return False
        End If

        If pKusy = 0 AndAlso Typ = eTypHlavicky.Predaj Then
            Info.Vystraha("Kusy musia byť zadané!")
            BCalcEditKusy.Select()
            Return False
        End If

        If pCena = 0 Then
            Info.Vystraha("Cena musí byť zadaná!")
            BCalcEditCena.Select()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' The sign typed by the user is dropped through Math.Abs. A return is expressed only by the
    ''' separate return call in sale mode or by negating the price in payment mode; for example,
    ''' price 12.50 with the minus button adds -12.50.
    ''' </summary>
    Private Sub PolozkaPridat(ByVal pTypPolozky As eTypPolozky)
        Dim pNazov As String
        Dim pKusy As Decimal
        Dim pMJ As String
        Dim pCena As Decimal
        Dim pDph As Char

        Dim lReferenciaVratenie As ShopPredajReferenciaVratenie
        Dim pReferenciaVratenieUid As String = "Ručná korekcia"

        If Not PolozkaValidator() Then Return

        pNazov = BTextEditNazov.EditValue.ToString.Trim
        pKusy = Math.Abs(Convert.ToDecimal(BCalcEditKusy.EditValue))
        pMJ = BTextEditMJ.EditValue.ToString.Trim
        pCena = Math.Abs(Convert.ToDecimal(BCalcEditCena.EditValue))
        ' Maps the combo label to the single VAT group letter A to H expected by the fiscal calls.
        Select Case BComboBoxEditDPH.EditValue.ToString
            Case "Skupina ""A"""
                pDph = "A"c
            Case "Skupina ""B"""
                pDph = "B"c
            Case "Skupina ""C"""
                pDph = "C"c
            Case "Skupina ""D"""
                pDph = "D"c
            Case "Skupina ""E"""
                pDph = "E"c
            Case "Skupina ""F"""
                pDph = "F"c
            Case "Skupina ""G"""
                pDph = "G"c
            Case "Skupina ""H"""
                pDph = "H"c
        End Select

        Select Case Typ

            Case eTypHlavicky.Predaj

                Select Case pTypPolozky

                    Case eTypPolozky.Normalna
                        Fiscal.ParagonPolozkaPridat(Retazce.Sys3, pNazov, CDbl(pKusy), CDbl(pCena), pDph, pMJ, String.Empty)

                    Case eTypPolozky.Vratenie
                        ' Asks for the original receipt being returned. On OK its Uid is used if
                        ' present, otherwise "number z date" in dd.MM.yyyy. On cancel the default
                        ' "Ručná korekcia" reference stays and the return line is still added.
                        lReferenciaVratenie = New ShopPredajReferenciaVratenie(AWE, Me, Now.Date, 1, String.Empty, True, False)
                        If lReferenciaVratenie.ShowDialog() = DialogResult.OK Then
                            If lReferenciaVratenie.Uid.IsNotEmpty Then pReferenciaVratenieUid = lReferenciaVratenie.Uid Else pReferenciaVratenieUid = $"{lReferenciaVratenie.Cislo} z {lReferenciaVratenie.Datum:dd.MM.yyyy}"
                        End If
                        Fiscal.ParagonPolozkaPridatVratenie(Retazce.Sys3, pNazov, CDbl(pKusy), CDbl(pCena), pDph, pMJ, String.Empty, pReferenciaVratenieUid)

                End Select

            Case eTypHlavicky.UhradaFa

                Select Case pTypPolozky

                    Case eTypPolozky.Normalna
                        Fiscal.ParagonUhradaFaMultiPolozkaPridat(pNazov, CDbl(pCena), String.Empty)

                    Case eTypPolozky.Vratenie
                        Fiscal.ParagonUhradaFaMultiPolozkaPridat(pNazov, CDbl(-1 * pCena), String.Empty)

                End Select

        End Select

        ' The total is refreshed before the fields are cleared for the next line.
        ZobrazSumaCelkom()
        PolozkaNova()
    End Sub

    ''' <summary>
    ''' Both receipt kinds are discarded whatever the current type, so switching never leaves the
    ''' other kind open. Then a receipt of the selected kind is created, the entry fields and total
    ''' label are reset, and "Predaj MINI" is shown on the customer display.
    ''' </summary>
    Private Sub BlocekNovy()
        Fiscal.ParagonZahodit()
        Fiscal.ParagonUhradaFaMultiZahodit()

        Select Case Typ

            Case eTypHlavicky.Predaj
                Fiscal.ParagonVytvorit()

            Case eTypHlavicky.UhradaFa
                Fiscal.ParagonUhradaFaMultiVytvorit()

        End Select

        PolozkaNova()
        ZobrazSumaCelkom()
        Fiscal.DisplayText("Predaj MINI", String.Empty)
    End Sub

    ''' <summary>
    ''' A sale is closed as paid with its own running total as the amount. Both kinds are followed
    ''' by BlocekNovy, so a new empty receipt is ready right after printing.
    ''' </summary>
    Private Sub BlocekTlac()
        Select Case Typ

            Case eTypHlavicky.Predaj
                Fiscal.ParagonUzatvorit(Nothing, String.Empty, String.Empty, String.Empty, Fiscal.Paragon_SumaCelkom(), "Zaplatené", 0, Nothing, String.Empty, Nothing, 0)

            Case eTypHlavicky.UhradaFa
                Fiscal.ParagonUhradaFaMultiUzatvorit(String.Empty, String.Empty, String.Empty, String.Empty, Nothing, 0)

        End Select

        BlocekNovy()

    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' Opening the form starts the first receipt.
    ''' </summary>
    Private Sub ShopPredajMini_Load(sender As Object, e As EventArgs) Handles Me.Load
        DataInicializacia()
    End Sub

    Private Sub BRadioGroupTyp_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupTyp.EditValueChanged
        ZmenTyp()
    End Sub

    Private Sub BSimpleButtonPlus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPlus.Click
        PolozkaPridat(eTypPolozky.Normalna)
    End Sub

    Private Sub BSimpleButtonMinus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonMinus.Click
        PolozkaPridat(eTypPolozky.Vratenie)
    End Sub

    Private Sub BSimpleButtonTlac_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTlac.Click
        Dim imgBackup As Image

        ' The button shows an animated wait image while the receipt prints and gets its original
        ' image back afterwards.
        imgBackup = BSimpleButtonTlac.ImageOptions.Image
        BSimpleButtonTlac.ImageOptions.Image = My.Resources.AnimovanyWait
        BlocekTlac()
        BSimpleButtonTlac.ImageOptions.Image = imgBackup

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

#End Region

End Class
End Namespace
