' Holds courier details (type, profile and name) together with fixed string codes for each
' carrier. Being marked NonPersistent, the class is not mapped to a database table, even though it
' is built from a unit of work like stored objects. Setters still pass through SetPropertyValue,
' so changes are reported the same way.
Imports DevExpress.Xpo

Namespace Calririo.API.Models
	<NonPersistent>
	Public Class CalririoCourier
		Inherits EcoSunPersistentBase
		''' <summary>
		''' Carrier identifiers as short lowercase string codes.
		''' </summary>
		Public Const ID_Cargus As String = "cargus"
		Public Const ID_Kurier123 As String = "courier123"
		Public Const ID_CeskaPosta As String = "cp"
		Public Const ID_Depo As String = "depo"
		Public Const ID_DHL As String = "dhl"
		Public Const ID_DPD As String = "dpd"
		Public Const ID_DPD_AT As String = "dpdat"
		Public Const ID_DPD_CZ As String = "dpdcz"
		Public Const ID_DPD_PL As String = "dpdpl"
		Public Const ID_Futar As String = "futar"
		Public Const ID_Geis As String = "geis"
		Public Const ID_GLS As String = "gls"
		Public Const ID_Neoship As String = "neoship"
		Public Const ID_VlastnaDoprava As String = "own-transport"
		Public Const ID_Packeta As String = "packeta"
		Public Const ID_PostaBezHranic As String = "pbh"
		Public Const ID_PPL As String = "ppl"
		Public Const ID_SDS As String = "sds"
		Public Const ID_SlovenskaPosta As String = "sp"
		Public Const ID_SPS As String = "sps"
		Public Const ID_Toptrans As String = "toptrans"
		Public Const ID_WEDO As String = "wedo"
		Public Const ID_FAN As String = "fan"
		Public Const ID_InPost As String = "inpost"

		''' <summary>
		''' Carriers listed by string code for the Chameleon parcel-dimension handling; the Sun list
		''' below uses ePrepravca values instead.
		''' </summary>
		Public Shared ReadOnly Property DopravcoviaPouzivajuciRozmeryBalikaChameleon As String()

		Public Shared ReadOnly Property DopravcoviaPouzivajuciRozmeryBalikaSun As ePrepravca()

		Private _Typ As String
		Private _Profil As String
		Private _Nazov As String

		Sub New(ByVal session As UnitOfWorkEcoSun)
			MyBase.New(session)
		End Sub

		Public Property Typ As String
			Get
				Return Me._Typ
			End Get
			Set(ByVal value As String)
				' SetPropertyValue with the property name reports the change rather than writing
				' the field directly; Profil and Nazov follow the same pattern.
				Me.SetPropertyValue("Typ", Me._Typ, value)
			End Set
		End Property

		Public Property Profil As String
			Get
				Return Me._Profil
			End Get
			Set(ByVal value As String)
				Me.SetPropertyValue("Profil", Me._Profil, value)
			End Set
		End Property

		Public Property Nazov As String
			Get
				Return Me._Nazov
			End Get
			Set(ByVal value As String)
				Me.SetPropertyValue("Nazov", Me._Nazov, value)
			End Set
		End Property

		Public Overrides ReadOnly Property LogString As String
			Get
				' This object contributes no text to the log.
				Return String.Empty
			End Get
		End Property
	End Class
End Namespace
