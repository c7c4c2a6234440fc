' Nested helper types for the cash-journal print class: fl turns one late-bound source row into an
' anonymous row object, and fm, fn and fo are filters that test a tTlacakPenaznyDennikDoklad
' against a shared list. fp, fq and fr only hold values. Each of these has a constructor that
' copies its fields from another instance.
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Pu
	Partial Public Class TlacakJuPenaznyDennik
		Inherits TlacakEcoSun

		Partial Friend NotInheritable Class fl
			''' <summary>
			''' bbf and bbg copy this classification's NazovPohybu, DruhPohybu, StlpecPohybu and
			''' PrijemVydaj into every row. Set it before calling them, since both read its members.
			''' </summary>
			Public bbc As ObneDor.EcoSun.Data.tPohybCleneniePenaznyDennik

			''' <summary>
			''' x is read late-bound, so a missing member or a failed CDec/CLng/CDate conversion
			''' fails at runtime. The expense tax base comes from NeuplatnenaDphKratenie, and
			''' prijemZakladDane is always 0.
			''' </summary>
			Friend Function bbf(x As Object) As Object
				' If x.hs is Nothing, the ?. operator makes hsCislo Nothing instead of throwing.
				Return New With {
					.prijem = CDec(x.prijem),
					.prijemCM = CDec(x.prijemCM),
					.prijemZakladDane = 0,
					.vydaj = CDec(x.vydaj),
					.vydajCM = CDec(x.vydajCM),
					.vydajZakladDane = CDec(x.NeuplatnenaDphKratenie),
					.polozka = CInt(x.polozka),
					.hs = CType(x.hs, tHS),
					.hsCislo = CStr(x.hs?.Cislo),
					.zakazka = CType(x.zakazka, tPripad),
					.pohybClenenie = bbc,
					.pohybClenenieNazovPohybu = bbc.NazovPohybu,
					.druhPohybu = bbc.DruhPohybu,
					.stlpecPohybu = bbc.StlpecPohybu,
					.prijemVydaj = bbc.PrijemVydaj,
					.kodMeny = x.kodMeny,
					.kurzPrepoctu = CDec(x.kurzPrepoctu),
					.druhDokladu = CStr(x.druhDokladu),
					.cisloDokladu = CLng(x.cisloDokladu),
					.nezaradeny = CBool(x.nezaradeny),
					.datum = CDate(x.datum),
					.poradoveCislo = CInt(x.poradoveCislo),
					.text = "Krátenie percentom dph",
					.pokladna = CStr(x.pokladna),
					.adresant = CStr(x.adresant)
				}
			End Function

			''' <summary>
			''' This has the same shape as bbf, with a different expense tax base and text. For
			''' example, Zaklad 100 and ZakladPoKrateni 80 give vydajZakladDane 20.
			''' </summary>
			Friend Function bbg(x As Object) As Object
				Return New With {
					.prijem = CDec(x.prijem),
					.prijemCM = CDec(x.prijemCM),
					.prijemZakladDane = 0,
					.vydaj = CDec(x.vydaj),
					.vydajCM = CDec(x.vydajCM),
					.vydajZakladDane = CDec(x.Zaklad) - CDec(x.ZakladPoKrateni),
					.polozka = CInt(x.polozka),
					.hs = CType(x.hs, tHS),
					.hsCislo = CStr(x.hs?.Cislo),
					.zakazka = CType(x.zakazka, tPripad),
					.pohybClenenie = bbc,
					.pohybClenenieNazovPohybu = bbc.NazovPohybu,
					.druhPohybu = bbc.DruhPohybu,
					.stlpecPohybu = bbc.StlpecPohybu,
					.prijemVydaj = bbc.PrijemVydaj,
					.kodMeny = x.kodMeny,
					.kurzPrepoctu = CDec(x.kurzPrepoctu),
					.druhDokladu = CStr(x.druhDokladu),
					.cisloDokladu = CLng(x.cisloDokladu),
					.nezaradeny = CBool(x.nezaradeny),
					.datum = CDate(x.datum),
					.poradoveCislo = CInt(x.poradoveCislo),
					.text = "Krátenie percentom základ",
					.pokladna = CStr(x.pokladna),
					.adresant = CStr(x.adresant)
				}
			End Function
		End Class

		Friend NotInheritable Class fm
			Public bbh As List(Of Object)

			''' <summary>
			''' The list reference is shared, not copied. With Nothing, bbh stays Nothing and bbi
			''' would throw.
			''' </summary>
			Public Sub New(arg0 As fm)
				If arg0 IsNot Nothing Then bbh = arg0.bbh
			End Sub

			''' <summary>
			''' Contains compares items with Equals, so the list's items must be the same type as
			''' DruhPohybu to match.
			''' </summary>
			Friend Function bbi(d As tTlacakPenaznyDennikDoklad) As Boolean
				Return bbh.Contains(d.DruhPohybu)
			End Function
		End Class

		Friend NotInheritable Class fn
			Public bbj As List(Of Object)

			Public Sub New(arg0 As fn)
				If arg0 IsNot Nothing Then bbj = arg0.bbj
			End Sub

			''' <summary>
			''' Keeps documents whose StlpecPohybu is in bbj.
			''' </summary>
			Friend Function bbk(d As tTlacakPenaznyDennikDoklad) As Boolean
				Return bbj.Contains(d.StlpecPohybu)
			End Function
		End Class

		Friend NotInheritable Class fo
			Public bbl As List(Of Object)

			Public Sub New(arg0 As fo)
				If arg0 IsNot Nothing Then bbl = arg0.bbl
			End Sub

			''' <summary>
			''' Keeps documents whose hsCislo is in bbl.
			''' </summary>
			Friend Function bbm(d As tTlacakPenaznyDennikDoklad) As Boolean
				Return bbl.Contains(d.hsCislo)
			End Function
		End Class

		Friend NotInheritable Class fp
			Public bbn As DateTime
			Public bbo As DateTime

			''' <summary>
			''' Passing Nothing leaves both dates at their default value.
			''' </summary>
			Public Sub New(arg0 As fp)
				If arg0 IsNot Nothing Then
					bbn = arg0.bbn
					bbo = arg0.bbo
				End If
			End Sub
		End Class

		Friend NotInheritable Class fq
			Public bbp As Guid
			Public bbq As DateTime

			''' <summary>
			''' Passing Nothing leaves Guid.Empty and the default date.
			''' </summary>
			Public Sub New(arg0 As fq)
				If arg0 IsNot Nothing Then
					bbp = arg0.bbp
					bbq = arg0.bbq
				End If
			End Sub
		End Class

		Friend NotInheritable Class fr
			Public bbr As eJUagenda
			Public bbs As DateTime

			''' <summary>
			''' Passing Nothing leaves both fields at their defaults.
			''' </summary>
			Public Sub New(arg0 As fr)
				If arg0 IsNot Nothing Then
					bbr = arg0.bbr
					bbs = arg0.bbs
				End If
			End Sub
		End Class

	End Class

End Namespace
