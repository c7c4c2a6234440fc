' Dialog for entering an advance payment on a tDokladODPFV document, either as a percentage of the
' document total or as an amount in domestic or foreign currency. Inicializuj must run before the
' form loads: it copies the totals and current deposit from the document and sets mozem, which
' unlocks the edit handlers. On load the values go into the spin edits, and poriesNastavenie
' decides which field can be edited. Editing either amount recalculates the other through the
' document's Kurz. Only OK produces an OK result, and the public fields keep the entered values
' after closing.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class ZadajZalohuODPFV
    Inherits bXtraFormEcoSun


#Region "Atributy"

    ''' <summary>
    ''' Nastaveny vysledok dialogoveho okna.
    ''' </summary>
    ''' <remarks></remarks>
    Dim OknoResult As DialogResult = DialogResult.Cancel
    Dim odokladodpfv As EcoSun.Data.tDokladODPFV

#End Region

#Region "Init"
    ''' <summary>
    ''' False until Inicializuj runs, so value changes raised earlier neither overwrite the fields
    ''' nor read odokladodpfv while it is still Nothing.
    ''' </summary>
    Dim mozem As Boolean = False
    Dim HodnotaDokladu As Decimal
    Dim cmHodnotaDokladu As Decimal
    ''' <summary>
    ''' Public so the entered percentage and both amounts can be read from outside the form once it
    ''' has closed.
    ''' </summary>
    Public ZalohaPercento As Decimal
    Public Zaloha As Decimal
    Public cmZaloha As Decimal

    Public Sub New(ByVal pAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(pAplikaciaWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub Inicializuj(ldokladodpfv As tDokladODPFV)
        mozem = True
        odokladodpfv = ldokladodpfv

        HodnotaDokladu = ldokladodpfv.Celkom
        cmHodnotaDokladu = ldokladodpfv.CmCelkom
        ZalohaPercento = ldokladodpfv.ZalohaPercento
        Zaloha = ldokladodpfv.Zaloha
        cmZaloha = ldokladodpfv.CmZaloha
        ' A foreign-currency document labels the foreign amount fields with its currency code;
        ' otherwise those fields are hidden.
        If ldokladodpfv.CudziaMena Then
            zakladCmLay.Text = ldokladodpfv.Mena.KodMeny
            zalohaCmLay.Text = ldokladodpfv.Mena.KodMeny
        Else
            zakladCmLay.ContentVisible = False
            zalohaCmLay.ContentVisible = False
        End If
    End Sub


#End Region

#Region "Metody"

    ''' <summary>
    ''' Metoda nastavi hodnoty pred vstupom do okna.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub OknoKoniec()

        OknoResult = DialogResult.OK

        Me.Close()

    End Sub

#End Region

#Region "Udalosti spracovania klavesovych prikazov"

    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = True
        Me.Close()
    End Sub

    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = True
        OknoKoniec()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False

        Select Case keyData
            Case Keys.Escape
                BoloStlaceneEsc(VyprazdnitBuffer)
            Case Else

        End Select

        If VyprazdnitBuffer Then
            ' Replaces the message with an empty one, so the base handling gets no real message
            ' for the Escape already handled here.
            msg = New System.Windows.Forms.Message()
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region

#Region "Udalosti"

    ''' <summary>
    ''' Udalost pri nacitani okna.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShopPredajIndividualnaZlava_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' mozem is already True here, so these assignments can also raise the EditValueChanged
        ' handlers below.
        bSpinEditPercento.EditValue = ZalohaPercento
        BSpinEditSumaZalohy.EditValue = Zaloha
        BSpinEditSumaDokladu.EditValue = HodnotaDokladu
        BSpinEditCmSumaZalohy.EditValue = cmZaloha
        BSpinEditCmSumaDokladu.EditValue = cmHodnotaDokladu
        poriesNastavenie()
    End Sub

    ''' <summary>
    ''' Udalost sa stari o naplnenie spravnou hodnotou pri zatvoreni okna.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShopKVydaniu_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        DialogResult = OknoResult
    End Sub

#Region "Klikanie na tlacidla"

    Private Sub cmdOK_Click(sender As Object, e As System.EventArgs) Handles cmdOK.Click
        OknoKoniec()
    End Sub

    Private Sub cmdZrusit_Click(sender As Object, e As System.EventArgs) Handles cmdZrusit.Click
        Me.Close()
    End Sub
#End Region

#Region "Tabus"

    Private Sub bSpinEditPercento_EditValueChanged(sender As Object, e As EventArgs) Handles bSpinEditPercento.EditValueChanged
        If mozem Then
            ZalohaPercento = bSpinEditPercento.EditValue
            poriesNastavenie()
        End If
    End Sub

    Private Sub BSpinEditSumaZalohy_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditSumaZalohy.EditValueChanged
        If mozem Then
            Zaloha = BSpinEditSumaZalohy.EditValue
            ' An amount above the document total is clamped to the total unless the global setting
            ' PovolitNaObjdVyssiuZalohu allows it; writing the clamped value back re-enters this
            ' handler.
            If Zaloha > HodnotaDokladu Then
                If Not (AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitNaObjdVyssiuZalohu) Then
                    Zaloha = HodnotaDokladu
                    BSpinEditSumaZalohy.EditValue = Zaloha
                End If

            End If
            ' For example, Zaloha 100 with Kurz 25 gives cmZaloha 2500, which is pushed to the
            ' foreign field and can raise that field's handler.
            cmZaloha = Zaloha * odokladodpfv.Kurz
            BSpinEditCmSumaZalohy.EditValue = cmZaloha
        End If
    End Sub

    Private Sub BSpinEditcmSumaZalohy_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditCmSumaZalohy.EditValueChanged
        If mozem Then
            cmZaloha = BSpinEditCmSumaZalohy.EditValue
            ' The foreign amount is always clamped to the foreign total; no setting relaxes this
            ' side.
            If cmZaloha > cmHodnotaDokladu Then
                cmZaloha = cmHodnotaDokladu
                BSpinEditCmSumaZalohy.EditValue = cmZaloha
            End If
            ' Converts back at the same rate: cmZaloha 2500 with Kurz 25 gives Zaloha 100.
            Zaloha = cmZaloha / odokladodpfv.Kurz
            BSpinEditSumaZalohy.EditValue = Zaloha
        End If
    End Sub

#End Region
#End Region

    Private Sub poriesNastavenie()
        ' A zero percentage means the amount is typed directly; ZadavatVCudzejMene decides whether
        ' the foreign or the domestic field is editable and in the tab order.
        If ZalohaPercento = 0 Then
            If odokladodpfv.ZadavatVCudzejMene Then
                BSpinEditCmSumaZalohy.Properties.ReadOnly = False
                BSpinEditSumaZalohy.Properties.ReadOnly = True
                BSpinEditCmSumaZalohy.TabStop = True
                BSpinEditSumaZalohy.TabStop = False
            Else
                BSpinEditCmSumaZalohy.Properties.ReadOnly = True
                BSpinEditSumaZalohy.Properties.ReadOnly = False
                BSpinEditCmSumaZalohy.TabStop = False
                BSpinEditSumaZalohy.TabStop = True
            End If
        Else
            BSpinEditSumaZalohy.Properties.ReadOnly = True
            ' With a non-zero percentage both amounts are derived and read-only, rounded to two
            ' decimals with halves going away from zero: a total of 12.50 at 1 percent gives
            ' 0.125, stored as 0.13.
            Zaloha = System.Math.Round(HodnotaDokladu / 100 * ZalohaPercento, 2, MidpointRounding.AwayFromZero)
            BSpinEditSumaZalohy.EditValue = Zaloha
            BSpinEditCmSumaZalohy.Properties.ReadOnly = True
            cmZaloha = System.Math.Round(cmHodnotaDokladu / 100 * ZalohaPercento, 2, MidpointRounding.AwayFromZero)
            BSpinEditCmSumaZalohy.EditValue = cmZaloha
        End If
    End Sub

End Class
End Namespace
