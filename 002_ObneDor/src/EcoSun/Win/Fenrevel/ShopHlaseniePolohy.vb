' Lets the user report a location through the shared Fiscal object, as a street address, as GPS
' coordinates or as an EC value. The radio group picks one of the three ways, and ZmenTyp enables
' only the fields for that choice. The choice is re-applied on load and on every selection change.
' On OK, Valitator checks the required fields for the chosen way, and Hlasenie sends them. The
' form closes only when the report succeeds. A separate button shows the last reported location.
Imports ObneDor.EcoSun.Data
Imports System.Windows
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class ShopHlaseniePolohy
    Inherits ObneDor.Fw.Win.bXtraForm


    ''' <summary>
    ''' The parameterless constructor leaves Fiscal as Nothing, so only the second constructor
    ''' yields a form that can report or query a location.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin,
            pParentForm As Windows.Forms.Form, pFiscal As ObneDor.EcoSun.Data.FiscalEcoSun
       )
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Takes the parent form's icon so this dialog looks like part of the calling window.
        Icon = pParentForm.Icon
        Fiscal = pFiscal
    End Sub

#Region "Premenne, Konstanty"
    ''' <summary>
    ''' Set once in the constructor and used for both the report and the last-location query.
    ''' </summary>
    Private ReadOnly Fiscal As FiscalEcoSun
#End Region
#Region "Metody"

    ''' <summary>
    ''' Starts by disabling every label and field, then re-enables only the group for the selected
    ''' index, so exactly one group is editable. A value outside 0 to 2 leaves all of them disabled.
    ''' </summary>
    Private Sub ZmenTyp()
        Dim lTyp As Integer
        lTyp = Convert.ToInt32(BRadioGroupTyp.EditValue)

        ' Groups the enable changes into one layout update, closed by EndUpdate below.
        BLayoutControlMain.BeginUpdate()
        SimpleLabelItemAdresa.Enabled = False
        SimpleLabelItemGPS.Enabled = False
        SimpleLabelItemEC.Enabled = False

        BLayoutControlItemAdresaUlica.Enabled = False
        BLayoutControlItemAdresaSupisne.Enabled = False
        BLayoutControlItemAdresaOrientacne.Enabled = False
        BLayoutControlItemAdresaMesto.Enabled = False
        BLayoutControlItemAdresaPSC.Enabled = False
        BLayoutControlItemGpsLatitude.Enabled = False
        BLayoutControlItemGpsLongitude.Enabled = False
        BLayoutControlItemEc.Enabled = False

        Select Case lTyp
            Case 0  'Adresa
                SimpleLabelItemAdresa.Enabled = True

                BLayoutControlItemAdresaUlica.Enabled = True
                BLayoutControlItemAdresaSupisne.Enabled = True
                BLayoutControlItemAdresaOrientacne.Enabled = True
                BLayoutControlItemAdresaMesto.Enabled = True
                BLayoutControlItemAdresaPSC.Enabled = True

            Case 1  'GPS
                SimpleLabelItemGPS.Enabled = True

                BLayoutControlItemGpsLatitude.Enabled = True
                BLayoutControlItemGpsLongitude.Enabled = True

            Case 2  'EC
                SimpleLabelItemEC.Enabled = True

                BLayoutControlItemEc.Enabled = True
        End Select
        BLayoutControlMain.EndUpdate()

    End Sub

    ''' <summary>
    ''' Returns False when a required field of the selected group is empty. For an address, street,
    ''' city and PSC are required, while Supisne and Orientacne may stay blank. An unknown index
    ''' passes unchecked.
    ''' </summary>
    Private Function Valitator() As Boolean
        Dim lRetVal As Boolean = True
        Dim lTyp As Integer
        lTyp = Convert.ToInt32(BRadioGroupTyp.EditValue)

        Select Case lTyp
            Case 0  'Adresa
                ' VB Or evaluates all three checks, so any single empty field fails the whole
                ' address.
                If Not Fw.Data.DataSpolFun.MaHodnotu(BTextEditAdresaUlica.EditValue) Or           'Ulica
                    Not Fw.Data.DataSpolFun.MaHodnotu(BTextEditAdresaMesto.EditValue) Or          'Mesto
                    Not Fw.Data.DataSpolFun.MaHodnotu(BTextEditAdresaPSC.EditValue) Then            'PSC
                    lRetVal = False
                End If
            Case 1  'GPS
                If Not Fw.Data.DataSpolFun.MaHodnotu(BTextEditGpsLatitude.EditValue) Or          'GPS Latitude
                    Not Fw.Data.DataSpolFun.MaHodnotu(BTextEditGpsLongitude.EditValue) Then       'GPS Longitude
                    lRetVal = False
                End If
            Case 2  'EC
                If Not Fw.Data.DataSpolFun.MaHodnotu(BTextEditEc.EditValue) Then
                    lRetVal = False
                End If
        End Select

        Return lRetVal
    End Function

    ''' <summary>
    ''' Reads only the fields of the selected group, trimming text. Every other argument keeps its
    ''' default: an empty string, or 0 for the coordinates.
    ''' </summary>
    Private Function Hlasenie() As Boolean
        Dim lTyp As Integer
        Dim lUlica As String = String.Empty
        Dim lSupisne As String = String.Empty
        Dim lOrientacne As String = String.Empty
        Dim lMesto As String = String.Empty
        Dim lPSC As String = String.Empty
        Dim lGpsLatitude As Single
        Dim lGpsLongitude As Single
        Dim lEC As String = String.Empty

        lTyp = Convert.ToInt32(BRadioGroupTyp.EditValue)

        Select Case lTyp
            Case 0  'Adresa
                If Fw.Data.DataSpolFun.MaHodnotu(BTextEditAdresaUlica.EditValue) Then           'Ulica
                    lUlica = BTextEditAdresaUlica.EditValue.ToString.Trim
                End If
                If Fw.Data.DataSpolFun.MaHodnotu(BTextEditAdresaSupisne.EditValue) Then           'Supisne
                    lSupisne = BTextEditAdresaSupisne.EditValue.ToString.Trim
                End If
                If Fw.Data.DataSpolFun.MaHodnotu(BTextEditAdresaOrientacne.EditValue) Then           'Orientacne
                    lOrientacne = BTextEditAdresaOrientacne.EditValue.ToString.Trim
                End If
                If Fw.Data.DataSpolFun.MaHodnotu(BTextEditAdresaMesto.EditValue) Then
                    lMesto = BTextEditAdresaMesto.EditValue.ToString.Trim
                End If
                If Fw.Data.DataSpolFun.MaHodnotu(BTextEditAdresaPSC.EditValue) Then
                    lPSC = BTextEditAdresaPSC.EditValue.ToString.Trim
                End If

            Case 1  'GPS
                ' The GPS text must convert to a number under the current culture, otherwise
                ' Convert.ToSingle throws here.
                If Fw.Data.DataSpolFun.MaHodnotu(BTextEditGpsLatitude.EditValue) Then           'GPS Latitude
                    lGpsLatitude = Convert.ToSingle(BTextEditGpsLatitude.EditValue)
                End If
                If Fw.Data.DataSpolFun.MaHodnotu(BTextEditGpsLongitude.EditValue) Then           'GPS Longitude
                    lGpsLongitude = Convert.ToSingle(BTextEditGpsLongitude.EditValue)
                End If

            Case 2  'EC
                If Fw.Data.DataSpolFun.MaHodnotu(BTextEditEc.EditValue) Then
                    lEC = BTextEditEc.EditValue.ToString.Trim
                End If
        End Select

        ' The radio index is zero-based, but the call gets it shifted by one. For example, GPS at
        ' index 1 is sent as 2, and EC at index 2 is sent as 3. Returns whatever the Fiscal call
        ' reports as success.
        Return Fiscal.HlaseniePolohy(lTyp + 1, lUlica, lSupisne, lOrientacne, lMesto, lPSC, lGpsLatitude, lGpsLongitude, lEC)
    End Function

#End Region


#Region "Udalosti"

    Private Sub ShopHlaseniePolohy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skips the layout logic when the form is opened in the designer.
        If Fw.Base.Systemove.IsDesignMode Then Return

        ZmenTyp()
    End Sub

    Private Sub BRadioGroupTyp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupTyp.SelectedIndexChanged
        ZmenTyp()
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ' Validation runs before anything is sent, so an incomplete form never reaches Fiscal.
        If Not Valitator() Then
            Fw.Win.Info.Vystraha("Nie sú zadané povinné údaje!")
            Return
        End If

        If Hlasenie() Then
            Fw.Win.Info.Oznam("Hlásenie polohy bolo úspešné.")

            ' The dialog closes only after a successful report. On failure it stays open with the
            ' entered values, so the user can retry.
            Close()
        Else
            Fw.Win.Info.Vystraha("Hlásenie polohy zlyhalo!")
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    Private Sub BSimpleButtonPoslednaPoloha_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPoslednaPoloha.Click
        Dim lNadpis As String = String.Empty
        Dim lPopis As String = String.Empty
        Dim lOk As Boolean

        ' lNadpis and lPopis start empty, and after a successful call they are shown as the bold
        ' heading and the body of the message.
        lOk = Fiscal.PoslednaPolohaString(lNadpis, lPopis)
        If lOk Then
            Fw.Win.Info.Oznam(String.Format("<b>{0}:</b>", lNadpis), lPopis)
        Else
            Fw.Win.Info.Vystraha("Zistenie poslednej hlásenej polohy zlyhalo!")
        End If
    End Sub

#End Region

End Class
End Namespace
