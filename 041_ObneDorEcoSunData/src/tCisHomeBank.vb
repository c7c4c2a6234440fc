' Validation rules and new-record defaults for tCisHomeBank home-banking parameter records. Each
' nested rule names the property it marks and sets its default message and severity in
' NastavDefaultChybu. Its Validacia first resets to that default, then returns False with a
' failure severity, mostly Critical, or True with ErrorType.None. Init registers the IdHB, bank,
' end-number and start-number rules, and NovyZaznam fills a fresh record before handing it to the
' base implementation.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Public Class tCisHomeBankValidator
Inherits ValidatorBase

Public Class ValidaciaXTypFrx
 Inherits ValidacnePravidlo

 Public Sub New()
	Me.PropertyName = "XTypFRX!"
 End Sub

 Public Overrides Sub NastavDefaultChybu()
	Me.Sprava = My.Resources.Pro_tCisHomeBankValidator_TypTlaceMaBytZadany
	Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
 End Sub

 Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
	Me.NastavDefaultChybu()
	Dim lCisHomeBank As tCisHomeBank = CType(BussinessObjekt, tCisHomeBank)
	' A missing print type fails as Critical, matching the default severity.
	If lCisHomeBank.XTypFRX Is Nothing Then
	 Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
	 Return False
	End If
	Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
	Return True
 End Function
End Class

Public Class ValidaciaXTypHB
 Inherits ValidacnePravidlo

 Public Sub New()
	Me.PropertyName = "XTypHB!"
 End Sub

 Public Overrides Sub NastavDefaultChybu()
	Me.Sprava = My.Resources.Pro_tCisHomeBankValidator_TypHBMaBytZadany
	Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
 End Sub

 Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
	Me.NastavDefaultChybu()
	Dim lCisHomeBank As tCisHomeBank = CType(BussinessObjekt, tCisHomeBank)
	If lCisHomeBank.XTypHB Is Nothing Then
	 Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
	 Return False
	End If
	Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
	Return True
 End Function
End Class

Public Class ValidaciaBankUstav
 Inherits ValidacnePravidlo

 Public Sub New()
	Me.PropertyName = "BankUstav!"
 End Sub

 Public Overrides Sub NastavDefaultChybu()
	Me.Sprava = My.Resources.Pro_tCisHomeBankValidator_KodBankyByMalBytZadany
	Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
 End Sub

 Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
	Me.NastavDefaultChybu()
	Dim lCisHomeBank As tCisHomeBank = CType(BussinessObjekt, tCisHomeBank)
	' The default severity is Warning, but a missing bank is still reported as Critical because
	' this branch overrides it.
	If lCisHomeBank.BankUstav Is Nothing Then
	 Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
	 Return False
	End If
	Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
	Return True
 End Function
End Class

Public Class ValidaciaKonCis
 Inherits ValidacnePravidlo

 Public Sub New()
	Me.PropertyName = "KonCisSub"
 End Sub

 Public Overrides Sub NastavDefaultChybu()
	Me.Sprava = My.Resources.Pro_tCisHomeBankValidator_KoncoveCisloMusiBytVacsieAkoZaciatocne
	Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
 End Sub

 Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
	Me.NastavDefaultChybu()
	Dim lCisHomeBank As tCisHomeBank = CType(BussinessObjekt, tCisHomeBank)
	' Only an end number below the start fails, e.g. ZacCisSub 500 and KonCisSub 100; equal
	' numbers pass.
	If lCisHomeBank.KonCisSub < lCisHomeBank.ZacCisSub Then
	 Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
	 Return False
	End If
	Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
	Return True
 End Function
End Class

Public Class ValidaciaZacCis
 Inherits ValidacnePravidlo

 Public Sub New()
	Me.PropertyName = "ZacCisSub"
 End Sub

 Public Overrides Sub NastavDefaultChybu()
	Me.Sprava = My.Resources.Pro_tCisHomeBankValidator_ZacCisSubCisloMusiBytMensieAkoKoncove
	Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
 End Sub

 Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
	Me.NastavDefaultChybu()
	Dim lCisHomeBank As tCisHomeBank = CType(BussinessObjekt, tCisHomeBank)
	' Same comparison as ValidaciaKonCis, bound to ZacCisSub so the rule is reported against the
	' start number as well.
	If lCisHomeBank.KonCisSub < lCisHomeBank.ZacCisSub Then
	 Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
	 Return False
	End If
	Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
	Return True
 End Function
End Class


Public Class ValidaciaIdParHb
 Inherits ValidacnePravidlo

 Public Sub New()
	Me.PropertyName = "IdHB"
 End Sub

 Public Overrides Sub NastavDefaultChybu()
	Me.Sprava = My.Resources.Pro_tCisHomeBankValidator_IdHomebankinguByMaloBytZadane
	Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
 End Sub

 Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
	Me.NastavDefaultChybu()
	Dim lCisHomeBank As tCisHomeBank = CType(BussinessObjekt, tCisHomeBank)
	' An empty IdHB fails with the default Warning severity, not Critical.
	If String.IsNullOrEmpty(lCisHomeBank.IdHB) Then
	 Return False
	End If
	' The duplicate check runs only when EditMod is True; otherwise any non-empty IdHB passes.
	If BussinessObjekt.EditMod = False Then
	 Return True
	End If
	' A duplicate IdHB replaces the message and raises the severity to Critical.
	If BussinessObjekt.ValidaciaDuplicityStlpca("IdHB", Nothing, False, Nothing) = False Then
	 Me.Sprava = My.Resources.Pro_tCisHomeBankValidator_DuplicitneIDHB
	 Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
	 Return False
	End If
	Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
	Return True
 End Function
End Class

''' <summary>
''' Registers, in this order, the IdHB, bank, end-number and start-number rules after the base
''' setup.
''' </summary>
Public Overrides Sub Init()
 MyBase.Init()
 Me.PridajPravidlo(New tCisHomeBankValidator.ValidaciaIdParHb, Me)
 Me.PridajPravidlo(New tCisHomeBankValidator.ValidaciaBankUstav, Me)
 Me.PridajPravidlo(New tCisHomeBankValidator.ValidaciaKonCis, Me)
 Me.PridajPravidlo(New tCisHomeBankValidator.ValidaciaZacCis, Me)
End Sub

Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
 Dim lCisHomeBank As tCisHomeBank = CType(BussinessObjekt, tCisHomeBank)

 ' IdHB comes from DataSpolFun.GetMaxStringByPrefix over the IdHB and IdHBSort columns; the
 ' folders and description below are derived from it.
 lCisHomeBank.IdHB = DataSpolFun.GetMaxStringByPrefix(GetType(tCisHomeBank), "IdHB", "IdHBSort", String.Empty, BussinessObjekt.oAplikaciaData)
 lCisHomeBank.MaskaSuboru = "Nazov_Dat_PorC"
 lCisHomeBank.ZacCisSub = 0
 ' The default file range 0 to 1000 satisfies both number-range rules.
 lCisHomeBank.KonCisSub = 1000
 lCisHomeBank.KocovkaSub = "TXT"
 lCisHomeBank.NazovSuboru = "HomeBank"
 ' IdHB is left-padded to three characters, so IdHB 7 gives HB_007 and TLA_007 folders and the
 ' description "Homebanking parametre 007". Longer IDs are not shortened.
 Dim lIdHomeBank As String = lCisHomeBank.IdHB.ToString.PadLeft(3, "0"c)
 lCisHomeBank.HomeDirectory = "C:\HomeBankingEcoSun\HB_" & lIdHomeBank & "\"
 lCisHomeBank.TlaDirectory = "C:\HomeBankingEcoSun\TLA_" & lIdHomeBank & "\"
 lCisHomeBank.Popis = "Homebanking parametre " & lIdHomeBank
 ' The default currency is the tMena whose KodMeny matches "Eur"; FindObject yields Nothing when
 ' none exists, leaving Mena empty.
 lCisHomeBank.Mena = CType(lCisHomeBank.Session.FindObject(GetType(tMena), CriteriaOperator.Parse("KodMeny = ?", "Eur")), tMena)
 Return MyBase.NovyZaznam(BussinessObjekt)
End Function

Public Sub New(lAplikaciaData As AplikaciaData)
 MyBase.New()
 Me.oAplikaciaData = lAplikaciaData
End Sub
End Class
