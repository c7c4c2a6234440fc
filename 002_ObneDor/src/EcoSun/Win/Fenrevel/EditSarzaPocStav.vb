' Edit form for a single batch record (tKartaStavSarza) of a stock card. The parameterised
' constructor binds editors to the batch's fields, and Load then relabels captions, locks the
' batch code once movements use it, and may fill a generated numeric code. Before saving, a new or
' copied batch is rejected if its code already exists, and a non-numeric code is rejected under
' the Dalberel setting. A separate save hook runs a full recompute. Option Compare Text makes
' string "=" comparisons case-insensitive, while String.Equals stays exact.
Option Compare Text

Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Xpo

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Win.Fenrevel
Public Class EditSarzaPocStav
    Inherits _frmEditDetail

    Dim ZoznamPreCombo As XPCollectionSun(Of tKartaStavSarza)

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()


        ' Controls are bound only at run time, so the designer can open the form without a live
        ' edit object.
        If Not Systemove.IsDesignMode Then
            InitControls()
        End If
    End Sub

    Private ReadOnly Property EditSarza As tKartaStavSarza
        Get
            Return EditObject
        End Get
    End Property

    Private Function MaPohyby() As Boolean
        ' True when any tPolFsSarza line on the same card carries this batch code.
        Return New XPQuery(Of tPolFsSarza)(EditUnitOfWork).Any(Function(pol) pol.PolFS.SkladKarta.Oid = EditSarza.Karta.Oid And pol.Sarza = EditSarza.Sarza)
    End Function

    Private Function UzExistuje() As Boolean
        ' Under Dalberel, batch codes must be unique across all cards; otherwise they only need to
        ' be unique within one card.
        If AplikaciaData.SpolocneAppData.Dalberel Then
            ' In service mode, "0000" may be repeated.
            If Systemove.ServisnyMod AndAlso EditSarza.Sarza.Equals("0000") Then
                Return False
            End If
            Return New XPQuery(Of tKartaStavSarza)(EditUnitOfWork).Any(Function(kss) kss.Sarza = EditSarza.Sarza)
        Else
            Return New XPQuery(Of tKartaStavSarza)(EditUnitOfWork).Any(Function(kss) kss.Karta.Oid = EditSarza.Karta.Oid And kss.Sarza = EditSarza.Sarza)
        End If
    End Function

    Private Sub InitControls()
        If ParentObject IsNot Nothing Then
            ' Reloads the parent card through EditUnitOfWork by its Oid, so the reference comes
            ' from the same unit of work as the edited batch.
            EditSarza.Karta = EditUnitOfWork.FindObjectByOid(Of tKarta)(ParentObject.Oid, False)
        End If

        BindXpoTextEdit(BTextEditSarza, "Sarza")
        BindXpoTextEdit(BDateEditExspiracia, "Exspiracia")
        BindXpoTextEdit(BDateEditDatumVyroby, "DatumVyroby")
        BindXpoTextEdit(BCalcEditKusy, "Stav00")
        ' The interpolation yields the path "Karta.Stav", which shows the card's total stock.
        BindXpoTextEdit(BCalcEditKusyCelkom, $"{"Karta"}.{"Stav"}")
        BindXpoTextEdit(BTextEditUDI, "UDI")


        BindXpoCheckEdit(BCheckEditBlokovana, "Blokovana")


        ' With Zalletec, only Text1 to Text3 are bound, to different editors, and Text4 stays
        ' unbound.
        If AplikaciaData.SpolocneAppData.Zalletec Then
            BindXpoTextEdit(BTextEditPovod, "Text1")
            BindXpoTextEdit(BTextEditZabite, "Text2")
            BindXpoTextEdit(BTextEditRozoberane, "Text3")

        Else
            BindXpoTextEdit(BTextEditText1, "Text1")
            BindXpoTextEdit(BTextEditText2, "Text2")
            BindXpoTextEdit(BTextEditText3, "Text3")
            BindXpoTextEdit(BTextEditText4, "Text4")
        End If

    End Sub

    Private Sub InicializaciaDesign()

        ' Once movement lines match this code, it is locked, because renaming it would stop those
        ' lines matching.
        BTextEditSarza.ReadOnly = MaPohyby()

        If AplikaciaData.SpolocneAppData.Dalberel Then
            BTextEditSarza.Text = GenerujSarzu()

            ' When editing an existing batch, the generated code is replaced by the stored one and
            ' the field is disabled.
            If EditMod = EditMod.Oprava Then
                LayoutControlItemSarza.Enabled = False
                BTextEditSarza.Text = EditSarza.Sarza
            End If
        End If

        BLayoutControlItem1.Visibility = If(AplikaciaData.SpolocneAppData.Zalletec, LayoutVisibility.Always, LayoutVisibility.Never)
    End Sub

    Private Function GenerujSarzu() As String
        ' Takes every batch in the parent card's session, not just this card's, so ParentObject
        ' must be a tKarta.
        Dim x = New XPCollectionSun(Of tKartaStavSarza)(DirectCast(ParentObject, tKarta).StavySarze.Session)
        Dim y As Long

        If Not x.Any Then
            y = 0
        Else
            ' Non-numeric codes are skipped. For example, "000041", "ABC" and "7" give a maximum
            ' of 41, so the result is "000042". With no numeric codes, the result is "000001".
            ' PadLeft never truncates a longer number.
            y = x.Where(Function(sarza)
                            Dim pom As Long = 0
                            Return Long.TryParse(sarza.Sarza, pom)
                        End Function) _
                .Select(Function(sarza) Long.Parse(sarza.Sarza)) _
                .DefaultIfEmpty(0) _
                .Max()
        End If

        Dim a = y + 1

        Dim b = a.ToString().PadLeft(6, "0"c)
        Return b
    End Function


    Private Sub EditSarzaPocStav_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub

        If AplikaciaData.SpolocneAppData.Torbevan Then
            LayoutControlItemUDI.Text = "Číslo UL"
            BLayoutControlItemText1.Text = "% čistoty"
            BLayoutControlItemText2.Text = "Klíčivosť"
            BLayoutControlItemText3.Text = "MKS"
        End If

        InicializaciaDesign()
    End Sub

    Private Sub EditDoprava_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ActiveControl = BTextEditSarza
    End Sub


    Private Sub EditSarzaPocStav_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        Dim log As Boolean

        ' Saves and restores WriteLog around the recompute, so the flag ends as it was before.
        log = EditSarza.WriteLog
        EditSarza.PrepocetKomplet(DateTime.MinValue)
        EditSarza.WriteLog = log

    End Sub

    Public Overrides Function BeforeSave(ByVal TypSave As ObneDor.Fw.Win.SavedType) As OdpovedPredSaved
        ' The check applies only to new or copied records, because in edit mode the record would
        ' match itself.
        If (EditMod = EditMod.Novy Or EditMod = EditMod.Kopia) AndAlso UzExistuje() Then
            Info.Vystraha(New String() _
                          {$"Šarža ""{EditSarza.Sarza}"" už existuje!"})
            Return OdpovedPredSaved.Cancel
        End If

        If AplikaciaData.SpolocneAppData.Dalberel Then
            Dim a As Long
            If Not Long.TryParse(EditSarza.Sarza, a) Then
                Info.Vystraha(New String() {"Šarža musí byť číslo!"})
                Return OdpovedPredSaved.Cancel
            End If
        End If

        Return MyBase.BeforeSave(TypSave)
    End Function

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
