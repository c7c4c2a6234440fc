' Supplies a toolbar combo that filters a grid panel by bank. NaplnZoznam reads banks through the
' panel's unit of work and lists them after an "all banks" entry keyed by Guid.Empty.
' NastavCriteria turns the chosen key into the grid filter, with a path that depends on the
' panel's object type.
Option Explicit On
Option Strict Off

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Pu

	Public Class VyberBankyHelper
		Inherits ToolbarComboHelper
		Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
			MyBase.New(lPanel, lBarEditItemVyber)
		End Sub
		''' <summary>
		''' Nastavi criteria pre grid (vyberovy pre filtrovanie dat)
		''' </summary>
		Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
			MyBase.NastavCriteria(lToolbarComboItem)
			' tabulka (z grid panelu)
			If Me.Panel.ObjectType Is GetType(tBankovyDoklad) Then
				' Bank documents reference the bank directly, while other panel types reach it
				' through their BankovyDoklad link.
				Me.CriteriaVyber = CriteriaOperator.Parse("Banka.Oid=?", lToolbarComboItem.Kluc)
			Else
				Me.CriteriaVyber = CriteriaOperator.Parse("BankovyDoklad.Banka.Oid=?", lToolbarComboItem.Kluc)
			End If
		End Sub
		''' <summary>
		''' Naplni zoznam kluc/text - items (de)
		''' </summary>
		Public Overrides Sub NaplnZoznam()
			MyBase.NaplnZoznam()
			Dim ls As XPQuery(Of tBanka) = New XPQuery(Of tBanka)(Me.Panel.Uow)

			' query
			Dim lBank As Object
			' filtrovanie - nacitanie len jedneho
			If Not EmptyKey() Then
				' When a key is already selected, only that bank is read, so the list holds the
				' empty entry plus at most one bank.
				lBank = (From Banky As tBanka In ls Where Banky.Oid = CType(Me.VybranyKluc, Guid) Select lres = New With {Banky.Oid, Banky.Cislo, Banky.Nazov, Banky.Mena.KodMeny}).ToList
			Else
				lBank = (From Banky In ls Order By Banky.Cislo Select lres = New With {Banky.Oid, Banky.Cislo, Banky.Nazov, Banky.Mena.KodMeny}).ToList
			End If
			' plnim zoznam ComboItemov
			Dim l As PokladnaItem
			' prvy prazdny
			l = New PokladnaItem
			l.Cislo = "(Všetky banky)"
			l.Kluc = Guid.Empty
			Me.Zoznam.Add(l.Kluc, l)
			' zvysok
			For Each d As Object In lBank
				l = New PokladnaItem
				' Rows are anonymous types held as Object, and Option Strict Off lets these
				' late-bound member reads compile.
				l.Cislo = CType(d.Cislo, String)
				l.Nazov = CType(d.Nazov, String)
				l.KodMeny = CType(d.KodMeny, String)
				l.Kluc = d.Oid
				Me.Zoznam.Add(l.Kluc, l)
			Next
		End Sub
	End Class
	''' <summary>
	''' Zaznam zo zoznamu bank
	''' </summary>
	Public Class BankaItem
		Inherits ToolbarComboItem
		Public Cislo As String = String.Empty
		Public Nazov As String = String.Empty
		Public KodMeny As String = String.Empty
		Public Overrides Function ToString() As String
			' For example, Cislo "01", Nazov "Hlavna" and KodMeny "EUR" give "01 Hlavna (EUR)",
			' and without a currency code the parentheses are dropped.
			If KodMeny.IsEmpty Then
				Return String.Format("{0} {1}", Cislo, Nazov)
			Else
				Return String.Format("{0} {1} ({2})", Cislo, Nazov, KodMeny)
			End If
		End Function
	End Class

End Namespace
