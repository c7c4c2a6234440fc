' Declares two grid panel classes; only the header panel adds initialization, configuring its
' "Farba" column through NastavColorRepositoryStlpca.
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Spreadsheet
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Esw
Namespace Global.ObneDor.SelneRix.Win
Public Class uPanelGridTimeTrakingPolozky

End Class

Public Class uPanelGridTimeTrakingHlavicka

	Public Overrides Sub PoInit()
		MyBase.PoInit()

		' Base initialization runs first; in design mode the method stops here, so the column
		' setup happens only at run time.
		If IsDesignMode Then Exit Sub

		NastavColorRepositoryStlpca("Farba")

	End Sub

End Class

End Namespace
