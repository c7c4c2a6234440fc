' Shows a popup card for one contact token (phone, address or e-mail) with a matching icon and the
' token's description, and offers actions that suit its kind. ObnovUdaje must run before any
' button is clicked, because it stores the token, the application object and the owning token
' panel in fields that the click handlers read.
Imports DevExpress.Utils.Menu
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Public Class bFlyoutPanel
    Inherits DevExpress.Utils.FlyoutPanel

    ''' <summary>
    ''' The token currently shown; ObnovUdaje replaces it on each call, and the click handlers use
    ''' it to choose their action.
    ''' </summary>
    Dim contact As DataItemToken
    Dim oAplikWin As AplikaciaWin
    Dim uPanelTokenKC As uPanelTokenKC
    Sub New()

        ' Toto volanie je vyžadované dizajnerom.
        InitializeComponent()

        ' Keeps the description on a single line and lets the editor size its own height.
        BTextEdit1.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        BTextEdit1.Properties.AutoHeight = True
        ' Pridajte všetok inicializačný kód po ”InitializeComponent()”. 
    End Sub

    ''' <summary>
    ''' e.Value must hold a DataItemToken, because its Typ is read right after the cast.
    ''' </summary>
    Sub ObnovUdaje(e As DevExpress.XtraEditors.TokenEditBeforeShowPopupPanelEventArgs, ByVal aplikwin As AplikaciaWin, luPanelTokenKC As uPanelTokenKC)
        oAplikWin = aplikwin
        Me.uPanelTokenKC = luPanelTokenKC
        contact = TryCast(e.Value, DataItemToken)

        ' The action buttons start hidden so that buttons shown for an earlier token do not stay
        ' visible.
        BtnMapa.Visible = False
        btnGoogel.Visible = False
        btnTrasa.Visible = False

        If contact.Typ = eTypKontaktInfo.Telefon Then
            BSimpleButton2.Image = My.Resources.Telephone
        ElseIf contact.Typ = eTypKontaktInfo.Adresa Then
            BSimpleButton2.Image = My.Resources.BO_Address
            BtnMapa.Image = My.Resources.globe32
            BtnMapa.Visible = True
            btnGoogel.Visible = True
            BtnMapa.ToolTip = "Mapy.sk (Atlas)"
            btnTrasa.Visible = True

        ElseIf contact.Typ = eTypKontaktInfo.Eamil Then
            BSimpleButton2.Image = My.Resources.Mail1
            ' For e-mail the map button becomes a send-mail button, and its click handler checks
            ' Typ to pick the action.
            BtnMapa.Visible = True
            BtnMapa.ToolTip = My.Resources.Pro_bFlyoutPanel_PoslatEMail
            BtnMapa.Image = My.Resources.MailOut
        End If
        BTextEdit1.Text = e.Description
    End Sub

    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BtnMapa.Click
        If contact.Typ = eTypKontaktInfo.Eamil Then
            PosliEmil()
        ElseIf contact.Typ = eTypKontaktInfo.Adresa Then
            ' Mode codes passed on are 1 for this button, 2 for btnGoogel and 4 for the route
            ' button.
            NamapujCestu(1)
        End If
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles btnGoogel.Click
        NamapujCestu(2)
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles btnTrasa.Click
        NamapujCestu(4)
    End Sub

    Private Sub PosliEmil()
        Dim param As String = String.Empty
        Dim txt As String = contact.Caption
        ' A caption a@b becomes mailto:a@b, which the shell opens in the default mail client.
        param = "mailto:" & txt
        System.Diagnostics.Process.Start(param)
    End Sub

    Private Sub NamapujCestu(lco As Integer)
        Using uow As New UnitOfWorkEcoSun(oAplikWin.AplikaciaData)
            If contact.Typ = eTypKontaktInfo.Adresa Then
                Dim Adresa As String = String.Empty
                Dim adresaSuplSpz As String = String.Empty
                Dim adresaMesto As String = String.Empty


                Adresa = contact.Caption
                ' The caption stays the address text unless a linked tAdresa is found; only
                ' records with RucneZadane False are followed through OidsKI.
                Dim oku As tKontaktInfo = CType(uow.FindObject(GetType(tKontaktInfo), CriteriaOperator.Parse("Oid=?", contact.Value)), tKontaktInfo)
                Dim oad As tAdresa = Nothing
                If oku IsNot Nothing AndAlso oku.RucneZadane = False Then
                    oad = CType(uow.FindObject(GetType(tAdresa), CriteriaOperator.Parse("Oid=?", oku.OidsKI)), tAdresa)
                End If
                If oad IsNot Nothing Then
                    Adresa = oad.Ulica
                    adresaSuplSpz = oad.Supisne
                    adresaMesto = oad.Mesto
                End If
                ' Code 4 plans a route by passing 6 to NaplanujTrasu, while codes 1 and 2 open a
                ' map with that same code.
                If lco = 4 Then
                    uPanelGridAdresa.NaplanujTrasu(6, oAplikWin.AplikaciaData, Adresa, adresaSuplSpz, adresaMesto, oad, oAplikWin)

                Else
                    uPanelGridAdresa.OtvorMapuProcessed(lco, Adresa, adresaSuplSpz, adresaMesto, oad, oAplikWin)
                End If


            End If
        End Using
    End Sub

    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Me.HideBeakForm()
        Me.uPanelTokenKC.vymazTokena(contact)
    End Sub

    Private Sub FlyoutPanelControl1_Paint(sender As Object, e As PaintEventArgs) Handles FlyoutPanelControl1.Paint

    End Sub
End Class
