' Shows a read-only grid of tPolFS items whose packaging item's stock-card catalog entry is
' flagged as a deposit single-use package, read through a server-mode collection on the form's own
' unit of work. The constructors pick a layout code (POV, POR or POK) and store the card, catalog
' or organization passed in. On Load the fixed criterion goes to both the collection and the
' panel, the panel is initialised, and the document-type selector gets a default criterion built
' from its items. Escape closes the form except in the POV layout.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridZalohovaneJednorazoveObaly
    Inherits ObneDor.Fw.Win.bXtraForm

    Sub New(ByVal lAppWin As AplikaciaWin)
        MyBase.New(lAppWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        AplikaciaWin = lAppWin
        AplikaciaData = AplikaciaWin.AplikaciaData
        uow = New UnitOfWorkEcoSun(AplikaciaWin.AplikaciaData)
        Me.UPanelGridPol.DC_Postfix = "POV"
        Me.TypLayout = "POV"
        Me.UPanelGridPol.RokVisible = True
    End Sub

    ''' <summary>
    ''' Shared by the public overloads. The reserved flag selects layout and postfix POR (True) or
    ''' POK (False), and editing is turned off.
    ''' </summary>
    Private Sub New(ByVal lRezervovane As Boolean, ByVal lAppWin As AplikaciaWin)
        MyBase.New(lAppWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.rezervovane = lRezervovane
        Me.AplikaciaWin = lAppWin
        Me.uow = New UnitOfWorkEcoSun(AplikaciaWin.AplikaciaData)
        If Me.rezervovane Then
            Me.UPanelGridPol.DC_Postfix = "POR"
            Me.TypLayout = "POR"
        Else
            Me.UPanelGridPol.DC_Postfix = "POK"
            Me.TypLayout = "POK"
        End If
        Me.UPanelGridPol.ZakazEdit = True
        Me.UPanelGridPol.SchovajToolbar(False)
    End Sub

    Public Sub New(ByVal lKatalog As EcoSun.Data.tKatalog, ByVal lRezervovane As Boolean, ByVal lAppWin As AplikaciaWin, Optional ByVal lpulz As Boolean = False)

        Me.New(lRezervovane, lAppWin)
        katalog = lKatalog
        pulz = lpulz
        ' The PULZ postfix set here is replaced again in Load.
        If pulz Then
            Me.UPanelGridPol.DC_Postfix = "PULZ"
        End If
    End Sub
    Public Sub New(ByVal lKarta As EcoSun.Data.tKarta, ByVal lRezervovane As Boolean, ByVal lAppWin As AplikaciaWin)
        Me.New(lRezervovane, lAppWin)
        karta = lKarta
    End Sub

    Public Sub New(ByVal lKarta As EcoSun.Data.tKarta, ByVal lOrganizacia As tOrganizacia, ByVal lRezervovane As Boolean, ByVal lAppWin As AplikaciaWin)
        Me.New(lRezervovane, lAppWin)
        karta = lKarta
        organizacia = lOrganizacia
    End Sub

    Private Sub GridPolozky_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim mFixCriteria As CriteriaOperator

        ' Rows without a packaging item are excluded first, so the path through SkladKarta.Katalog
        ' is only evaluated for rows that have one.
        mFixCriteria = CriteriaOperator.Parse("[ObalPolozka] Is Not Null And [ObalPolozka.SkladKarta.Katalog.ZalohovanyJednorazovyObal] = True")

        Me.Text = "Zálohované jednorazové obaly"
        Me.polozky = New XPServerCollectionSourceSun(Me.uow, GetType(tPolFS), mFixCriteria, False)
        Me.UPanelGridPol.FixCriteria = mFixCriteria
        ' Replaces whatever postfix a constructor chose, so every instance loads with this same
        ' postfix.
        Me.UPanelGridPol.DC_Postfix = "ZalohovaneJednorazoveObaly"
        Me.UPanelGridPol.InitAsParent(Me.polozky, Nothing, Me.AplikaciaWin, True, False)
        ' The DirectCast needs the panel to be a uPanelGridPolFS, otherwise Load throws
        ' InvalidCastException.
        With DirectCast(Me.UPanelGridPol, uPanelGridPolFS).VyberAgendy


#Region "Filter podla typu dokladu"
            Dim mItemCollection = .RepositoryItemComboBoxVyber.Items
            .defaultCriteria = Nothing
            ' Joins one Tpoh condition per selector item with OR. For example, an FV item and one
            ' other item give Tpoh = PriameFaktury Or Tpoh = OdberatelskeFaktury.
            For Each bItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem In mItemCollection

                Dim mTypPokladnice As EcoSun.Data.eTpoh
                ' Option Compare Text makes this match "fv" as well, and any other tag maps to
                ' OdberatelskeFaktury.
                If CStr(bItem.Tag) = "FV" Then
                    mTypPokladnice = EcoSun.Data.eTpoh.PriameFaktury
                Else
                    mTypPokladnice = EcoSun.Data.eTpoh.OdberatelskeFaktury
                End If
                .defaultCriteria = CriteriaOperator.Or(.defaultCriteria, CriteriaOperator.Parse("DokladFS.Tpoh = ?", mTypPokladnice))

            Next
            ' With no items the criterion stays Nothing. Using 1 = 0 then matches no rows rather
            ' than leaving the list unfiltered.
            If .defaultCriteria Is Nothing Then .defaultCriteria = CriteriaOperator.Parse("1 = 0")
            .ReloadVelkostDropDownListu()
            .UplatniCriteriaPodlaEditValue()
#End Region
        End With
        Me.UPanelGridPol.ZakazEdit = True
    End Sub

    Private Sub BSimpleButtonClose_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the POV layout from the single-argument constructor ignores Escape, and under Option
    ''' Compare Text the check is case-insensitive.
    ''' </summary>
    Private Sub GridPolozkyObjednavok_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If Me.TypLayout = "POV" Then
            Return
        End If
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

#Region "Declarations"
    Private karta As tKarta = Nothing
    Private katalog As tKatalog = Nothing
    Private organizacia As tOrganizacia = Nothing
    Private rezervovane As Boolean
    Private polozky As XPServerCollectionSourceSun
    Private uow As UnitOfWorkEcoSun
    Private pulz As Boolean

#End Region

End Class
End Namespace
