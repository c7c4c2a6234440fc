' Builds today's material issue plan for either resin or non-resin components when OK is pressed.
' Production per product and department, from the last material upload up to a chosen number of
' days ahead, is multiplied through the bill of materials. The result is netted against line stock
' from uploads and recent issues, then checked against warehouse stock one material at a time.
' Rows go to tBjPlanVydajaMaterialov through one unit of work, reusing today's records for the
' same mode, and are then shown in a grid filtered the same way. Option Compare Text makes string
' comparisons with = and <> in this file ignore case.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Docs
Imports DevExpress.Utils
Imports DevExpress.Utils.Controls
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraWizard
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class FormGenerovaniePlanuVydajaMaterialu
    Inherits bXtraFormParam
    Private Shadows ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property
    ''' <summary>
    ''' Shared by every query and by the records written on OK; nothing is stored until
    ''' CommitChanges at the end of the OK handler.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun
    Private PocetDni As Integer
    Private Vyber As OpenFileDialog
    ''' <summary>
    ''' Picks the mode: it filters uploads and saved plans, chooses Result or Dobre as past output,
    ''' and decides whether components must be on the resin warehouse or off it.
    ''' </summary>
    Private Resin As Boolean

    Public Sub New(lAplikaciaWin As AplikaciaWin, Optional lResin As Boolean = False)
        MyBase.New(lAplikaciaWin)
        Resin = lResin
        Uow = New UnitOfWorkEcoSun(ADE)
        InitializeComponent()
        Inicializacia()
    End Sub

    Private Sub Inicializacia()
        If Systemove.IsDesignMode Then Exit Sub

    End Sub

    Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.Close()
    End Sub


    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click

        Dim vsetkyPlanyVydajaMaterialu = New XPCollectionSun(Of
            tBjPlanVydajaMaterialov)(Uow)
        ' Today's plans for this mode are marked for recycling so that a rerun on the same day
        ' reuses them through DajRecyklovanyAleboNovy.
        XPObjectObneDor.OznacKolekciuNaRecyklaciu(vsetkyPlanyVydajaMaterialu, CriteriaOperator.Parse("Resin=? and Datum=?", Resin,
            Now.Date))

        ' The edit value is a count of days including today: 3 gives PocetDni 2, so plans up to
        ' today plus two days are read, while 0 or 1 read today only.
        PocetDni = If(CType(BCalcEdit1.EditValue, Integer) <> 0, CType(BCalcEdit1.EditValue, Integer) - 1, 0)
        Dim vsetkyUploady = (From x In New XPQuery(Of tUploadMaterialov)(Uow) Where
                                 x.Material <> Guid.Empty AndAlso
                                 x.Resin = Resin
                             ).
            Select(Function(x) New With {
                              Key .Material = x.Material,
                              Key .Oddelenie = x.Oddelenie,
                              Key .StavNaLinke = x.StavNaLinke,
                              Key .StavNaLinkePrveho = x.StavNaLinkePrveho,
                              Key .Datum = x.Datum
                             }).ToList()
        ' This setting holds the warehouse number that separates resin components from the rest;
        ' without it the split below cannot be made.
        Dim CisloSkladuResin = ADE.Nastavenia.GlobalOasis.TestovaciMail
        If CisloSkladuResin.IsEmpty Then
            Info.Zakaz("Zadajte číslo skladu pre resin")
            Exit Sub
        End If
        ' Production is counted from the newest upload date on, so line stock from that upload is
        ' the starting point; with no uploads, today is used.
        Dim datumPoslednehoUploadu As Date =
                If(vsetkyUploady.Count > 0, vsetkyUploady.Select(Function(x) x.Datum.Date).Max(),
                   Now.Date)
        Dim vyrobaSPlanomVyroby =
                (From p In New XPQuery(Of tBjPlanVyroby)(Uow)
                 Select p, Plan =
                       If(p.Datum.Date < Now.Date,
                       If(Resin, p.Result, p.Dobre),
                       p.Plan)
                 Where
                     p.Datum.Date >= datumPoslednehoUploadu AndAlso
                     p.Datum.Date <= Now.Date.AddDays(PocetDni) AndAlso
                     p.Vyrobok IsNot Nothing
                 Group By p.Vyrobok, p.Oddelenie Into x = Group
                ).Select(Function(y) New With {
                                       Key .Plan = y.x.Sum(Function(x) x.Plan),
                                       Key y.Oddelenie,
                                       Key y.Vyrobok
                                      }).ToList
        Dim vyrobkyVPlane = vyrobaSPlanomVyroby.Select(Function(x) x.Vyrobok.Oid).Distinct.ToList

        Dim ZlozenieVyrobkov = (From k In New XPQuery(Of tKomponentar)(Uow)
                                Where k.Vyrobok IsNot Nothing AndAlso
                                    vyrobkyVPlane.Contains(k.Vyrobok.Oid)
                                Select New With {Key .Vyrobok = k.Vyrobok,
                                    Key .Komponent = k.Komponent,
                                    Key .Mnozstvo = k.Mnozstvo}).ToList
        If Resin Then
            ZlozenieVyrobkov = ZlozenieVyrobkov.Where(Function(k) k.Komponent.Sklad.Cislo = CisloSkladuResin).
            ToList
        Else
            ZlozenieVyrobkov = ZlozenieVyrobkov.Where(Function(k) k.Komponent.Sklad.Cislo <> CisloSkladuResin).
            ToList
        End If

        ' Each component row is paired with every department's plan for its product, so need =
        ' plan × quantity per piece, e.g. 40 pieces × 2.5 = 100.
        Dim rozbaleneKomponenty = From k In ZlozenieVyrobkov
                                  Group Join
                                 p In vyrobaSPlanomVyroby On k.Vyrobok Equals p.Vyrobok Into
                                 gj = Group
                                  From x In gj
                                  Select New With {Key .Material = k.Komponent,
                                                     Key .Oddelenie = x.Oddelenie,
                                                     Key .Mnozstvo = x.Plan * k.Mnozstvo}

        ' The same material can come from several products, so rows are summed per material and
        ' department.
        rozbaleneKomponenty = rozbaleneKomponenty.GroupBy(Function(x) New With {Key x.Material, Key x.Oddelenie},
                                                          Function(a, b) New With {Key a.Material, Key a.Oddelenie, Key .m = b}).
            Select(Function(x) New With {Key x.Material,
                                         Key x.Oddelenie,
                                         Key .Mnozstvo = x.m.Sum(Function(i) i.Mnozstvo)}).ToList

        ' This is a left join on material id and department; with no upload, line stock values are
        ' 0. Vydane counts movements since the last upload.
        Dim listPreEvidenciuMaterialu = (From m In rozbaleneKomponenty
                                         Group Join l In vsetkyUploady On
                    (m.Material.Oid, m.Oddelenie) Equals (l.Material, l.Oddelenie)
                                         Into gj = Group
                                         From x In gj.DefaultIfEmpty
                                         Select New With {Key .Material = m.Material,
                                             Key .Oddelenie = m.Oddelenie,
                                             Key .Mnozstvo = m.Mnozstvo,
                                        Key .StavNaLinke = If(x?.StavNaLinke, 0),
                        Key .StavNaLinkePrveho = If(x?.StavNaLinkePrveho, 0),
                        Key .Vydane = m.Material.PohybZaXDniZaOddelenie(datumPoslednehoUploadu, m.Oddelenie)
                    }).OrderBy(Function(x) x.Oddelenie?.Nazov).ToList()
        Dim material = listPreEvidenciuMaterialu.Select(Function(x) x.Material).Distinct
        For Each mat In material
            ' Warehouse stock is used up department by department in name order, starting from the
            ' material's current Stav.
            Dim stav = mat.Stav
            For Each m In listPreEvidenciuMaterialu.Where(Function(u) u.Material Is mat)

                Dim vydane = m.StavNaLinke + m.Vydane
                ' Negative line stock plus issues counts as 0, so the full need then comes from
                ' the warehouse.
                Dim zoSkladu = m.Mnozstvo - If(vydane > 0, vydane, 0)
                ' Example: Stav 100, department A needs 70 with 10 on line, so zoSkladu 60 and
                ' stav 40. B needs 50, so stav is -10 and Chybajuce is 10. C needs 30; stav is no
                ' longer positive, so it becomes -30 and Chybajuce is 30.
                stav = If(stav > 0,
                    stav - zoSkladu,
                    -zoSkladu)
                Dim plan As tBjPlanVydajaMaterialov = CType(vsetkyPlanyVydajaMaterialu.DajRecyklovanyAleboNovy(
                    Uow.Dictionary.GetClassInfo(GetType(tBjPlanVydajaMaterialov))), tBjPlanVydajaMaterialov)
                plan.Material = m.Material
                plan.Oddelenie = m.Oddelenie
                plan.StavNaLinke = m.StavNaLinke
                plan.StavNaLinkePrveho = m.StavNaLinkePrveho
                plan.MaterialPotreba = m.Mnozstvo
                plan.VydanyMaterial = m.Vydane
                plan.MnozstvoZoSkladu = Math.Max(zoSkladu, 0)
                ' Unlike MnozstvoZoSkladu, this subtracts only line stock and ignores issued
                ' movements.
                plan.VydajMaterialu = Math.Max(m.Mnozstvo - m.StavNaLinke, 0)
                plan.Chybajuce = Math.Max(-stav, 0)
                plan.Datum = Now.Date
                plan.Resin = Resin
                plan.LogDatumZmeny = Now

            Next
        Next
        Uow.CommitChanges()
        ' Uses the same criteria as the recycled set, so the grid shows exactly the rows just
        ' saved for this mode and day.
        Dim vyplneniePlanuVydajaMateriaOkno As New GridBjPlanVydajaMaterialu(AplikaciaWin, CriteriaOperator.Parse("Resin=? and Datum=?", Resin, Now.Date))
        vyplneniePlanuVydajaMateriaOkno.Show()
        Me.Close()
    End Sub

End Class
