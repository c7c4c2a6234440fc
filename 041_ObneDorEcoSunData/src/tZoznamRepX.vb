' Persistent row with text fields AkyReport, Popis, Nazov and TlacakObjekt, two integer indexes, a
' TypRepx value and a user Guid. Every setter passes its NameOf name to SetPropertyValue for XPO
' change tracking. Its log text is always empty.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Vsetky)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Tabulka)>
<NazovTabulky("ZoznamRepX", "ZoznamRepX")>
Public Class tZoznamRepX
	Inherits XpoEcoSun

	Public Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

	Private _akyReport As String
	<Size(100)>
	Public Property AkyReport As String
		Get
			Return Me._akyReport
		End Get
		Set(ByVal value As String)
			SetPropertyValue(NameOf(Me.AkyReport), Me._akyReport, value)
		End Set
	End Property

	Private _popis As String
	<Size(200)>
	Public Property Popis As String
		Get
			Return Me._popis
		End Get
		Set(ByVal value As String)
			SetPropertyValue(NameOf(Me.Popis), Me._popis, value)
		End Set
	End Property

	''' <summary>
	''' Index and NovyIndex are independent columns; nothing here keeps them in step.
	''' </summary>
	Private _index As Integer
	Public Property Index As Integer
		Get
			Return Me._index
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(NameOf(Me.Index), Me._index, value)
		End Set
	End Property

	Private _nazov As String
	<Size(100)>
	Public Property Nazov As String
		Get
			Return Me._nazov
		End Get
		Set(ByVal value As String)
			SetPropertyValue(NameOf(Me.Nazov), Me._nazov, value)
		End Set
	End Property

	Private _typRepx As eTypDefSub
	Public Property TypRepx As eTypDefSub
		Get
			Return Me._typRepx
		End Get
		Set(ByVal value As eTypDefSub)
			SetPropertyValue(NameOf(Me.TypRepx), Me._typRepx, value)
		End Set
	End Property

	Private _novyIndex As Integer
	Public Property NovyIndex As Integer
		Get
			Return Me._novyIndex
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(NameOf(Me.NovyIndex), Me._novyIndex, value)
		End Set
	End Property

	Private _tlacakObjekt As String
	''' <summary>
	''' Size(20) makes TlacakObjekt the narrowest text column in the class.
	''' </summary>
	<Size(20)>
	Public Property TlacakObjekt As String
		Get
			Return Me._tlacakObjekt
		End Get
		Set(ByVal value As String)
			SetPropertyValue(NameOf(Me.TlacakObjekt), Me._tlacakObjekt, value)
		End Set
	End Property

	''' <summary>
	''' Privatna premmena pre ulozenie uizvatela
	''' </summary>
	''' <remarks></remarks>
	Private _uizvatelOid As Guid
	''' <summary>
	''' Held as a plain Guid column rather than an XPO object reference, so XPO loads no related row
	''' for it.
	''' </summary>
	Public Property UizvatelOid As Guid
		Get
			Return Me._uizvatelOid
		End Get
		Set(ByVal value As Guid)
			SetPropertyValue(Of Guid)(NameOf(Me.UizvatelOid), Me._uizvatelOid, value)
		End Set
	End Property

	<DXDisplayName(GetType(tMena), "EcoSunDataRes", "LogString", "LogString")>
	Public Overrides ReadOnly Property LogString As String
		Get
			' Always empty, whatever Nazov or AkyReport hold.
			Return String.Empty
		End Get
	End Property

	''' <summary>
	''' Shared, so one form type is held for the class, not per row.
	''' </summary>
	Public Shared EditForm As Type
End Class
