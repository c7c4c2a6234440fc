' A toolbar combo lets the user pick an item from a list and turns that choice into a grid filter.
' NaplnZoznam fills the combo from uPanelGridKarta.DajZoznamSkladov, sometimes adding one extra
' item for the owning GridKarta. NastavCriteria then turns the chosen key into CriteriaVyber,
' writes the matching flags into the shared CenyNaKarte object and raises ZmenaSkladu. SkladItem
' is the combo entry type, and the cast in NastavCriteria relies on that. OdkladaciObjektKariet
' only holds display and price settings, with no logic of its own.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

    Public Class VyberSkladuToolbarHelper
        Inherits ToolbarComboHelper

        ''' <summary>
        ''' Shared with the caller. Each selection overwrites SkladNeviazany and VsetkySklady here,
        ''' and NaplnZoznam passes ZakazZmenySkladu to the list query whenever this object is not
        ''' Nothing.
        ''' </summary>
        Private parametreCeny As CenyNaKarte
        Public Event ZmenaSkladu(SkladOid As Guid)

        Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem, lParametreCeny As CenyNaKarte)
            MyBase.New(lPanel, lBarEditItemVyber)
            VyvolajUplatnitCriteriaPrePrazdnuHodnotu = True
            parametreCeny = lParametreCeny
        End Sub

        ''' <summary>
        ''' Picks one of three cases by key. Guid.Empty removes the filter. The fixed GUID combines
        ''' one equality per listed item. Any other key filters on that single Oid.
        ''' </summary>
        Public Overrides Sub NastavCriteria(lToolbarComboItem As ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)
            CriteriaVyber = Nothing
            If CType(lToolbarComboItem.Kluc, Guid) = Guid.Empty Then
                CriteriaVyber = Nothing
                parametreCeny.SkladNeviazany = False
                parametreCeny.VsetkySklady = True
            ElseIf CType(lToolbarComboItem.Kluc, Guid) = Guid.Parse("596e38f6-d9d4-442e-84d7-98a331708606") Then
                ' This list is always fetched with False, not ZakazZmenySkladu, so it can contain
                ' items the combo itself does not show.
                Dim l = uPanelGridKarta.DajZoznamSkladov(Nothing, Panel.Uow, False, eAplikaciaTyp.ecoSun)
                For Each item In l
                    If DirectCast(Panel, uPanelGridKarta).RezimAplikacia = eAplikaciaTyp.Pozemok Then
                        ' CriteriaOperator.Or skips a Nothing operand, so the first pass yields
                        ' just one equality. For example, items with Cislo "01" and "02" end as
                        ' Sklad.Cislo = '01' Or Sklad.Cislo = '02'. Pozemok mode matches on Cislo,
                        ' every other mode on Oid.
                        CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Or(CriteriaVyber, CriteriaOperator.Parse($"Sklad.Cislo = ?", item.Cislo))
                    Else
                        CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Or(CriteriaVyber, CriteriaOperator.Parse($"Sklad.Oid = ?", item.Oid))
                    End If
                Next
                parametreCeny.SkladNeviazany = False
                parametreCeny.VsetkySklady = True
            Else
                CriteriaVyber = CriteriaOperator.Parse("Sklad.Oid = ?", lToolbarComboItem.Kluc)
                ' The DirectCast only succeeds for entries built as SkladItem in NaplnZoznam.
                parametreCeny.SkladNeviazany = DirectCast(lToolbarComboItem, SkladItem).Neviazany
                parametreCeny.VsetkySklady = False
            End If
            ' Raised in every case with the raw key, so handlers also receive Guid.Empty and the
            ' fixed GUID.
            RaiseEvent ZmenaSkladu(CType(lToolbarComboItem.Kluc, Guid))
        End Sub

        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim zoznamSkladov As List(Of ListSklad)
            If parametreCeny Is Nothing Then
                zoznamSkladov = uPanelGridKarta.DajZoznamSkladov(Nothing, Panel.Uow, False, eAplikaciaTyp.ecoSun)
            Else
                zoznamSkladov = uPanelGridKarta.DajZoznamSkladov(Nothing, Panel.Uow, parametreCeny?.ZakazZmenySkladu, eAplikaciaTyp.ecoSun)
            End If
            ' When the form is a GridKarta whose ParentDoklad type has JeInternaObj, the form's
            ' SkladGuid item is added if the query left it out. This keeps the list able to show
            ' that item.
            If TypeOf Panel.FindForm() Is GridKarta Then
                Dim gk As GridKarta = CType(Panel.FindForm(), GridKarta)
                If gk?.ParentDoklad IsNot Nothing AndAlso gk.ParentDoklad.Typ.JeInternaObj Then
                    Dim skladGuid As Guid = gk.SkladGuid
                    If Not zoznamSkladov.Exists(Function(x) x.Oid = skladGuid) Then
                        ' If no row has this Oid, FirstOrDefault gives Nothing and the list stays
                        ' unchanged.
                        Dim storageObj = (From s In Panel.Uow.Query(Of tSklad)() Where s.Oid = skladGuid Select s).FirstOrDefault
                        If storageObj IsNot Nothing Then
                            Dim newSkaldItem = New ListSklad
                            newSkaldItem.Oid = storageObj.Oid
                            newSkaldItem.Cislo = storageObj.Cislo
                            newSkaldItem.Nazov = storageObj.Nazov
                            newSkaldItem.Neviazany = storageObj.Neviazany
                            zoznamSkladov.Add(newSkaldItem)
                            ' The list is re-sorted because the added item was appended at the
                            ' end. Cislo is a String, so "10" sorts before "9".
                            zoznamSkladov = zoznamSkladov.OrderBy(Function(x) x.Cislo).ToList
                        End If
                    End If
                End If
            End If
            For Each item In zoznamSkladov
                Dim itemSkladu = New SkladItem
                itemSkladu.Kluc = item.Oid
                itemSkladu.Oid = item.Oid
                itemSkladu.Cislo = item.Cislo
                itemSkladu.Nazov = item.Nazov
                itemSkladu.Neviazany = item.Neviazany
                itemSkladu.Vsetky = item.Vsetky
                Zoznam.Add(itemSkladu.Kluc, itemSkladu)
            Next
        End Sub

        ''' <summary>
        ''' Returns the selected entry. If VybranyKluc is not in Zoznam, it falls back to the
        ''' Guid.Empty entry, and returns Nothing when that entry is missing too.
        ''' </summary>
        Public Function GetVybranySklad() As SkladItem
            If Zoznam.ContainsKey(VybranyKluc) Then
                Return CType(Zoznam.Item(VybranyKluc), SkladItem)
            Else
                If Zoznam.ContainsKey(Guid.Empty) Then
                    Return CType(Zoznam.Item(Guid.Empty), SkladItem)
                Else
                    Return Nothing
                End If
            End If
        End Function

        ''' <summary>
        ''' A key the combo cannot show leaves EditValue Nothing. The helper then resets to
        ''' Guid.Empty, so the filter is cleared rather than left on an invisible item.
        ''' </summary>
        Public Sub NastavVybranySklad(lSkladOid As Guid)
            VybranyKluc = lSkladOid
            UplatniCriteria(VybranyKluc)
            If BarEditItemVyber.EditValue Is Nothing Then
                VybranyKluc = Guid.Empty
                UplatniCriteria(VybranyKluc)
            End If
        End Sub
    End Class

    Public Class SkladItem : Inherits ToolbarComboItem
        Public Oid As Guid
        Public Cislo As String
        Public Nazov As String
        Public Neviazany As Boolean
        Public Vsetky As Boolean

        ''' <summary>
        ''' The combo shows number and name joined by one space, for example "01 Main".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Cislo & " " & Nazov
        End Function
    End Class


    ''' <summary>
    ''' A plain settings holder whose properties only read and write their backing fields.
    ''' </summary>
    Public Class OdkladaciObjektKariet
        Inherits VyberSkladuHelper

        Private _typCenyZobr As Integer
        Private _obrazkyZapnute As Boolean
        Private _CenaVypocet As Integer
        Private _sDph As Boolean
        Private _lDatum As Date
        Private _zaAktDatum As Boolean

        Public Property ObrazkyZapnute As Boolean
            Get
                Return _obrazkyZapnute
            End Get
            Set(value As Boolean)
                _obrazkyZapnute = value
            End Set
        End Property

        Public Property typCenyZobr() As Integer
            Get
                Return _typCenyZobr
            End Get
            Set(ByVal value As Integer)
                _typCenyZobr = value
            End Set
        End Property

        Public Property CenaVypocet() As Integer
            Get
                Return _CenaVypocet
            End Get
            Set(ByVal value As Integer)
                _CenaVypocet = value
            End Set
        End Property

        Public Property sDph() As Boolean
            Get
                Return _sDph
            End Get
            Set(ByVal value As Boolean)
                _sDph = value
            End Set
        End Property

        Public Property lZaDatum() As Date
            Get
                Return _lDatum
            End Get
            Set(ByVal value As Date)
                _lDatum = value
            End Set
        End Property

        Public Property zaAktDatum() As Boolean
            Get
                Return _zaAktDatum
            End Get
            Set(ByVal value As Boolean)
                _zaAktDatum = value
            End Set
        End Property

        Public Sub New()

        End Sub

    End Class

End Namespace
