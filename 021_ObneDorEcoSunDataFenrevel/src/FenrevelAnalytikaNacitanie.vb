' These shared helpers control who may open the analytics snapshot and prepare the data reads
' behind it. Access checks combine user rights into a list of allowed balance codes, a yes/no
' gate, and a rights signature that is compared with the one stored in a loaded snapshot. For
' reading, each source is mapped to document types, and security-filtered XPView objects are built
' with properties added by Pole. Values are then read from view records with null-tolerant
' converters. The audit helpers decide whether logged order changes touch only known, non-excluded
' fields, and they hand number reconstruction to FenrevelAnalytikaHistorickeObjednavky.
Imports System.Globalization
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public NotInheritable Class FenrevelAnalytikaNacitanie
Private Const MaxPoloziek As Integer = 500000

''' <summary>
''' Returns signed codes: positive codes come from the receivables right and negative mirrors from
''' the payables right. A code is added when its agenda view right is anything but Zakaz. For
''' example, a user with receivables access who can only see PuDennik gets {6}.
''' </summary>
Public Shared Function PovoleneSaldoAgendy(ade As AplikaciaDataEcosun) As List(Of Integer)
Dim vypis As New List(Of Integer)
Dim pou As tUzivatel = ade.AktualnyUzivatel
If pou.Pristup("PristupPohladavky") = ePristup.Povolit Then
' Code 1 additionally requires the PristupFV right to be Povolit.
If pou.Pristup("PristupFV") = ePristup.Povolit AndAlso
pou.PristupAgendyCZV("OasisFaDlVE", eOpravnenieAgendaCo.Zobrazit, False) <> eOpravnenieAgendaUzivatel.Zakaz Then vypis.Add(1)
If pou.PristupAgendyCZV("PuDennik", eOpravnenieAgendaCo.Zobrazit, False) <> eOpravnenieAgendaUzivatel.Zakaz Then vypis.Add(6)
If pou.PristupAgendyCZV("OasisPredV", eOpravnenieAgendaCo.Zobrazit, False) <> eOpravnenieAgendaUzivatel.Zakaz Then vypis.Add(3)
End If
If pou.Pristup("PristupZavazky") = ePristup.Povolit Then
If pou.PristupAgendyCZV("OasisFaDlPE", eOpravnenieAgendaCo.Zobrazit, False) <> eOpravnenieAgendaUzivatel.Zakaz Then vypis.Add(-1)
If pou.PristupAgendyCZV("PuDennik", eOpravnenieAgendaCo.Zobrazit, False) <> eOpravnenieAgendaUzivatel.Zakaz Then vypis.Add(-6)
If pou.PristupAgendyCZV("OasisPredD", eOpravnenieAgendaCo.Zobrazit, False) <> eOpravnenieAgendaUzivatel.Zakaz Then vypis.Add(-3)
End If
Return vypis
End Function

Private Class AuditObjednavky
Public Property Datum As Date
Public Property Zmena As String
Public Property Polia As String
End Class

Private Class KartaHistorie
Public Property Karta As Guid
Public Property Katalog As Guid
Public Property Sklad As Guid
Public Property MJ As Guid
Public Property Sumarna As Boolean
End Class

Private Class OdvolavkaHistorie
Public Property Oid As Guid
Public Property Doklad As Guid
Public Property Ramcova As Guid
Public Property Karta As Guid
Public Property Datum As Date
Public Property DatumZmeny As Date
Public Property Prijem As Decimal
Public Property Vydaj As Decimal
End Class

''' <summary>
''' Years 1900 and earlier count as no date. For example, a stored 1900-01-01 gives Nothing. A valid
''' value is stripped to its date part.
''' </summary>
Private Shared Function PlatnyDatum(row As ViewRecord, meno As String) As Date?
If row(meno) IsNot Nothing AndAlso row(meno) IsNot DBNull.Value AndAlso CDate(row(meno)).Year > 1900 Then Return CDate(row(meno)).Date
Return Nothing
End Function

''' <summary>
''' Yields the member name and its display name, deduplicated, so a blank or identical display name
''' leaves one element.
''' </summary>
Private Shared Function NazvyPolia(uow As UnitOfWorkEcoSun, typ As Type, meno As String) As String()
Dim info As Metadata.XPMemberInfo = uow.GetClassInfo(typ).GetMember(meno)
Return {meno, If(String.IsNullOrWhiteSpace(info.DisplayName), meno, info.DisplayName)}.Distinct.ToArray
End Function

''' <summary>
''' Returns True only if every entry is a "Zmena" with a non-blank field list. Each non-empty line
''' must read "name: ..." with a name that is a member name or display name of typ and is not
''' excluded under either form. An empty list returns True.
''' </summary>
Private Shared Function JeCitatenyAudit(uow As UnitOfWorkEcoSun, typ As Type, zmeny As List(Of AuditObjednavky), ParamArray zakazane() As String) As Boolean
Dim polia As New HashSet(Of String)(uow.GetClassInfo(typ).Members.Cast(Of Metadata.XPMemberInfo).SelectMany(Function(m) New String() {m.Name, If(String.IsNullOrWhiteSpace(m.DisplayName), m.Name, m.DisplayName)}))
Dim vyluka As New HashSet(Of String)(zakazane.SelectMany(Function(z) NazvyPolia(uow, typ, z)))
For Each z In zmeny
If z.Zmena <> "Zmena" OrElse String.IsNullOrWhiteSpace(z.Polia) Then Return False
For Each riadok In z.Polia.Split(ControlChars.Lf)
Dim cast As String = riadok.Trim
If cast.Length = 0 Then Continue For
Dim dvojbodka As Integer = cast.IndexOf(": ", StringComparison.Ordinal)
If dvojbodka < 0 Then Return False
Dim meno As String = cast.Substring(0, dvojbodka)
If Not polia.Contains(meno) OrElse vyluka.Contains(meno) Then Return False
Next
Next
Return True
End Function

''' <summary>
''' A missing oid yields a new empty list that is not stored back into the dictionary.
''' </summary>
Private Shared Function ZmenyPreObjekt(audity As Dictionary(Of Guid, List(Of AuditObjednavky)), oid As Guid) As List(Of AuditObjednavky)
Return If(audity.ContainsKey(oid), audity(oid), New List(Of AuditObjednavky))
End Function

''' <summary>
''' A missing log date becomes Date.MinValue instead of failing.
''' </summary>
Private Shared Function DatumZmeny(r As ViewRecord) As Date
If r("LogDatumZmeny") Is Nothing OrElse r("LogDatumZmeny") Is DBNull.Value Then Return Date.MinValue
Return CDate(r("LogDatumZmeny"))
End Function

' Pokrytie je rovnaka zdielana ramec ako pri historickej snimke
Private Shared Function AuditPokryty(datumZmeny As Date, kuDnu As Date, zmeny As List(Of AuditObjednavky)) As Boolean
' Passes the date of the list's first entry, or Nothing when the list is empty.
Return FenrevelAnalytikaHistorickeObjednavky.AuditPokryvaZmenu(datumZmeny, kuDnu, If(zmeny.Count > 0, New Date?(zmeny(0).Datum), Nothing))
End Function

''' <summary>
''' The current value (null reads as 0) is given to CisloPredZmenami together with both name forms
''' of the tPolOPF member and each change's field text.
''' </summary>
Private Shared Function ObnovCislo(uow As UnitOfWorkEcoSun, r As ViewRecord, meno As String, zmeny As List(Of AuditObjednavky)) As Decimal?
Dim hodnota As Decimal = DecimalPole(r, meno)
Return FenrevelAnalytikaHistorickeObjednavky.CisloPredZmenami(hodnota, NazvyPolia(uow, GetType(tPolOPF), meno), zmeny.Select(Function(z) z.Polia))
End Function

Private Sub New()
End Sub

''' <summary>
''' All checks must hold, including developer mode, so outside that mode nobody has access.
''' </summary>
Public Shared Function MaPristup(ade As AplikaciaDataEcosun) As Boolean
Return Systemove.VyvojarskyMod AndAlso ade IsNot Nothing AndAlso ade.AktualnyUzivatel IsNot Nothing AndAlso
ade.AktualnyUzivatel.Pristup("OPR_EkonomPrehlady") = ePristup.Povolit AndAlso
ade.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Povolit
End Function

''' <summary>
''' Builds 20 parts in a fixed order: the user Oid, PristupFV, 10 agenda rights, the two balance
''' rights and 6 more agenda rights. They are joined with 19 pipes. A stored signature matches only
''' if every right and the order are unchanged.
''' </summary>
Public Shared Function PodpisPrav(ade As AplikaciaDataEcosun) As String
If ade Is Nothing OrElse ade.AktualnyUzivatel Is Nothing Then Return String.Empty
Dim pou As tUzivatel = ade.AktualnyUzivatel
Dim casti As New List(Of String) From {pou.Oid.ToString, CInt(pou.Pristup("PristupFV")).ToString}
For Each agenda As String In {"OasisFaDlVE", "OasisFaDlPE", "OasisPI", "OasisVI", "OasisPdfOD", "OasisPdfOV", "OasisCenPon", "OasisCenDop", "ShopPredaj", "PuDennik"}
casti.Add(CInt(pou.PristupAgendyCZV(agenda, eOpravnenieAgendaCo.Zobrazit, False)).ToString)
Next
casti.Add(CInt(pou.Pristup("PristupPohladavky")).ToString)
casti.Add(CInt(pou.Pristup("PristupZavazky")).ToString)
For Each agenda As String In {"PuBankoveVypisy", "PuPokladnicneDoklady", "OasisPredV", "OasisPredD", "Zákazky", "Reklamácie"}
casti.Add(CInt(pou.PristupAgendyCZV(agenda, eOpravnenieAgendaCo.Zobrazit, False)).ToString)
Next
Return String.Join("|", casti)
End Function

''' <summary>
''' A snapshot with sales data also needs PristupFV, and one with accounting data needs PuDennik
''' visible. An empty stored signature is accepted; otherwise it must equal the current user's
''' signature.
''' </summary>
Public Shared Function MaPristupSnimke(ade As AplikaciaDataEcosun, data As FenrevelAnalytikaData) As Boolean
If Not MaPristup(ade) OrElse data Is Nothing Then Return False
If data.NacitaneZdroje.Contains(FenrevelAnalytikaZdroj.Predaj) AndAlso ade.AktualnyUzivatel.Pristup("PristupFV") <> ePristup.Povolit Then Return False
If data.NacitaneZdroje.Contains(FenrevelAnalytikaZdroj.Uctovnictvo) AndAlso
ade.AktualnyUzivatel.PristupAgendyCZV("PuDennik", eOpravnenieAgendaCo.Zobrazit, False) = eOpravnenieAgendaUzivatel.Zakaz Then Return False
Return String.IsNullOrEmpty(data.PodpisPrav) OrElse data.PodpisPrav = PodpisPrav(ade)
End Function

' Typy dokladov podla zdroja
Private Shared Function Typy(zdroj As FenrevelAnalytikaZdroj) As Type()
' Peniaze maps to no document types at all, and any source not listed falls back to the four
' invoice types.
Select Case zdroj
Case FenrevelAnalytikaZdroj.Predaj : Return {GetType(tDokladVE)}
Case FenrevelAnalytikaZdroj.Nakup, FenrevelAnalytikaZdroj.PrijmyExterne : Return {GetType(tDokladPE)}
Case FenrevelAnalytikaZdroj.VlastnaVyroba : Return {GetType(tDokladPI)}
Case FenrevelAnalytikaZdroj.ObjednavkyPrijate : Return {GetType(OrderDocument)}
Case FenrevelAnalytikaZdroj.ObjednavkyVystavene : Return {GetType(tDokladOVPFD)}
Case FenrevelAnalytikaZdroj.CenovePonuky : Return {GetType(tDokladCP)}
Case FenrevelAnalytikaZdroj.CenoveDopyty : Return {GetType(tDokladCD)}
Case FenrevelAnalytikaZdroj.Shop : Return {GetType(tParagon)}
Case FenrevelAnalytikaZdroj.Peniaze : Return New Type() {}
Case Else : Return {GetType(tDokladPE), GetType(tDokladVE), GetType(tDokladPI), GetType(tDokladVI)}
End Select
End Function

Private Shared Function View(uow As UnitOfWorkEcoSun, typ As Type, criteria As CriteriaOperator) As XPView
' The temporary collection only serves to obtain the security criteria merged with the caller's
' criteria. It is disposed before the view is used.
Using col As New XPCollectionSun(uow, typ, False)
Dim securityCriteria As CriteriaOperator = GlobalData.GetSecurityCriteria(col, criteria)
Return New XPView(uow, typ) With {.Criteria = securityCriteria}
End Using
End Function

Private Shared Sub Pole(view As XPView, meno As String, Optional vyraz As String = Nothing)
' When no expression is given, the property name itself is used as the expression.
view.Properties.Add(New ViewProperty(meno, SortDirection.None, If(vyraz, meno), False, True))
End Sub

Private Shared Function SpojVazby(povodne As String, nove As String) As String
' Merges two "; "-separated lists, dropping empty items and duplicates in first-seen order, and
' treats Nothing as empty. For example, "A; B" plus "B; C" gives "A; B; C".
Return String.Join("; ", (If(povodne, String.Empty) & "; " & If(nove, String.Empty)).Split(New String() {"; "}, StringSplitOptions.RemoveEmptyEntries).Distinct)
End Function

Public Shared Function ProduktKluc(kod As String, nazov As String, mj As String, Optional katalogOid As Guid = Nothing) As String
' A catalog Oid takes priority over the code and name. The unit is appended in every case.
If katalogOid <> Guid.Empty Then Return "katalog|" & katalogOid.ToString & "|" & mj
' A blank code falls back to the name. For example, code "", name "N" and unit "ks" give
' "bez-kodu|N|ks".
Return (If(String.IsNullOrWhiteSpace(kod), "bez-kodu|" & nazov, kod)) & "|" & mj
End Function

Private Shared Function ReadString(v As ViewRecord, meno As String) As String
' Nothing and DBNull both become an empty string through Convert.ToString.
Return Convert.ToString(v(meno), CultureInfo.CurrentCulture)
End Function

Private Shared Function DecimalPole(v As ViewRecord, meno As String) As Decimal
If v(meno) Is Nothing OrElse v(meno) Is DBNull.Value Then Return 0
' Invariant culture keeps the conversion of string-typed values independent of the user's locale.
Return Convert.ToDecimal(v(meno), CultureInfo.InvariantCulture)
End Function

Private Shared Function ReadBool(v As ViewRecord, meno As String) As Boolean
' Nothing or DBNull reads as False.
Return v(meno) IsNot Nothing AndAlso v(meno) IsNot DBNull.Value AndAlso Convert.ToBoolean(v(meno), CultureInfo.InvariantCulture)
End Function

Private Shared Function ReadGuid(v As ViewRecord, meno As String) As Guid
If v(meno) Is Nothing OrElse v(meno) Is DBNull.Value Then Return Guid.Empty
' DirectCast needs a boxed Guid; any other stored type throws InvalidCastException.
Return DirectCast(v(meno), Guid)
End Function

End Class
