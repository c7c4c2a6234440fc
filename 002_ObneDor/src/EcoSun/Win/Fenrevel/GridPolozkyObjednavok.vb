' Shows order items (tPolOPF) in a read-only grid, filtered by the context the form was built
' with. The constructors store a card, catalog, organization, reserved flag or pulse flag, choose
' a layout code and create a unit of work. On Load, one filter is chosen by precedence
' (organization, then card, then catalog, then pulse, otherwise all order items) and wrapped in a
' server collection source bound to the grid panel. Escape closes the form except in the "POV"
' layout.
Option Compare Text
Imports System.Windows
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Namespace EcoSun.Win.Fenrevel
Public Class GridPolozkyObjednavok
    Inherits bXtraForm
    Dim karta As tKarta = Nothing
    Dim katalog As tKatalog = Nothing
    Dim organizacia As tOrganizacia = Nothing
    Dim rezervovane As Boolean
    Dim polozky As XPServerCollectionSourceSun
    Dim uow As UnitOfWorkEcoSun
    Dim pulz As Boolean

    ''' <summary>
    ''' General entry point for all order items: uses layout "POV" and shows the year selector.
    ''' Unlike the private constructor, it also sets AplikaciaData.
    ''' </summary>
    Sub New(lAppWin As AplikaciaWin)
        MyBase.New(lAppWin)

        ' Toto volanie je nevyhnutné pre Windows Form Designer.
        InitializeComponent()
        AplikaciaWin = lAppWin
        AplikaciaData = AplikaciaWin.AplikaciaData

        uow = New UnitOfWorkEcoSun(AplikaciaWin.AplikaciaData)
        UPanelGridPolObjednavok.DC_Postfix = "POV"
        TypLayout = "POV"
        UPanelGridPolObjednavok.RokVisible = True
    End Sub

    ''' <summary>
    ''' Shared by the three filtered constructors. "POR" is used for reserved items and "POK" for
    ''' contracted ones, and the grid is made non-editable.
    ''' </summary>
    Private Sub New(lRezervovane As Boolean, lAppWin As AplikaciaWin)
        MyBase.New(lAppWin)

        ' Toto volanie je nevyhnutné pre Windows Form Designer.
        InitializeComponent()
        rezervovane = lRezervovane
        AplikaciaWin = lAppWin
        uow = New UnitOfWorkEcoSun(AplikaciaWin.AplikaciaData)
        If rezervovane Then
            UPanelGridPolObjednavok.DC_Postfix = "POR"
            TypLayout = "POR"
        Else
            UPanelGridPolObjednavok.DC_Postfix = "POK"
            TypLayout = "POK"
        End If
        UPanelGridPolObjednavok.ZakazEdit = True
        UPanelGridPolObjednavok.SchovajToolbar(False)
    End Sub

    ''' <summary>
    ''' The pulse flag changes only the postfix to "PULZ", and TypLayout stays "POR" or "POK". Load
    ''' tests katalog before pulz, so the overdue filter applies only when lKatalog is Nothing.
    ''' </summary>
    Sub New(lKatalog As tKatalog, lRezervovane As Boolean, lAppWin As AplikaciaWin, Optional lpulz As Boolean = False)
        Me.New(lRezervovane, lAppWin)
        katalog = lKatalog
        pulz = lpulz
        If pulz Then UPanelGridPolObjednavok.DC_Postfix = "PULZ"
    End Sub

    Sub New(lKarta As tKarta, lRezervovane As Boolean, lAppWin As AplikaciaWin)
        Me.new(lRezervovane, lAppWin)
        karta = lKarta
    End Sub

    ''' <summary>
    ''' lKarta must not be Nothing when lOrganizacia is given, because Load reads karta.Katalog and
    ''' karta.Oid in that branch.
    ''' </summary>
    Sub New(lKarta As tKarta, lOrganizacia As tOrganizacia, lRezervovane As Boolean, lAppWin As AplikaciaWin)
        Me.new(lRezervovane, lAppWin)
        karta = lKarta
        organizacia = lOrganizacia
    End Sub


    Private Sub GridPolozkyObjednavok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the first matching context is used, so a form with an organization ignores the
        ' reserved flag. The parameters fill the "?" placeholders in order.
        If organizacia IsNot Nothing Then
            Text = String.Format("Nevybavené objednávky na {0} pre {1}", karta.Katalog.CisloNazov, organizacia.Nazov)
            ' Open items are those with PotrebneDodat > 0 or Objednane < 0. Items or document
            ' types flagged NerobitRezervaciuKontrahovane are excluded, and a null flag counts as
            ' not flagged.
            polozky = New XPServerCollectionSourceSun(uow, GetType(tPolOPF), CriteriaOperator.Parse("DokladODPFV is not null and DokladODPFV.OBJ AND (PotrebneDodat > 0 or Objednane<0) AND DokladOPF.Organizacia.Oid = ? AND SkladKarta.Oid = ? and (NerobitRezervaciuKontrahovane=? or IsNull(NerobitRezervaciuKontrahovane)) and (DokladODPFV.Typ.NerobitRezervaciuKontrahovane=? or IsNull(DokladODPFV.Typ.NerobitRezervaciuKontrahovane))", organizacia.Oid, karta.Oid, False, False), False)
        ElseIf karta IsNot Nothing Then
            ' Reserved items are matched through DokladODPFV, and contracted items through
            ' DokladOVPFD. The rest of the filter is the same in both cases.
            If rezervovane Then
                Text = "Rezervované položky"
                polozky = New XPServerCollectionSourceSun(uow, GetType(tPolOPF), CriteriaOperator.Parse("DokladODPFV is not null and DokladODPFV.OBJ AND (PotrebneDodat > 0 or Objednane<0) AND SkladKarta.Oid = ? and (NerobitRezervaciuKontrahovane=? or IsNull(NerobitRezervaciuKontrahovane)) and (DokladODPFV.Typ.NerobitRezervaciuKontrahovane=? or IsNull(DokladODPFV.Typ.NerobitRezervaciuKontrahovane))", karta.Oid, False, False), False)
            Else
                Text = "Kontrahované položky"
                polozky = New XPServerCollectionSourceSun(uow, GetType(tPolOPF), CriteriaOperator.Parse("DokladOVPFD is not null and DokladOVPFD.OBJ AND (PotrebneDodat > 0 or Objednane<0) AND SkladKarta.Oid = ? and (NerobitRezervaciuKontrahovane=? or IsNull(NerobitRezervaciuKontrahovane)) and (DokladOVPFD.Typ.NerobitRezervaciuKontrahovane=? or IsNull(DokladOVPFD.Typ.NerobitRezervaciuKontrahovane))", karta.Oid, False, False), False)
            End If
        ElseIf katalog IsNot Nothing Then
            ' Same pair of filters as the card branch, but matched on Katalog.Oid, so the list
            ' covers every card in the catalog.
            If rezervovane Then
                Text = "Rezervované položky"
                polozky = New XPServerCollectionSourceSun(uow, GetType(tPolOPF), CriteriaOperator.Parse("DokladODPFV is not null and DokladODPFV.OBJ AND (PotrebneDodat > 0 or Objednane<0) AND Katalog.Oid = ? and (NerobitRezervaciuKontrahovane=? or IsNull(NerobitRezervaciuKontrahovane)) and (DokladODPFV.Typ.NerobitRezervaciuKontrahovane=? or IsNull(DokladODPFV.Typ.NerobitRezervaciuKontrahovane))", katalog.Oid, False, False), False)
            Else
                Text = "Kontrahované položky"
                polozky = New XPServerCollectionSourceSun(uow, GetType(tPolOPF), CriteriaOperator.Parse("DokladOVPFD is not null and DokladOVPFD.OBJ AND (PotrebneDodat > 0 or Objednane<0) AND Katalog.Oid = ? and (NerobitRezervaciuKontrahovane=? or IsNull(NerobitRezervaciuKontrahovane)) and (DokladOVPFD.Typ.NerobitRezervaciuKontrahovane=? or IsNull(DokladOVPFD.Typ.NerobitRezervaciuKontrahovane))", katalog.Oid, False, False), False)
            End If
        ElseIf pulz Then
            Text = "Nevybavené položky OV po termíne"
            ' Excludes documents whose DatumExpedicie is unset (Date.MinValue) and keeps strictly
            ' earlier dates. With today's date, a document expedited yesterday that still has
            ' PotrebneDodat 1 is listed, while one due today is not.
            polozky = New XPServerCollectionSourceSun(uow, GetType(tPolOPF), CriteriaOperator.Parse("DokladOVPFD is not null  AND DokladOVPFD.DatumExpedicie <> ? AND DokladOVPFD.DatumExpedicie < ? AND PotrebneDodat > 0", Date.MinValue, Date.Today.Date), False)

        Else
            Text = "Položky objednávok"
            polozky = New XPServerCollectionSourceSun(uow, GetType(tPolOPF), CriteriaOperator.Parse("DokladOVPFD is not null OR DokladODPFV is not null"), False)
        End If
        ' Load runs after the constructors, so all context fields are already set here. ZakazEdit
        ' is set again after binding, which keeps the general "POV" view read-only too.
        UPanelGridPolObjednavok.InitAsParent(polozky, Nothing, AplikaciaWin, True, False)
        UPanelGridPolObjednavok.ZakazEdit = True
    End Sub

    Private Sub BSimpleButtonClose_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub GridPolozkyObjednavok_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        ' Under Option Compare Text this comparison ignores case. Only the public general
        ' constructor sets "POV", so Escape closes every filtered variant.
        If e.KeyCode = Keys.Escape AndAlso Not TypLayout = "POV" Then
            Me.Close()
        End If
    End Sub
End Class
End Namespace
