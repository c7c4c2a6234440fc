' Runs the grid-based print path and exports grid records to Excel. The caller's print-source
' choice is always replaced by grid settings. The export to Excel happens only after the base
' print returns True and only for tree items whose ParentIndex is 100004. For every other parent
' index, nothing further is done.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraBars
Public Class TlacakEcoSunZGriduExportExcel
   Inherits TlacakEcoSunZGriduBase
	Public Sub New()
		InitializeComponent()
      BRadioGroupBase = BRadioGroup1
   End Sub
   Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
      MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
      ' Toto volanie je vyžadované Návrhárom.
      InitializeComponent()
      BRadioGroupBase = BRadioGroup1
      TypParametrov = eGroupNastavenieTlace.PodlaGridu
   End Sub
   Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
      ' The incoming value is overwritten, so the base class always uses the grid-driven parameter
      ' set, whatever the caller passed.
      odkial = eGroupNastavenieTlace.PodlaGridu

      If MyBase.Tlac(odkial, cotlacim) Then
         With oTlacakTree
            Select Case .ParentIndex
               Case 100004 'Servisne udaje
                  ' The export runs through the panel held in the shared EcoSun parameters, using
                  ' the record selection chosen in CoeAkeZaznamyGridu.
                  oTlacakParametreEcoSun.Panel.ExportDoExcelu(CoeAkeZaznamyGridu)
            End Select
         End With
      End If
      ' True is returned even when MyBase.Tlac fails or no export happened.
      Return True
   End Function
End Class
