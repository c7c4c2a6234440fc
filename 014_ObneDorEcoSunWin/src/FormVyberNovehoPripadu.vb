' A dialog for choosing which type of new case to create. The constructor enables each radio
' option only when NovyPripadPovoleny finds the matching module switched on and the current user
' holding write access to its agenda. The caller may then call PredvolPovolenyTyp to preselect a
' type, which falls back to the first enabled option. OK copies the selection into TypPripadu and
' closes with DialogResult.OK, while Cancel closes without setting a type. Enter and Esc are
' routed to these two buttons through ProcessCmdKey.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class FormVyberNovehoPripadu
    ''' <summary>
    ''' Assigned only in the OK handler, so after a cancel it keeps the enum's default value.
    ''' </summary>
    Private _TypPripadu As eTypPripadu
    Public ReadOnly Property TypPripadu As eTypPripadu
        Get
            Return _TypPripadu
        End Get
    End Property

    Public Sub New(pParentForm As Form, lAplikaciaData As Fw.Data.AplikaciaData)
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Must be assigned before the enabling lines below, because NovyPripadPovoleny reads the
        ' settings and the current user from it.
        AplikaciaData = lAplikaciaData

        ' With no parent form the null-conditional yields Nothing, and the form's icon is cleared.
        Me.Icon = pParentForm?.Icon

        ' Add any initialization after the InitializeComponent() call.
        BRadioGroupTyp.Properties.Items.FirstOrDefault(Function(x) x.Value = eTypPripadu.Obchod).Enabled = NovyPripadPovoleny(eTypPripadu.Obchod)
        ' Each line needs the radio group to hold an item with that value; otherwise
        ' FirstOrDefault returns Nothing and setting Enabled throws.
        BRadioGroupTyp.Properties.Items.FirstOrDefault(Function(x) x.Value = eTypPripadu.Projekt).Enabled = NovyPripadPovoleny(eTypPripadu.Projekt)
        BRadioGroupTyp.Properties.Items.FirstOrDefault(Function(x) x.Value = eTypPripadu.Servis).Enabled = NovyPripadPovoleny(eTypPripadu.Servis)
        BRadioGroupTyp.Properties.Items.FirstOrDefault(Function(x) x.Value = eTypPripadu.Reklamácia).Enabled = NovyPripadPovoleny(eTypPripadu.Reklamácia)
        BRadioGroupTyp.Properties.Items.FirstOrDefault(Function(x) x.Value = eTypPripadu.Zákazka).Enabled = NovyPripadPovoleny(eTypPripadu.Zákazka)
        BRadioGroupTyp.Properties.Items.FirstOrDefault(Function(x) x.Value = eTypPripadu.Schvaľovanie).Enabled = NovyPripadPovoleny(eTypPripadu.Schvaľovanie)
    End Sub

    Friend Sub PredvolPovolenyTyp(typ As eTypPripadu)
        ' Equals on boxed values matches only an item whose Value is an Integer equal to the
        ' enum's number, so the enum is converted with CInt first.
        Dim vybranyTyp = BRadioGroupTyp.Properties.Items.FirstOrDefault(Function(x) x.Enabled AndAlso Equals(x.Value, CInt(typ)))
        If vybranyTyp Is Nothing Then
            ' Fallback when the requested type is disabled or absent: the first enabled item in
            ' list order is used instead.
            vybranyTyp = BRadioGroupTyp.Properties.Items.FirstOrDefault(Function(x) x.Enabled)
        End If

        ' When no item is enabled, the selection is cleared and OK is disabled, so an empty choice
        ' cannot be confirmed.
        BRadioGroupTyp.EditValue = If(vybranyTyp Is Nothing, Nothing, vybranyTyp.Value)
        BSimpleButtonOK.Enabled = (vybranyTyp IsNot Nothing)
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ' Converts the radio group's stored number back into the enum.
        _TypPripadu = CType(BRadioGroupTyp.EditValue, eTypPripadu)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub


#Region "KEY EVENTS"
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''' SPRACOVANIE KLAVESNICE '''''''''''''''''''''''''''
    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = True
        BSimpleButtonOK.PerformClick()
    End Sub
    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = True
        BSimpleButtonZrusit.PerformClick()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message,
                                               keyData As Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean
        Select Case keyData
            Case Keys.Escape
                BoloStlaceneEsc(VyprazdnitBuffer) : Exit Select
            Case Keys.Enter
                BoloStlaceneEnter(VyprazdnitBuffer) : Exit Select
        End Select
        ' Enter or Esc has already been acted on above, so the message is replaced with an empty
        ' default before the base call.
        If VyprazdnitBuffer = True Then msg = Nothing
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

#Region "POMOCNE"
    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

    Private Function NovyPripadPovoleny(typ As eTypPripadu) As Boolean
        ' This cast throws InvalidCastException unless the application data is an
        ' AplikaciaDataEcosun.
        Dim nastavenia = CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
        Dim uzivatel = Me.AplikaciaData.AktualnyUzivatel

        ' A type is allowed when its Pro or Crm module flag is set and the user's access to the
        ' named agenda is exactly W. For example, Pro off, Crm on and Projekty access W give True
        ' for Projekt. Any type not listed falls through and returns False.
        Select Case typ
            Case eTypPripadu.Obchod : Return (nastavenia.ProModulyObchodnePripady Or nastavenia.CrmModulyObchodnePripady) _
                    AndAlso uzivatel.PristupAgendyNovy("ObchodnePripady") = eOpravnenieAgendaUzivatelPZ.W

            Case eTypPripadu.Servis : Return (nastavenia.ProModulyServisnePripady Or nastavenia.CrmModulyServisnePripady) _
                    AndAlso uzivatel.PristupAgendyNovy("ServisnePripady") = eOpravnenieAgendaUzivatelPZ.W

            Case eTypPripadu.Projekt : Return (nastavenia.ProModulyProjekty Or nastavenia.CrmModulyProjekty) _
                    AndAlso uzivatel.PristupAgendyNovy("Projekty") = eOpravnenieAgendaUzivatelPZ.W

            Case eTypPripadu.Schvaľovanie : Return (nastavenia.ProModulySchvalovanie Or nastavenia.CrmModulySchvalovanie) _
                    AndAlso uzivatel.PristupAgendyNovy("Schvalovanie") = eOpravnenieAgendaUzivatelPZ.W

            ' Zákazka is also allowed through the plain Zakazky flag, besides its Pro and Crm
            ' flags.
            Case eTypPripadu.Zákazka : Return (nastavenia.ProModulyZakazky Or nastavenia.CrmModulyZakazky Or nastavenia.Zakazky) _
                    AndAlso uzivatel.PristupAgendyNovy("Zákazky") = eOpravnenieAgendaUzivatelPZ.W

            Case eTypPripadu.Reklamácia : Return (nastavenia.ProModulyReklamacie Or nastavenia.CrmModulyReklamacie) _
                    AndAlso uzivatel.PristupAgendyNovy("Reklamácie") = eOpravnenieAgendaUzivatelPZ.W

        End Select
    End Function
#End Region

End Class
