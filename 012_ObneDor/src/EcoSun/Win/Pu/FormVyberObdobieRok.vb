' A dialog that lets the user choose a year and a month or period, returned through the public
' fields rok and mesiac once it closes with OK. Both constructors run Inicializacia, which fills
' the period lookup. For a calendar application year it presets the year editor to the application
' year. Otherwise it locks that editor and derives the year from the selected period through
' KalendarnyRokMesiac. Callers should read rok and mesiac only when DialogResult is OK.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw
Imports ObneDor.EcoSun

Namespace EcoSun.Win.Pu
Public Class FormVyberObdobieRok
   Inherits Fw.Win.bXtraFormParam

   Public ReadOnly Property EditObject() As Object
      Get
         Return Nothing
      End Get
   End Property

   Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
      MyBase.New(lAplikaciaWin)
      InitializeComponent()
      Inicializacia()
   End Sub

   Private Uow As Data.UnitOfWorkEcoSun
   Private dtObdo As DataTable = Nothing

   Private Sub Inicializacia()
      ' Skips data-dependent setup when the form is opened in the designer.
      If Systemove.IsDesignMode Then Exit Sub
      SpolFun.BindImageComboBoxEditEnum(Me.BLookUpEditTypVyberu, GetType(eTypVyberu), String.Empty, Nothing, False)
      ' Preselects the connection-based choice, then removes two choices from the list.
      Me.BLookUpEditTypVyberu.EditValue = eTypVyberu.vyberIDSpojenie
      Me.BLookUpEditTypVyberu.OdstranItem(eTypVyberu.vyberDodOdb)
      Me.BLookUpEditTypVyberu.OdstranItem(eTypVyberu.vyberPohyb)

      ' A calendar year passes 0 as the starting period. A non-calendar year passes the current
      ' period and the year object so the lookup can follow that year's periods.
      If Me.AplikaciaData.ROT.AppRok.JeKalendarny Then
         Call SpolFun.NastavObdobia(dtObdo, Me.bLookUpEditObdobie, 0, False)
      Else
         Call SpolFun.NastavObdobia(dtObdo, Me.bLookUpEditObdobie, Me.AplikaciaData.ROT.Obdobie, False, Me.AplikaciaData.ROT.AppRok)
      End If

      Me.BCalcEditRok.SetFormatInteger()
      If Me.AplikaciaData.ROT.AppRok.JeKalendarny Then
         Me.BCalcEditRok.EditValue = Me.AplikaciaData.Rok.ToInteger
      Else
         ' V nekalendárnom roku dovoľujem zadávať iba obdobie
         Me.BCalcEditRok.Properties.ReadOnly = True
         ' The year here is only a projection of the chosen period, so it is kept in sync rather
         ' than typed in.
         Call NastavKalendarnyRokPodlaObdobia()
      End If

      If Not zobrazMoznostiVyberu Then
         Me.LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      End If
   End Sub

   Private Sub BSimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonZrus.Click
      Me.Close()
   End Sub

   Public rok As Integer
   Public mesiac As Integer

   Private Sub BSimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonOK.Click
      If Me.AplikaciaData.ROT.AppRok.JeKalendarny Then
         ' Non-integer editor values leave the fields at their previous values, which are 0 on a
         ' new form.
         If JeToInteger(Me.BCalcEditRok.EditValue) Then rok = Me.BCalcEditRok.EditValue
         If JeToInteger(Me.bLookUpEditObdobie.EditValue) Then mesiac = Me.bLookUpEditObdobie.EditValue
      Else
         ' An empty or out-of-range period returns without setting DialogResult, so the dialog
         ' stays open.
         If Not JeToInteger(Me.bLookUpEditObdobie.EditValue) Then Return
         Dim iOb As Integer = Me.bLookUpEditObdobie.EditValue
         If iOb < 1 OrElse iOb > Me.AplikaciaData.ROT.AppRok.PocetObdobi Then Return
         Dim iKar As Integer = Me.AplikaciaData.ROT.AppRok.KalendarnyRokMesiac(iOb)
         ' KalendarnyRokMesiac packs year and month as year*100+month, so 202403 splits into rok
         ' 2024 and mesiac 3.
         rok = iKar \ 100
         mesiac = iKar Mod 100
      End If
      Me.DialogResult = DialogResult.OK
      Me.Close()
   End Sub

   Private Sub bLookUpEditObdobie_EditValueChanged(sender As Object, e As System.EventArgs) Handles bLookUpEditObdobie.EditValueChanged
      Call NastavKalendarnyRokPodlaObdobia()
   End Sub

   Private Sub NastavKalendarnyRokPodlaObdobia()
      If Me.AplikaciaData IsNot Nothing AndAlso Me.AplikaciaData.ROT IsNot Nothing AndAlso Me.AplikaciaData.ROT.AppRok IsNot Nothing AndAlso
               Not Me.AplikaciaData.ROT.AppRok.JeKalendarny AndAlso JeToInteger(Me.bLookUpEditObdobie.EditValue) Then
         Dim iOb As Integer = Me.bLookUpEditObdobie.EditValue
         ' Out-of-range periods leave the year editor unchanged instead of indexing past
         ' PocetObdobi.
         If iOb < 1 OrElse iOb > Me.AplikaciaData.ROT.AppRok.PocetObdobi Then Return
         Dim iKar As Integer = Me.AplikaciaData.ROT.AppRok.KalendarnyRokMesiac(iOb)
         Me.BCalcEditRok.EditValue = iKar \ 100
      End If
   End Sub

   ''' <summary>
   ''' Inicializacia reads this field when deciding whether to hide the selection-type layout item.
   ''' </summary>
   Private zobrazMoznostiVyberu As Boolean

   Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal pParentForm As Form,
                  ByVal pNadpisOkna As String, ByVal pTextLabelu As String, Optional ByVal oZobrazMoznostiVyberu As Boolean = True)
      MyBase.New(lAplikaciaWin)
      InitializeComponent()
      Inicializacia()
      Me.Icon = pParentForm.Icon
      Me.lblNadpis.Text = pTextLabelu
      zobrazMoznostiVyberu = oZobrazMoznostiVyberu
   End Sub

   Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
      Me.LayoutUpgradeReset(sender, e)
   End Sub

   Private Sub FormVyberObdobieRok_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
      ' Defaults an empty period to "12". The resulting EditValueChanged also refreshes the
      ' derived year in a non-calendar year.
      If Not DataSpolFun.MaHodnotu(bLookUpEditObdobie.EditValue) Then bLookUpEditObdobie.EditValue = "12"
   End Sub

   Private Function JeToInteger(ByVal obj As Object) As Boolean
      ' IsNumeric alone accepts values like "3.5". TryParse then limits the result to whole
      ' numbers within the Integer range.
      If obj IsNot Nothing AndAlso IsNumeric(obj) Then
         Dim x As String = obj.ToString
         Dim y As Integer = 0
         If Integer.TryParse(x, y) Then
            Return True
         Else
            Return False
         End If
      Else
         Return False
      End If
   End Function

End Class
End Namespace
