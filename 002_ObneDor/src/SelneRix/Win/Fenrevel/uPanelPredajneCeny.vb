' Opens a price history window, recalculates and refreshes per-level "Prirazka" values for an
' edited item. The item is either a catalog object or a card whose catalog is used. The edit
' form's object, oEditObjectKatalog, lSomKatalog and JeSkladNeviazany together decide which object
' is read and written. Eight buttons and eight calculator editors each carry a level number in
' their Tag, which keys member names and refreshes. Disposal drops the held form, catalog object
' and settings.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports ObneDor.SelneRix.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelPredajneCeny
    Inherits ObneDor.Fw.Win.bXtraUserControl


    ''' <summary>
    ''' Builds the selection parameters from the current catalog, the edited card, the mode flags
    ''' and settings, then shows a new GridHistoriaCeny window for the given price level.
    ''' </summary>
    Private Sub DajHistoriuCeny(ByVal eCenoveHladiny As ObneDor.EcoSun.Data.eCenoveHladiny)
        Dim lParVyberu As New GridHistoriaCeny.ParamVyberuCeny
        ' For a tKartaSkladova, the history uses the card's catalog; otherwise oEditObjectKatalog
        ' itself must be a tKatalog.
        If TypeOf oEditObjectKatalog Is tKartaSkladova Then
            lParVyberu.oEditObjectKatalog = CType(oEditObjectKatalog, tKarta).Katalog
        Else
            lParVyberu.oEditObjectKatalog = CType(oEditObjectKatalog, tKatalog)
        End If
        lParVyberu.oEditObjectKarta = DirectCast(ofrmEditDetail.EditObject, XpoSelneRix)
        lParVyberu.lSomKatalog = lSomKatalog
        lParVyberu.leCenoveHladiny = eCenoveHladiny
        lParVyberu.lNeviazany = JeSkladNeviazany
        lParVyberu.NastaveniaOasis = NastaveniaOasis
        Dim lGridHistoriaCeny As New GridHistoriaCeny(ofrmEditDetail.AplikaciaWin, lParVyberu)
        lGridHistoriaCeny.Show()
    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonHistoria.Click
        ' Level 0 is passed here, unlike the Tag-driven handlers that pass levels 1 to 8.
        DajHistoriuCeny(0)
    End Sub

    Private Sub BCheckButtonHistCeny1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sender.tag IsNot Nothing Then
            ' The Tag is passed late-bound as the level; a sender without a Tag opens nothing.
            DajHistoriuCeny(sender.tag)
        End If
    End Sub

    Private Sub BCheckButtonPresunCenu1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckButtonPresunCenu1.Click, BCheckButtonPresunCenu2.Click, BCheckButtonPresunCenu3.Click, BCheckButtonPresunCenu4.Click, BCheckButtonPresunCenu5.Click, BCheckButtonPresunCenu6.Click, BCheckButtonPresunCenu7.Click, BCheckButtonPresunCenu8.Click
        Dim lStrTAG As String = CType(sender, ObneDor.Fw.Win.bSimpleButton).Tag.ToString
        If lStrTAG Is Nothing Then Exit Sub

        ' The member name is built from the Tag and mode, e.g. Tag "3" with an unbound warehouse
        ' gives "Prirazka3Neviazana", otherwise "Prirazka3".
        Dim lStrNeviazany As String = IIf(JeSkladNeviazany, "Neviazana", "").ToString
        Dim lStrPrirazka As String = "Prirazka" & lStrTAG & lStrNeviazany

        Dim lKarta As ObneDor.Fw.Data.XPObjectObneDor = Me.GetLKarta
        Dim lPRiazkaKarta As Decimal = lKarta.GetMemberValue(lStrPrirazka)
        ' A zero stored value is first filled from DajAktualnuPrirazku and written back under the
        ' same member name before recalculation.
        If lPRiazkaKarta = 0 Then
            Me.oKatalog.DajAktualnuPrirazku(lStrTAG, 0, lPRiazkaKarta, Me.GetLKarta)
            lKarta.SetMemberValue(lStrPrirazka, lPRiazkaKarta)
        End If

        tKatalog.PrepocitajPrirazku(lKarta, lStrTAG, JeSkladNeviazany, NastaveniaOasis, CType(999, ObneDor.Fw.Data.eZaokruhlenie))

        Me.RefreshCien(lStrTAG, False)
    End Sub

    ''' <summary>
    ''' Picks the object whose "Prirazka" members are edited: the catalog object in catalog mode,
    ''' the card itself for an unbound warehouse, otherwise the card's catalog.
    ''' </summary>
    Private ReadOnly Property GetLKarta As ObneDor.Fw.Data.XPObjectObneDor
        Get
            Dim lKarta As ObneDor.Fw.Data.XPObjectObneDor
            If Me.lSomKatalog Then
                lKarta = Me.oEditObjectKatalog
            Else
                If JeSkladNeviazany Then
                    lKarta = DirectCast(Me.ofrmEditDetail.EditObject, tKarta)
                Else
                    lKarta = DirectCast(Me.ofrmEditDetail.EditObject, tKarta).Katalog
                End If
            End If
            Return lKarta
        End Get
    End Property

    ''' <summary>
    ''' Unlike GetLKarta, this always resolves to a catalog, ignoring JeSkladNeviazany.
    ''' </summary>
    Private ReadOnly Property GetLKatalog As tKatalog
        Get
            Dim lKatalog As tKatalog
            If Me.lSomKatalog Then
                lKatalog = Me.oEditObjectKatalog
            Else
                lKatalog = DirectCast(Me.ofrmEditDetail.EditObject, tKarta).Katalog
            End If
            Return lKatalog
        End Get
    End Property


    Private Sub BCalcEditPrirazka1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCalcEditPrirazka1.Validated, BCalcEditPrirazka2.Validated, BCalcEditPrirazka3.Validated, BCalcEditPrirazka4.Validated, BCalcEditPrirazka5.Validated, BCalcEditPrirazka6.Validated, BCalcEditPrirazka7.Validated, BCalcEditPrirazka8.Validated
        ' Skips refreshes raised while the uzNastartoval flag is not set.
        If Not uzNastartoval Then Exit Sub
        If sender.tag IsNot Nothing Then
            RefreshCien(sender.tag.ToString, False)
        End If
    End Sub

    Private Sub BSimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton2.Click
        ' Recalculates all eight levels in turn, matching the eight Tag-numbered buttons, then
        ' refreshes starting from level "1".
        For lInt As Integer = 1 To 8
            tKatalog.PrepocitajPrirazku(Me.GetLKarta, lInt.ToString, JeSkladNeviazany, NastaveniaOasis, CType(999, ObneDor.Fw.Data.eZaokruhlenie))
        Next

        Me.RefreshCien("1", False)
    End Sub

    Private Sub SimpleLabelItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DajHistoriuCeny(0)
    End Sub

    ''' <summary>
    ''' Clears the references held to the edit form, catalog object and settings when the panel is
    ''' disposed.
    ''' </summary>
    Private Sub uPanelPredajneCeny_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Me.ofrmEditDetail = Nothing
        Me.oEditObjectKatalog = Nothing
        Me.NastaveniaOasis = Nothing
    End Sub
End Class
End Namespace
