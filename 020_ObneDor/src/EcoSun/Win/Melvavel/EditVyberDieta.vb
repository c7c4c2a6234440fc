' Detail edit form that lets the user pick a tMelvavelOsoba record through a search lookup, which
' can be changed only in EM_Novy mode.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Melvavel


Namespace EcoSun.Win.Melvavel
Public Class EditVyberDieta
	Inherits ObneDor.Fw.Win._frmEditDetail

#Region "Public Konštruktory a deštruktory"

	''' <summary>
	''' Parameterless constructor skips InitProperties, so the lookup is left unbound.
	''' </summary>
	Public Sub New()
		Me.InitializeComponent()
	End Sub

	Public Sub New(ByVal EDP As EditDetailParametre)
		MyBase.New(EDP)
		Me.InitializeComponent()
		' Runs after InitializeComponent so that the lookup control already exists when it is
		' bound.
		Me.InitProperties()
	End Sub

#End Region

#Region "Private Metódy"

	Private Sub InitProperties()
		' Builds the lookup's data source on the form's EditUnitOfWork.
		Dim XpsColl As New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tMelvavelOsoba))
		BindSearchLookUpEdit(BSearchLookUpEditXnoDieta, "CeleMeno", XpsColl, "Dieta!", New String() {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})
		' Any mode other than EM_Novy disables the lookup, so an existing record keeps its
		' selection.
		If EditMod = EditMod.EM_Novy Then
		Else
			BSearchLookUpEditXnoDieta.Enabled = False
		End If
	End Sub

#End Region



End Class
End Namespace
