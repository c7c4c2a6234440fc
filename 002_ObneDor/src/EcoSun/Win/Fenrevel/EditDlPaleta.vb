' Edit form for a tDlPaleta that belongs to the parent tDokladVE. It binds an order number, a
' source line picked from the document's own lines, an Obal stock card and a note. A checkbox
' decides whether saving may change the document's lines through PaletySsccSluzba.
' NastavRezimPaliet derives that checkbox's state and editability from the service mode. Save
' either saves plainly or prepares a change, asks for confirmation, applies it and undoes it if
' the save fails. The Inicializujem, MenimZdroj and MenimRezim flags keep event handlers from
' reacting to values the code sets itself.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Public Class EditDlPaleta

    ''' <summary>
    ''' MenimZdroj is set while code changes or re-reads the source lookup, so
    ''' Zdroj_EditValueChanged ignores those changes. MaZdroje decides whether the source lookup is
    ''' shown. MeneneObaly records that a completed save changed quantities on the document.
    ''' </summary>
    Private Inicializujem As Boolean = True, MenimZdroj As Boolean, MaZdroje As Boolean, MeneneObaly As Boolean
    ''' <summary>
    ''' MenimRezim stops NastavRezimPaliet from re-entering itself and stops the checkbox handler
    ''' from firing. PaletaUlozena lets a freshly saved new record leave the Zmiesany mode, as an
    ''' existing one does.
    ''' </summary>
    Private MenimRezim As Boolean, PaletaUlozena As Boolean

    Public ReadOnly Property UpraveneObalyNaDoklade As Boolean
        Get
            Return MeneneObaly
        End Get
    End Property

    Private ReadOnly Property Paleta As tDlPaleta
        Get
            Return EditObject
        End Get
    End Property

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        Me.InitProperties()
    End Sub

    ''' <summary>
    ''' Runs from the constructor and again from BarKlikNovy once the old bindings are cleared,
    ''' because it adds every binding and lookup column afresh.
    ''' </summary>
    Private Sub InitProperties()
        ValidujLenKonkretnyZaznam = True
        ' Only a brand-new record gets its document from ParentObject and the next order number
        ' from the service.
        If EditMod = EditMod.None Then
            Paleta.Doklad = CType(ParentObject, tDokladVE)
            Paleta.Poradie = PaletySsccSluzba.DalsiePoradie(Paleta.Doklad)
        End If

        ' Source candidates are undeleted document lines whose stock card is a tKartaObal with
        ' Vydaj_mj above zero, so a line with Vydaj_mj 0 is left out.
        Dim kc As New XPCollectionSun(EditUnitOfWork, GetType(tPolFS), False)
        For Each pol As tPolFS In CType(Paleta.Doklad, tDokladFS).Polozky.Cast(Of tPolFS).Where(Function(p) Not p.IsDeleted AndAlso TypeOf p.SkladKarta Is tKartaObal AndAlso p.Vydaj_mj > 0)
            kc.Add(pol)
        Next

        ' The currently linked source line is added even when it fails the filter, so the bound
        ' lookup can still display it.
        If Paleta.ZdrojObalPolozka IsNot Nothing AndAlso Not Paleta.ZdrojObalPolozka.IsDeleted AndAlso Not kc.Cast(Of tPolFS).Contains(Paleta.ZdrojObalPolozka) Then kc.Add(Paleta.ZdrojObalPolozka)
        MaZdroje = kc.Count > 0

        MyBase.BindXpoTextEdit(Me.BCalcEditPoradie, NameOf(Paleta.Poradie))
        MyBase.BindXpoLookup(Me.BLookUpEditZdroj, "Nazov", kc, NameOf(Paleta.ZdrojObalPolozka) & "!", {"PoradieRiadku", "Cislo", "Nazov", "Vydaj_mj"})

        Dim ko As New XPCollectionSun(Me.EditUnitOfWork, GetType(tKartaObal))
        MyBase.BindXpoLookup(Me.BLookUpEditObal, "KatalogCisloNazov", ko, NameOf(Paleta.Obal) & "!", {"KatalogCisloNazov", "Sklad.Cislo"})
        MyBase.BindXpoTextEdit(Me.BTextEditPoznamka, "Poznamka")
        ' A default Obal is offered only for a new record that has none yet; PredvolenyObal may
        ' return Nothing, leaving it empty.
        If EditMod = EditMod.None AndAlso Paleta.Obal Is Nothing Then Paleta.Obal = Me.PredvolenyObal(ko)

        InitPanels()
        ' The flag is cleared only after binding, so value-change events raised while binding are
        ' ignored.
        Inicializujem = False
        Me.NastavViditelnostZdroja()
    End Sub

    ''' <summary>
    ''' The base version shows the change description followed by a continue question and returns
    ''' the user's yes or no.
    ''' </summary>
    Protected Overridable Function PotvrdDoplnenieObalu(ByVal text As String) As Boolean
        Return Info.Yn(text & vbCrLf & vbCrLf & "Naozaj chcete pokračovať v uložení?")
    End Function

    ''' <summary>
    ''' Resynchronises the source lookup after Pouzi or Vrat altered the document lines, then
    ''' re-reads the bound value and refreshes mode and visibility.
    ''' </summary>
    Private Sub ObnovVyberZdroja()
        Me.MenimZdroj = True
        Try
            Dim xps As XPCollectionSun = TryCast(Me.BLookUpEditZdroj.Properties.DataSource, XPCollectionSun)
            If xps IsNot Nothing Then
                ' ToList takes a snapshot first, because removing items from the collection while
                ' enumerating it would break the loop.
                For Each pol As tPolFS In xps.Cast(Of tPolFS).Where(Function(p) p.IsDeleted OrElse p.DokladFS IsNot Paleta.Doklad).ToList
                    xps.Remove(pol)
                Next

                If Paleta.ZdrojObalPolozka IsNot Nothing AndAlso Not xps.Cast(Of tPolFS).Contains(Paleta.ZdrojObalPolozka) Then xps.Add(Paleta.ZdrojObalPolozka)
                Me.MaZdroje = xps.Count > 0
            End If

            Me.BLookUpEditZdroj.DataBindings("EditValue")?.ReadValue()
            Me.NastavViditelnostZdroja()
        Finally
            Me.MenimZdroj = False
        End Try
    End Sub

    Public Overrides Function Save(ByVal TypSave As SavedType) As Boolean
        If Me.EditObject Is Nothing Then Return MyBase.Save(TypSave)

        Me.NastavRezimPaliet()
        ' In Browse mode, or when document changes are switched off, the record is saved without
        ' touching the document lines.
        If Me.EditMod = EditMod.Browse OrElse Me.BCheckEditNepridavatObaly.Checked Then
            Dim ok As Boolean = MyBase.Save(TypSave)
            If ok AndAlso Me.SaveStatus = eSaveStatus.Saved Then
                Me.PaletaUlozena = True
                Me.NastavRezimPaliet()
            End If
            Return ok
        End If

        ' OvalidujRozpisaneVeci runs before PripravDoplnenieObalu, which works from the current
        ' state of the record.
        Me.OvalidujRozpisaneVeci()
        Dim d As PaletySsccSluzba.DoplnenieObaluPalety = Nothing
        Dim ulozene As Boolean
        Try
            d = PaletySsccSluzba.PripravDoplnenieObalu(Me.Paleta)
            If Not d.MaZmenu Then
                Dim ok As Boolean = MyBase.Save(TypSave)
                If ok AndAlso Me.SaveStatus = eSaveStatus.Saved Then
                    Me.PaletaUlozena = True
                    Me.NastavRezimPaliet()
                End If
                Return ok
            End If
            If Not Me.PotvrdDoplnenieObalu(d.Popis) Then Return False

            ' SaveStatus is reset so the Finally block can tell whether this particular attempt
            ' reached Saved.
            Me.SaveStatus = eSaveStatus.None
            Me.MenimZdroj = True
            d.Pouzi()
            Me.ObnovVyberZdroja()
            ' Resetting EditObjektCommited makes the rollback test in Finally judge this attempt
            ' rather than an earlier commit.
            If Me.Commit Then Me.EditObjektCommited = False

            Dim ok2 As Boolean = MyBase.Save(TypSave)
            ulozene = ok2 AndAlso Me.SaveStatus = eSaveStatus.Saved
            If ulozene Then
                If d.MeniMnozstvo Then Me.MeneneObaly = True
                Me.PaletaUlozena = True
                Me.NastavRezimPaliet()
            End If
            Return ok2
        Catch ex As ExceptionValidaciaCommit
            Info.Vystraha(ex.Message)
            Return False
        Finally
            Me.MenimZdroj = True
            Try
                ' The prepared change is undone only if one exists and the save did not complete.
                ' With Commit on, it is also undone only if the object was not committed.
                If d IsNot Nothing AndAlso Not ulozene AndAlso Me.SaveStatus <> eSaveStatus.Saved AndAlso (Not Me.Commit OrElse Not Me.EditObjektCommited) Then
                    d.Vrat()
                    Me.ObnovVyberZdroja()
                End If
            Finally
                Me.MenimZdroj = False
            End Try
        End Try
    End Function

    ''' <summary>
    ''' If the base call leaves the same object or none, nothing is rebuilt. Otherwise the old
    ''' bindings and lookup columns are dropped before InitProperties adds them again.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        Dim o As XPObjectObneDor = Me.EditObject
        Me.Inicializujem = True
        Try
            MyBase.BarKlikNovy()
            If Me.EditObject Is o OrElse Me.EditObject Is Nothing Then Exit Sub

            For Each e As BaseEdit In {Me.BCalcEditPoradie, Me.BLookUpEditZdroj, Me.BLookUpEditObal, Me.BTextEditPoznamka}
                e.DataBindings.Clear()
            Next
            Me.BLookUpEditZdroj.Properties.Columns.Clear()
            Me.BLookUpEditObal.Properties.Columns.Clear()

            Me.PaletaUlozena = False
            Me.MenimRezim = True
            ' The checkbox is reset under MenimRezim so NepridavatObaly_CheckedChanged does not
            ' treat this as a user change.
            Me.BCheckEditNepridavatObaly.Checked = True
            Me.MenimRezim = False
            Me.InitProperties()
        Finally
            Me.Inicializujem = False
        End Try
    End Sub

    ''' <summary>
    ''' Each goods line must lead to the same Obal. That is either the Obal from its conversion, if
    ''' the capacity is positive and the store matches, or else the single usable candidate in
    ''' obaly. A line without a store, no unique candidate, or two lines leading to different cards
    ''' all give Nothing. A document with no goods lines also gives Nothing.
    ''' </summary>
    Private Function PredvolenyObal(ByVal obaly As XPCollectionSun) As tKartaObal
        Dim pre As tKartaObal = Nothing
        For Each pol As tPolFS In CType(Paleta.Doklad, tDokladFS).Polozky.Cast(Of tPolFS).Where(Function(p) PaletySsccSluzba.JeTovar(p))
            If pol.SkladKarta.Sklad Is Nothing Then Return Nothing
            Dim ps As PaletySsccSluzba.PrepocetPalety = PaletySsccSluzba.NacitajPrepocetPalety(pol, Nothing, Nothing)
            Dim o As tKartaObal = ps.Obal
            If Not (ps.Kapacita > 0 AndAlso o IsNot Nothing AndAlso Not o.IsDeleted) OrElse o.Sklad IsNot pol.SkladKarta.Sklad Then
                ' Take(2) is enough to tell no match, exactly one, or several.
                Dim mo As List(Of tKartaObal) = obaly.Cast(Of tKartaObal).Where(Function(k) Not k.IsDeleted AndAlso k.Katalog IsNot Nothing AndAlso k.Sklad Is pol.SkladKarta.Sklad AndAlso PaletySsccSluzba.NacitajPrepocetPalety(pol, k, Nothing).Kapacita > 0).Take(2).ToList
                If mo.Count <> 1 Then Return Nothing
                o = mo(0)
            End If
            If pre Is Nothing Then
                pre = o
            ElseIf pre IsNot o Then
                Return Nothing
            End If
        Next
        Return pre
    End Function

    Private Sub NastavViditelnostZdroja()
        Me.NastavRezimPaliet()
        Me.layBLookUpEditZdroj.Visibility = If(Me.MaZdroje, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    End Sub

    Private Sub NastavRezimPaliet()
        If Me.EditObject Is Nothing OrElse Me.MenimRezim Then Exit Sub

        Me.MenimRezim = True
        Try
            Dim r As PaletySsccSluzba.eRezimPaliet = PaletySsccSluzba.RezimPaliet(Me.Paleta.Doklad, Me.Paleta)
            ' A Zmiesany result on an existing or already saved record is narrowed by whether a
            ' source line is set.
            If r = PaletySsccSluzba.eRezimPaliet.Zmiesany AndAlso (Me.EditMod <> EditMod.None OrElse Me.PaletaUlozena) Then
                r = If(Me.Paleta.ZdrojObalPolozka Is Nothing, PaletySsccSluzba.eRezimPaliet.IbaEtikety, PaletySsccSluzba.eRezimPaliet.ObalyNaDoklade)
            End If
            If r = PaletySsccSluzba.eRezimPaliet.IbaEtikety Then Me.BCheckEditNepridavatObaly.Checked = True
            If r = PaletySsccSluzba.eRezimPaliet.ObalyNaDoklade Then Me.BCheckEditNepridavatObaly.Checked = False

            ' The checkbox can be edited only in Zmiesany mode and outside Browse.
            Dim ro As Boolean = r <> PaletySsccSluzba.eRezimPaliet.Zmiesany OrElse Me.EditMod = EditMod.Browse
            Me.BCheckEditNepridavatObaly.Properties.ReadOnly = ro
            Me.BCheckEditNepridavatObaly.Properties.Appearance.ForeColor = If(ro, SystemColors.GrayText, SystemColors.ControlText)
            Me.BCheckEditNepridavatObaly.ToolTip = PaletySsccSluzba.PopisRezimuPaliet(r)
            ' The source lookup is editable only while document changes are allowed and the mode
            ' is not ObsahujeObalyBezZdroja, and never in Browse.
            Me.BLookUpEditZdroj.Properties.ReadOnly = Not (Not Me.BCheckEditNepridavatObaly.Checked AndAlso r <> PaletySsccSluzba.eRezimPaliet.ObsahujeObalyBezZdroja) OrElse Me.EditMod = EditMod.Browse
        Finally
            Me.MenimRezim = False
        End Try
    End Sub

    Private Sub NepridavatObaly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCheckEditNepridavatObaly.CheckedChanged
        If Me.Inicializujem OrElse Me.MenimRezim OrElse Me.EditObject Is Nothing Then Exit Sub

        Me.NastavRezimPaliet()
        ' Turning document changes off unlinks the source line, but only when the user could
        ' actually edit the checkbox.
        If Me.BCheckEditNepridavatObaly.Checked AndAlso Not Me.BCheckEditNepridavatObaly.Properties.ReadOnly Then
            Me.MenimZdroj = True
            Try
                Me.Paleta.ZdrojObalPolozka = Nothing
                Me.BLookUpEditZdroj.DataBindings("EditValue")?.ReadValue()
            Finally
                Me.MenimZdroj = False
            End Try
        End If
    End Sub

    Private Sub ToolTipPalety_BeforeShow(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerShowEventArgs) Handles ToolTipPalety.BeforeShow
        ' Keeps the mode description tooltip visible instead of letting it hide on a timer.
        e.AutoHide = False
    End Sub

    Private Sub EditDlPaleta_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Me.EditObject IsNot Nothing Then Me.NastavViditelnostZdroja()
    End Sub

    ''' <summary>
    ''' A user's choice is written into the record at once. It re-enables document changes if needed
    ''' and takes Obal from the chosen line's stock card, or Nothing if that card is not a
    ''' tKartaObal.
    ''' </summary>
    Private Sub Zdroj_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLookUpEditZdroj.EditValueChanged
        If Me.Inicializujem OrElse Me.MenimZdroj OrElse Me.EditObject Is Nothing OrElse Me.EditMod = EditMod.Browse Then Exit Sub

        Me.MenimZdroj = True
        Try
            ' The value is pushed into ZdrojObalPolozka first, because NastavRezimPaliet reads it
            ' when it recomputes the mode.
            Me.BLookUpEditZdroj.DataBindings("EditValue")?.WriteValue()
            Dim pfs As tPolFS = TryCast(Me.BLookUpEditZdroj.EditValue, tPolFS)
            If pfs IsNot Nothing Then
                If Me.BCheckEditNepridavatObaly.Checked AndAlso Not Me.BCheckEditNepridavatObaly.Properties.ReadOnly Then
                    Me.MenimRezim = True
                    Me.BCheckEditNepridavatObaly.Checked = False
                    Me.MenimRezim = False
                End If
                Me.Paleta.Obal = TryCast(pfs.SkladKarta, tKartaObal)
                Me.NastavRezimPaliet()
            End If
        Finally
            Me.MenimZdroj = False
        End Try
    End Sub

End Class
End Namespace
