' Lists shop documents flagged FA, DL or both, narrowed by the user's FA/DL choice, and builds the
' choices for two checked combos from them. NastavZoznamPrevadzok also applies the organizations
' checked in the organization combo, then fills the premises combo with the delivery premises of
' the matching documents. DajZoznamOrganizacii returns the organizations of the documents that
' match the FA/DL choice. Both methods read VlastnyEditObject.VyberFADL and query through lUow, so
' both must be set before either is called. The nested settings class holds that choice, and the
' enum lists its options.
Imports System.ComponentModel
Imports DevExpress.Data.Utils
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Fenrevel.Enums
Imports ObneDor.EcoSun.Win.fenrevel
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakZoznamPohybovFADL
    Inherits TlacakEcoSun


    Private Sub NastavZoznamPrevadzok()

        Dim qrDoklady As IQueryable(Of tDokladVE)
        qrDoklady = New DevExpress.Xpo.XPQuery(Of tDokladVE)(lUow) _
            .Where(Function(d) ((CType(d, tDokladFS).FA = True) OrElse (CType(d, tDokladFS).DL = True)) _
                       AndAlso (CType(d, tDokladFenrevelShop).Tpoh = eTpoh.SHOP))
        ' FADL matches no case, so the base filter alone applies; with FA selected, a document
        ' flagged only DL is dropped.
        Select Case VlastnyEditObject.VyberFADL
            Case eVyberFADL.FA
                qrDoklady = qrDoklady.Where(Function(d) CType(d, tDokladFS).FA = True)
            Case eVyberFADL.DL
                qrDoklady = qrDoklady.Where(Function(d) CType(d, tDokladFS).DL = True)
        End Select
        Dim vybraneOrganizacie = CheckedComboEditOrganizacie.Properties.Items.GetCheckedValues
        ' With no organization checked, no organization filter is applied, rather than returning
        ' no premises.
        If vybraneOrganizacie.Count > 0 Then
            qrDoklady = qrDoklady.Where(Function(d) vybraneOrganizacie.Contains(CType(d, tDokladFenrevelShop).Organizacia))
        End If

        ' Documents without a delivery address or premises are skipped so the Select never reads
        ' through Nothing; Distinct keeps premises shared by several documents only once before
        ' sorting by name.
        Dim qrPDorucenia As List(Of tPrevadzka) = qrDoklady.Where(Function(d) (d.AdresaDorucenia IsNot Nothing) AndAlso (d.AdresaDorucenia.Prevadzka IsNot Nothing)) _
                .Select(Function(d) d.AdresaDorucenia.Prevadzka).Distinct.
                OrderBy(Function(p) p.Nazov).ToList


        ' When the premises name is blank, the caption falls back to the full postal address, and
        ' it is Nothing if there is no postal address.
        Dim agrItems = qrPDorucenia.Select(Function(p) New CheckedListBoxItem(p, If(String.IsNullOrWhiteSpace(p.Nazov), p.PostovaAdresa?.CelaAdresa, p.Nazov))).ToArray

        ' Clearing EditValue before swapping the data source drops checks that may point at
        ' premises missing from the new list.
        CheckedComboEditPrevadzky.EditValue = Nothing
        CheckedComboEditPrevadzky.Properties.DataSource = agrItems

    End Sub

    Private Function DajZoznamOrganizacii() As List(Of tOrganizacia)


        Dim qrDoklady As List(Of tDokladVE)
        ' Unlike the premises query, this one is turned into a list at once, so the FA/DL
        ' narrowing below runs in memory.
        qrDoklady = New DevExpress.Xpo.XPQuery(Of tDokladVE)(lUow) _
                        .Where(Function(d) ((CType(d, tDokladFS).FA = True) OrElse (CType(d, tDokladFS).DL = True)) _
                                   AndAlso (CType(d, tDokladFenrevelShop).Tpoh = eTpoh.SHOP)).ToList
        Select Case VlastnyEditObject.VyberFADL
            Case eVyberFADL.FA
                qrDoklady = qrDoklady.Where(Function(d) CType(d, tDokladFS).FA).ToList
            Case eVyberFADL.DL
                qrDoklady = qrDoklady.Where(Function(d) CType(d, tDokladFS).DL).ToList
        End Select

        ' Distinct removes repeated organizations when several documents share one.
        Dim qrOrganizacia As List(Of tOrganizacia) = qrDoklady _
            .Select(Function(d) CType(d, tDokladFenrevelShop).Organizacia) _
            .Distinct _
            .ToList
        Return qrOrganizacia
    End Function

    Public Class NastavenieTlaceZoznamPohybovFADL

        Private _vyberFADL As eVyberFADL
        Private _nezobrazovatDokladyZeKasy As Boolean

        Public Property VyberFADL As eVyberFADL
            Get
                Return _vyberFADL
            End Get
            Set(value As eVyberFADL)
                _vyberFADL = value
            End Set
        End Property

        Public Property NezobrazovatDokladyZeKasy As Boolean
            Get
                Return _nezobrazovatDokladyZeKasy
            End Get
            Set(value As Boolean)
                _nezobrazovatDokladyZeKasy = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Each member carries a Description text: FA is 0, DL is 1, FADL is 2.
    ''' </summary>
    Public Enum eVyberFADL As Integer
        <Description("FA")>
        FA = 0
        <Description("DL")>
        DL = 1
        <Description("FA a DL")>
        FADL = 2
    End Enum

End Class
End Namespace
