' Settings panel for mailing: the send-mode radio group and the "show before sending" check box
' bind to per-user settings, while batch size and pause bind to global settings. On load it also
' stores a predicate that resolves the effective send mode and tells whether it is new Outlook.
' JeKoncept combines the selected mode with that predicate. When it returns True,
' AktualizujZobrazenie shows the check box as checked and disabled with a tooltip, and stops its
' binding from writing back.
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base

Public Class parGlobalneMailing
    Inherits _parEcoSun

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    Public Overrides Function Validator() As Boolean
        Return True
    End Function

#Region "BindingFire"
    Private Sub parCrm_Load(sender As Object, e As EventArgs) Handles Me.Load

        ragSposobOdosielania.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.MailingSposob.PropertyName, True))

        BTextEditDavka.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "MailingDavkaPocet", True))
        BTextEditPauza.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "MailingDavkaPauza", True))

        Dim spolocneMailNastavenie As tNastaveniaEcoSunUzivatel = NastaveniaUzivatel
        Dim webMailySposob As tNastaveniaEcoSunGlobal = NastaveniaGlobal
        ' The lambda keeps references to both settings objects and resolves the mode again on each
        ' call, so later changes to them are picked up.
        novyOutlookPodlaNastavenia = Function() MailySposobOdoslaniaHelper.JeNovyOutlook(MailySposobOdoslaniaHelper.VratSposob(eMailySposobOdoslania.Default, spolocneMailNastavenie.SpolocneMailNastavenie, spolocneMailNastavenie.MailySposob, webMailySposob.WebMailySposob, spolocneMailNastavenie.MailySposobSys))

        Dim zobrazMailBinding As New Binding("EditValue", spolocneMailNastavenie, "MailingZobrazitPredOdoslanim", True)
        AddHandler zobrazMailBinding.Format, AddressOf ZobrazitMail_Format
        BCheckEditZobrazitMail.DataBindings.Add(zobrazMailBinding)

        ' Reakcia na výber sposobu odosielania.
        AktualizujZobrazenie()

        OznacGlobalnePrvky(BLayoutControl1)

    End Sub

    ''' <summary>
    ''' Stays Nothing until Load runs, and JeKoncept then treats Default as not a draft.
    ''' </summary>
    Private novyOutlookPodlaNastavenia As Func(Of Boolean)
    ''' <summary>
    ''' True when Koncept is selected, or when Default is selected and the resolved mode is new
    ''' Outlook.
    ''' </summary>
    Private Function JeKoncept() As Boolean
        Return Object.Equals(ragSposobOdosielania.EditValue, eMailySposobOdoslania.Koncept) _
            OrElse (Object.Equals(ragSposobOdosielania.EditValue, eMailySposobOdoslania.Default) AndAlso novyOutlookPodlaNastavenia IsNot Nothing AndAlso novyOutlookPodlaNastavenia())
    End Function

    Private Sub ZobrazitMail_Format(sender As Object, e As ConvertEventArgs)
        ' Only the displayed value is forced to True; the stored setting is left as it is.
        If JeKoncept() Then e.Value = True
    End Sub

    Private Sub AktualizujZobrazenie() Handles ragSposobOdosielania.SelectedIndexChanged, Me.Enter

        Dim koncept As Boolean = JeKoncept()
        Dim zobrazMailBinding As Binding = BCheckEditZobrazitMail.DataBindings("EditValue")
        If zobrazMailBinding IsNot Nothing Then
            ' Writing back is switched off before ReadValue, so the True forced by Format never
            ' reaches the settings. It is switched back on only outside draft mode, so the user's
            ' stored choice is kept.
            zobrazMailBinding.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.Never
            zobrazMailBinding.ReadValue()
            If Not koncept Then zobrazMailBinding.DataSourceUpdateMode = System.Windows.Forms.DataSourceUpdateMode.OnValidation
        End If

        ' Check Box nebude Enabled a ToolTipom sa informuje, že zobraziť mail sa v princípe vždy vykoná.
        BCheckEditZobrazitMail.Enabled = Not koncept
        ' The tooltip text comes from this form's resources, and it is cleared when the mode is
        ' not a draft.
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(parGlobalneMailing))
        BCheckEditZobrazitMail.ToolTip = If(koncept, resources.GetString("NovyOutlookKonceptInfo"), String.Empty)

    End Sub
#End Region

End Class
