' Lists four service operations numbered 1 to 4. With no 0 member, a default-initialized variable
' holds no named operation.
Imports DevExpress.XtraEditors

Imports DevExpress.XtraLayout
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.Utils.Win
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel

	Public Enum TypSluzbyCalririo
		Objednaj = 1
		NacitajStav = 2
		Odstran = 3
		VytlacStitok = 4
	End Enum

End Namespace
