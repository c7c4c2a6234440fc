' Parameter page for the SHOP application's licences. On load it fills the base-class fields from
' the current licence settings, sets the visibility of the module checkbox and shows the SHOP
' blocking text. Validation then marks the parent form's modules as changed and asks it to check
' the SHOP licences again.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class parLicNSHOP
    Inherits _parEcoSun

#Region "Metody a funkcie pre form"

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Always returns True. Its real work is flagging the module change and running the parent's
    ''' SHOP licence check with False.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.SHOP)

        Return True
    End Function
#End Region

#Region "Nastavenie formularoveho prvku"
    ''' <summary>
    ''' The flag and licence object are stored first, then the SHOP licence and app values, before
    ''' the checkbox visibility is applied.
    ''' </summary>
    Public Sub NastavViditelnostModulov(ByVal lNebinduj As Boolean, ByVal lEditobject As tLicencie)
        Nebinduj = lNebinduj
        Editobject = lEditobject
        aka_h = Editobject.AppSHOPLicencia
        akyChcekApplikacie = Editobject.AppSHOP
        nastavViditelnost(BCheckEditSHOPModPoistovne, "ModSHOPZakaznickeKarty", "0,1,", "3")

    End Sub

#End Region

#Region "Rutinne cinnosti objektu"
    Private Sub parVtz_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The load passes False for Nebinduj, together with the shared NastaveniaLicencie
        ' settings.
        NastavViditelnostModulov(False, NastaveniaLicencie)
        AktualizujBlokovane()

    End Sub
#End Region

#Region "Pomocne funkcie"
    ''' <summary>
    ''' The blocking text appears only in Standardne window mode. Every other mode clears the label.
    ''' </summary>
    Private Sub AktualizujBlokovane()
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then

            BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.SHOP, parentParamForm.AplikaciaData)
        Else
            BLinkLabel1.Text = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' Clicking the link recomputes the text from the current application data.
    ''' </summary>
    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        AktualizujBlokovane()
    End Sub

#End Region

    Private Sub BSimpleButton11_Click(sender As Object, e As EventArgs) Handles BSimpleButton11.Click

        parentParamForm.PrepniNod(10)
    End Sub
End Class
