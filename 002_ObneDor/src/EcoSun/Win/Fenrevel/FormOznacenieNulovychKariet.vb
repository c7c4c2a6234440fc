' Dialog that collects a movement date and a flag for catalogue cards, both read from its public
' fields once it closes with OK. The constructor presets the date to the start of the application
' year. The Shown handler copies that date into the date editor. OK reads the date back and
' accepts it only if it is not after that year start.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class FormOznacenieNulovychKariet
  Public AjKatalogoveKarty As Boolean = False
  Public DatumPohybu As Date = Nothing

  Public Sub New(ByVal in_aplikaciaData As EcoSun.Data.AplikaciaDataEcosun)
    Me.AplikaciaData = in_aplikaciaData
    ' This call is required by the designer.
    InitializeComponent()
    ' Add any initialization after the InitializeComponent() call.

    'Nastavim datum pohybu
    If AplikaciaData.ROT.AppRok.JeKalendarny Then
      ' For a calendar year, the start is January 1 of Rok.
      DatumPohybu = New Date(CInt(AplikaciaData.ROT.AppRok.Rok), 1, 1)
    Else
      DatumPohybu = AplikaciaData.ROT.AppRok.RokuZaciatok.Date
    End If
    SimpleLabelItem2.Text = "- s nulovým počiatočným stavom k " & DatumPohybu.ToShortDateString
  End Sub

  Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
    ' The time part is dropped so the comparison is by day. Earlier dates pass, and later ones
    ' keep the dialog open with a warning.
    DatumPohybu = CDate(BDateEditDatumPohybu.EditValue).Date
    If AplikaciaData.ROT.AppRok.JeKalendarny AndAlso DatumPohybu > New Date(CInt(AplikaciaData.ROT.AppRok.Rok), 1, 1).Date Then
      Info.Vystraha(String.Format("Dátum môže byť maximálne {0}", New Date(CInt(AplikaciaData.ROT.AppRok.Rok), 1, 1).Date))
    ElseIf Not AplikaciaData.ROT.AppRok.JeKalendarny AndAlso DatumPohybu > AplikaciaData.ROT.AppRok.RokuZaciatok.Date Then
      Info.Vystraha(String.Format("Dátum môže byť maximálne {0}", AplikaciaData.ROT.AppRok.RokuZaciatok.Date))
    Else
      Me.DialogResult = DialogResult.OK
      Me.Close()
    End If
  End Sub

  Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
    Me.DialogResult = DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub BCheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditAjKatalogKarty.CheckedChanged
    AjKatalogoveKarty = CType(sender, bCheckEdit).Checked
  End Sub


  Private Sub FormOznacenieNulovychKariet_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

    ' The date was computed in the constructor, so it is ready when the form first shows.
    BDateEditDatumPohybu.EditValue = DatumPohybu

  End Sub
End Class
End Namespace
