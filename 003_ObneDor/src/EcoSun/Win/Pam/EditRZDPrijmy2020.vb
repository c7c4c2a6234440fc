' Edits a tPamRocneZDPrijmy record through a detail form, binding each editor to a property of the
' edited object. The parameterized constructor hands its parameters to the base form, then binds
' the fields, except in design mode. When the form is shown, focus moves to the employer field.
' When certain amount editors lose focus, a total for insurance and a partial tax base are
' recomputed on screen.
Imports System.ComponentModel
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class EditRZDPrijmy2020
   Inherits _frmEditDetail

#Region "STANDARDNE KONSTRUKTORY"

   ''' <summary>
   ''' Parameterless konstruktor pre dizajner
   ''' </summary>
   Public Sub New()
      InitializeComponent()
   End Sub

   ''' <summary>
   ''' Vytvorenie instacie objektu, naplnenie objektu na zaklade parametrov 
   ''' </summary>
   Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
      ' Binding runs only after InitializeComponent, because the editors it binds are created
      ' there.
      MyBase.New(EDP)
      ' This call is required by the Windows Form Designer.
      InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.
      If Not Fw.Base.Systemove.IsDesignMode Then InitProperties()
   End Sub

#End Region

#Region "Udalosti formulara"

   Private Sub EditRZDPrijmy_Shown(sender As Object, e As EventArgs) Handles Me.Shown
      BTextEditZamestnavatel.Focus()
   End Sub


#End Region

#Region "METODY A OPERACIE FORMULARA"

   Private Sub InitProperties()
      BindXpoTextEdit(BTextEditRok, "Rok")
      BindXpoTextEdit(BTextEditZamestnavatel, "Zamestnavatel")
      BindXpoTextEdit(BCalcEditPrijem, "Prijem")
      BindXpoTextEdit(BCalcEditPrijemDohody, "PrijemDohoda")
      BindXpoTextEdit(BCalcEditPrijemZahranicie, "PrijemZahranicie")
      BindXpoTextEdit(BCalcEditPrijem200, "Prijem02")
      BindXpoTextEdit(BCalcEditPrijem2000, "Prijem03")
      BindXpoTextEdit(BCalcEditPoistneSocialne, "Socialne")
      BindXpoTextEdit(BCalcEditPoistneZdravotne, "Zdravotne")
      BindXpoTextEdit(BCalcEditPoistneZahranicie, "PoistneZahranicie")
      BindXpoTextEdit(BCalcEditUhrnPreddavkov, "PreddavokDan")
      BindXpoTextEdit(BCalcEditSumaNCZD, "Nczd")
      BindXpoTextEdit(BCalcEditPrispevkyDDS, "DoplnkoveDochSpor")
      BindXpoTextEdit(BCalcEditDanovyBonus, "DanovyBonus")
      BindXpoTextEdit(BCalcEditPocetDeti, "PocetDeti")
      BindXpoTextEdit(BCalcEdit13Plat, "Prijem13Plat")
      BindXpoTextEdit(BCalcEdit14Plat, "Prijem14Plat")
      BindXpoTextEdit(BCalcEditPrijemDo500n, "PrijemDo500n")
      BindXpoTextEdit(BCalcEditPrijemDo500o, "PrijemDo500o")
      BindXpoTextEdit(BCalcEditPlnenieNaUbyt, "PlnenieNaUbytovanie")
      BindXpoTextEdit(BTextEditMesiaceZuctovania, "MesiaceZuctovania")

      BindXpoCheckEdit(BCheckEditVlastnaFirma, "MojaOrganizacia")

    ' A new record that does not continue the form defaults Rok to the application year minus one,
    ' e.g. 2021 gives 2020.
    If EditMod = Fw.Win.EditMod.oNewNotContinueForm Then
      CType(EditObject, tPamRocneZDPrijmy).Rok = CInt(CType(CType(EditObject, Fw.Data.XPObjectBase).oAplikaciaData, Fw.Base.AplikaciaBase).ROT.AppRok.Rok) - 1
    End If

    End Sub

#End Region

#Region "Prepocty"

   ''' <summary>
   ''' Runs when any of six editors loses focus. Prijem200 and Prijem2000 trigger it but take no
   ''' part in the sums. The two result editors are not bound in InitProperties, so the results are
   ''' shown only. Example: income 1000, social 100, health 50, foreign 0 gives insurance 150 and
   ''' base 850.
   ''' </summary>
   Private Sub Prepocitaj(sender As Object, e As EventArgs) Handles BCalcEditPrijem.Leave, BCalcEditPoistneSocialne.Leave, BCalcEditPoistneZdravotne.Leave, BCalcEditPoistneZahranicie.Leave,
      BCalcEditPrijem200.Leave, BCalcEditPrijem2000.Leave
    BCalcEditPoistne.EditValue = CDec(BCalcEditPoistneSocialne.EditValue) + CDec(BCalcEditPoistneZahranicie.EditValue) + CDec(BCalcEditPoistneZdravotne.EditValue)
    ' Reads back the insurance total just set, so it must follow the line above.
    BCalcEditCiastkovyZD.EditValue = CDec(BCalcEditPrijem.EditValue) - CDec(BCalcEditPoistne.EditValue)
    BCalcEditPoistne.Refresh()
    BCalcEditCiastkovyZD.Refresh()
  End Sub

#End Region

End Class
End Namespace
