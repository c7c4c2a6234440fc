' Yearly conversion that copies UcetNeskladovy into an empty UcetVynosovy on tKarta records whose
' linked tKatalog has Charakter 30. OLE DB databases get one joined SQL update, while the
' SqlNative and PostgreNative engines go through an XPO query and object changes that are
' committed together.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV2189
	Inherits KonverzBase

	Sub New(ByVal lAplikaciaData As AplikaciaData)
		MyBase.New(lAplikaciaData)
	End Sub

	Public Overrides Sub InicializaciaPravidiel()
		MyBase.InicializaciaPravidiel()
		If Pravidla.Count = 0 Then
			PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
		End If
	End Sub

	Public Class KonverznePravidloZmena1
		Inherits KonverznePravidlo

		Sub New(ByVal lAplikaciaData As AplikaciaData)
			MyBase.New(lAplikaciaData)
			MyBase.Druh = eDruhKonverzie.Rocna
			Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		Public Overrides Function Validacia() As Boolean
			Return True
		End Function

		Public Overrides Function Konvertuj() As Boolean
			Dim rok As String = oAplikaciaData.ROT.AppRok.Rok
			' Only the SqlOledb branch uses this statement, and its filter mirrors the LINQ query
			' below.
			Dim sql1 As String = $"UPDATE tkarta_{rok} AS k INNER JOIN tkatalog_{rok} AS kat ON k.katalog = kat.oid SET k.ucetvynosovy = k.ucetneskladovy WHERE kat.charakter = 30 AND k.ucetneskladovy IS NOT NULL AND k.ucetvynosovy IS NULL"
			Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
				Select Case uow.SQLEngineType
					Case eSQLEngineType.SqlOledb
						uow.ExecuteNonQuery(sql1)
					Case eSQLEngineType.SqlNative, eSQLEngineType.PostgreNative
						Dim qK As New DevExpress.Xpo.XPQuery(Of tKarta)(uow)
						Dim qKT As New DevExpress.Xpo.XPQuery(Of tKatalog)(uow)
						' Rows that already have UcetVynosovy or lack UcetNeskladovy are excluded,
						' so a rerun finds nothing to change.
						Dim q = From karta As tKarta In qK
								Join katalog As tKatalog In qKT On karta.Katalog.Oid Equals katalog.Oid
								Where katalog.Charakter = 30 AndAlso karta.UcetNeskladovy IsNot Nothing AndAlso karta.UcetVynosovy Is Nothing
								Select karta
						For Each karta As tKarta In q
							karta.UcetVynosovy = karta.UcetNeskladovy
							' Application logic and logging are turned off per record, and the
							' single commit after the loop saves all the changes.
							karta.AplikacnaLogikaVypnuta = True
							karta.WriteLog = False
						Next
						uow.CommitChanges()
				End Select
			End Using
			Return True

		End Function

	End Class

End Class
