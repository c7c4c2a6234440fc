' Declares the stored part of the incoming supplier document, mapped into the parent table of
' tDokladPEVE. It links collective invoices and their delivery notes through one self-referencing
' association and finds the cash payment item in the saldo. The constructor registers a validator.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw

<AplikaciaAttribute(eAplikaciaTyp.EcoSun)>
<MapInheritance(MapInheritanceType.ParentTable)> _
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.Oznacovat)> _
<NazovTabulky("Externá príjemka od dodávateľa", "Externé príjemky od dodávateľov")> _
Partial Public Class tDokladPE
    Inherits tDokladPEVE

	''' <summary>
	''' Set by NaplnHotovostnyPrijem102 after the cash payment has been added or updated; never
	''' stored.
	''' </summary>
	<NonPersistent> Public Uhrada102Pridana As Boolean

	<NonPersistent> Public Shared EditForm As System.Type



#Region "props"
	<NonPersistent> Public ReadOnly Property Uhrada102 As tSaldoPol
		Get
			If Saldo Is Nothing Then Return Nothing
			' A saldo without Tabulka is treated as having no cash payment.
			If Saldo.Tabulka.IsEmpty Then Return Nothing

			' The payment is the first saldo item whose Tabulka contains the journal or cash type
			' name, matching the licence in use.
			If oAplikaciaData.Licencie.AppJU Then
				Return (From s As tSaldoPol In Saldo.Uhrady Where s.Tabulka?.Contains(GetType(tPenaznyDennik).Name) Select s).FirstOrDefault
			Else
				Return (From s As tSaldoPol In Saldo.Uhrady Where s.Tabulka?.Contains(GetType(tPokladnicnyDoklad).Name) Select s).FirstOrDefault
			End If
		End Get
	End Property


	Private _PokladnaPol102 As tPokladnicnyDokladPol
	<NonPersistent> Public ReadOnly Property PokladnaPol102 As tPokladnicnyDokladPol
		Get
			' Filled lazily from the payment, or earlier by the other part of this class, which
			' writes the field directly.
			If _PokladnaPol102 Is Nothing And Uhrada102 IsNot Nothing Then _PokladnaPol102 = Uhrada102.PokladnicnyDokladPol
			Return _PokladnaPol102
		End Get
	End Property

	Private _PenaznyDennikPol102 As tPenaznyDennik
	<NonPersistent> Public ReadOnly Property PenaznyDennikPol102 As tPenaznyDennik
		Get
			' Filled lazily from the payment, or by VytvorPD and PridajAktualizujUhradu102, which
			' write the field directly.
			If _PenaznyDennikPol102 Is Nothing And Uhrada102 IsNot Nothing Then _PenaznyDennikPol102 = Uhrada102.PenaznyDennikPol
			Return _PenaznyDennikPol102
		End Get
	End Property

	Public Sub New(session As UnitOfWorkEcoSun)
		MyBase.New(session)
		' Each new instance registers a validator for this type globally and hands it to the base
		' class.
		Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tDokladPEValidator(GetType(tDokladPE)))
		MyBase.InitValidator(validator)
	End Sub

	Private _kartyZaDodavatela As Boolean
	<GroupField("Príznaky")> <DXDisplayName(GetType(tDokladPE), "EcoSunDataRes", "KartyZaDodavatela", "Filtrovať karty za dod.")> Public Property KartyZaDodavatela As Boolean
		Get
			Return _kartyZaDodavatela
		End Get
		Set
			SetPropertyValue(NameOf(KartyZaDodavatela), _kartyZaDodavatela, Value)
		End Set
	End Property

	Private _vS_DL As String
	<Size(50), ShowInGrid(InGrid.Default), DXDisplayName(GetType(tDokladPE), "EcoSunDataRes", "VS_DL", "VS_DL"), GroupField("Čísla")> <Description("Číslo DL od dodávateľa")> Public Property VS_DL() As String
		Get
			Return _vS_DL
		End Get
		Set
			SetPropertyValue(NameOf(VS_DL), _vS_DL, Value)
		End Set
	End Property

	''' <summary>
	''' The many side of the self-referencing association: delivery notes whose ZbernaFa points to
	''' this collective invoice. It is not copied with the document.
	''' </summary>
	<Association("Doklad-zberny", GetType(tDokladPE)), GroupField("Zberné doklady"), Nekopirovat()> Public Overridable ReadOnly Property ZberneDl() As XPCollectionSun
		Get
			Return GetCollection(NameOf(ZberneDl))
		End Get
	End Property

	Private _ZbernaFa As tDokladPE
	''' <summary>
	''' Setting this adds the document to the ZberneDl of the given collective invoice; clearing it
	''' removes the document.
	''' </summary>
	<Association("Doklad-zberny"), DXDisplayName(GetType(tDokladPE), "EcoSunDataRes", "ZbernaFa", "Zberná Fa"), GroupField("Zberné doklady"), Nekopirovat()> Public Property ZbernaFa() As tDokladPE
		Get
			Return _ZbernaFa
		End Get
		Set
			SetPropertyValue(NameOf(ZbernaFa), _ZbernaFa, Value)
		End Set
	End Property

#End Region

End Class
