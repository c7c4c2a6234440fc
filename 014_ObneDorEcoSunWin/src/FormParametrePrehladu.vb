' Collects the parameters for an overview report: display mode, date range, document number range,
' warehouse and organization selections and, optionally, creator users. Init binds the editors
' from XPO queries over the shared unit of work. After the dialog closes with OK, the caller reads
' the choices through the Daj getters. OK first runs Validacia, which checks the dates against the
' application's accounting year. For warehouses and organizations an empty selection means all,
' while the creator getters return Nothing.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel

Public Class FormParametrePrehladu

    ''' <summary>
    ''' Every getter queries this unit of work again, so it must still be usable when the getters
    ''' are called after the dialog closes.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Controls whether the creator pickers are shown and bound, and whether their getters return
    ''' anything.
    ''' </summary>
    Private mVyberVytvoril As Boolean

    Public Sub New(aplikaciaWin As AplikaciaWin, Uow As UnitOfWorkEcoSun, Optional vyberVytvoril As Boolean = False)
        MyBase.New(aplikaciaWin)

        Me.Uow = Uow
        Me.mVyberVytvoril = vyberVytvoril

        InitializeComponent()

        Init()
    End Sub

    Private Sub Init()
        If AplikaciaWin.MainForm IsNot Nothing Then Me.Icon = AplikaciaWin.MainForm.Icon

        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditZobrazitPo, GetType(eZobrazitPo), Nothing, Nothing, False)

        ' Falls back to the first item so that DajZobrazitPo casts a real member rather than
        ' Nothing, which would become 0.
        If BImageComboBoxEditZobrazitPo.EditValue Is Nothing Then
            BImageComboBoxEditZobrazitPo.SelectedIndex = 0
        End If

        ' The option is hidden, but DajSchovatPrazdneRiadky still returns the checkbox's state.
        laySchovatPrazdneRiadky.SetVisibility(False, False)

        SetVisibility({layVytvoril, layVytvorilFA}, mVyberVytvoril, mVyberVytvoril)

        If mVyberVytvoril = False Then
            ' Reclaims the 48 pixels left by the two hidden creator rows.
            Me.ClientSize = New System.Drawing.Size(Me.ClientSize.Width, Me.ClientSize.Height - 48)
        End If

        For Each calcEdit In {BCalcEditCisloDokladuOd, BCalcEditCisloDokladuDo}
            ' The n0 mask shows whole numbers only, and the getters convert the value with CLng.
            calcEdit.Properties.Mask.EditMask = "n0"
            calcEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Next

        ' Only warehouses with a number are offered. An empty selection still makes
        ' DajZvoleneSkladyOid return every warehouse, including those without a number.
        Dim listSklad = New XPQuery(Of tSklad)(Uow).
            Where(Function(s) String.IsNullOrEmpty(s.Cislo) = False).
            OrderBy(Function(f) f.Cislo)

        SpolFun.BindCheckedComboBox(BCheckedComboBoxSklady, listSklad, "CisloNazov", "Oid", Nothing, Nothing)

        Dim listOrganizacie = New XPQuery(Of tOrganizacia)(Uow).
            Where(Function(o) String.IsNullOrEmpty(o.Nazov) = False).
            OrderBy(Function(f) f.Nazov)

        SpolFun.BindCheckedComboBox(CheckedComboEditOrganizacie, listOrganizacie, "Nazov", "Oid", Nothing, Nothing)

        If mVyberVytvoril = True Then
            ' The list is materialized once and bound to both creator pickers.
            Dim listPouzivatelia = New XPQuery(Of tUzivatel)(Uow).OrderBy(Function(u) u.LoginMeno).ToList()

            SpolFun.BindCheckedComboBox(BCheckedComboBoxVytvoril, listPouzivatelia, "LoginMeno", "Oid", Nothing, Nothing)
            SpolFun.BindCheckedComboBox(BCheckedComboBoxVytvorilFA, listPouzivatelia, "LoginMeno", "Oid", Nothing, Nothing)
        End If

    End Sub

    Private Sub BImageComboBoxEditZobrazitPo_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditZobrazitPo.EditValueChanged

    End Sub

    Public Function DajZobrazitPo() As eZobrazitPo
        Return CType(BImageComboBoxEditZobrazitPo.EditValue, eZobrazitPo)
    End Function

    Public Function DajDatumOd() As Date
        Return BDateEditDatumOd.EditValue
    End Function

    Public Function DajDatumDo() As Date
        Return BDateEditDatumDo.EditValue
    End Function

    Public Function DajCisloDokladuOd() As Int64
        Return CLng(BCalcEditCisloDokladuOd.Value)
    End Function

    Public Function DajCisloDokladuDo() As Int64
        Return CLng(BCalcEditCisloDokladuDo.Value)
    End Function


    Public Enum eZobrazitPo
        <Description("Po položkách")>
        PoPolozkach = 1

        <Description("Po dokladoch")>
        PoDokladoch = 2
        ' s17g002mb: the other version's choice 002's bridge (MostikWinFenrevelDll.6 ZobrazGrid) tests for the plain overview; hidden
        <System.ComponentModel.Browsable(False)> PoDatume = 3
    End Enum

    ''' <summary>
    ''' Nothing from GetCheckedValues means no filter, so every warehouse Oid is returned. Otherwise
    ''' the checked ids are matched against the store, so an id no longer present drops out.
    ''' </summary>
    Public Function DajZvoleneSkladyOid() As List(Of Guid)
        If BCheckedComboBoxSklady.GetCheckedValues(True, False, False) Is Nothing Then
            Return (From s In New XPQuery(Of tSklad)(Uow) Select s.Oid).ToList
        Else

            Return (From s In New XPQuery(Of tSklad)(Uow)
                    Where BCheckedComboBoxSklady.GetCheckedValues(True, False, False).Cast(Of Guid).Contains(s.Oid)
                    Select s.Oid).ToList
        End If
    End Function

    ''' <summary>
    ''' Item1 is True when the selection covers every warehouse. With 5 warehouses stored, selecting
    ''' all 5 gives True and selecting 3 gives False.
    ''' </summary>
    Public Function DajZvoleneSklady() As (Boolean, List(Of tSklad))
        Dim cc = DajZvoleneSkladyOid()

        Dim listSklady = (From s In New XPQuery(Of tSklad)(Uow)
                          Where cc.Contains(s.Oid)).ToList

        Return ((From s In New XPQuery(Of tSklad)(Uow) Select s).Count = listSklady.Count, listSklady)
    End Function

    ''' <summary>
    ''' Unlike warehouses, the checked ids are copied as they are, without matching them against the
    ''' store.
    ''' </summary>
    Public Function DajZvoleneOrganizacieOid() As List(Of Guid)
        Dim orgOid As New List(Of Guid)

        If CheckedComboEditOrganizacie.GetCheckedValues(True, False, False) Is Nothing Then
            orgOid = (From s In New XPQuery(Of tOrganizacia)(Uow) Select s.Oid).ToList
        Else
            orgOid.AddRange(CheckedComboEditOrganizacie.GetCheckedValues(True, False, False).Cast(Of Guid))
        End If

        Return orgOid
    End Function

    Public Function DajZvoleneOrganizacie() As (Boolean, List(Of tOrganizacia))
        Dim cc = DajZvoleneOrganizacieOid()

        Dim listOrganizacie = (From s In New XPQuery(Of tOrganizacia)(Uow)
                               Where cc.Contains(s.Oid)).ToList()

        ' Item1 compares the total organization count with the number of stored organizations that
        ' matched the ids.
        Return ((From s In New XPQuery(Of tOrganizacia)(Uow) Select s).Count = listOrganizacie.Count, listOrganizacie)
    End Function

    Public Function DajSchovatPrazdneRiadky() As Boolean
        Return BCheckEditSchovatPrazdneRiadky.Checked
    End Function

    ''' <summary>
    ''' Returns Nothing both when the picker is disabled and when nothing is checked.
    ''' </summary>
    Public Function DajZvoleneVytvorilOid() As List(Of Guid)
        If mVyberVytvoril = False Then Return Nothing

        Dim vytvoril = BCheckedComboBoxVytvoril.GetCheckedValues(True, False, False)
        Return If(vytvoril Is Nothing, Nothing, vytvoril.Cast(Of Guid).ToList())
    End Function

    Public Function DajZvoleneVytvorilFAOid() As List(Of Guid)
        If mVyberVytvoril = False Then Return Nothing

        Dim vytvoril = BCheckedComboBoxVytvorilFA.GetCheckedValues(True, False, False)
        Return If(vytvoril Is Nothing, Nothing, vytvoril.Cast(Of Guid).ToList())
    End Function

    ''' <summary>
    ''' For a calendar year, both dates must share a year equal to the application's year, so a
    ''' range spanning two years fails the first check. For any other accounting year, each endpoint
    ''' must lie inside it. The order of From and To is not checked.
    ''' </summary>
    Private Function Validacia() As (Boolean, String)
        If Uow.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny = True Then
            If DajDatumOd().Year <> DajDatumDo().Year Then
                Return (False, "Dátumy Od-Do musia byť v rovnakom roku")
            End If

            If DajDatumOd().Year <> Uow.AplikaciaDataEcoSun.RokAkoInt() Then
                Return (False, "Dátumy Od-Do musia byť v rovnakom roku ako aplikácia")
            End If
        Else
            If Uow.AplikaciaDataEcoSun.ROT.AppRok.ObsahujeDatum(DajDatumOd()) = False OrElse
               Uow.AplikaciaDataEcoSun.ROT.AppRok.ObsahujeDatum(DajDatumDo()) = False Then
                Return (False, String.Format("Dátumy Od-Do musia patriť do účtovného roka {0}",
                                             Uow.AplikaciaDataEcoSun.Rok()))
            End If
        End If

        Return (True, String.Empty)
    End Function

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        Dim val = Validacia()

        If val.Item1 = True Then
            ' Setting DialogResult hands OK back to the ShowDialog caller, which then reads the
            ' getters.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            ' The message is shown and the dialog stays open for correction.
            Info.Zakaz(val.Item2)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' Closing a modal form without setting DialogResult returns Cancel to the caller.
        Me.Close()

    End Sub
End Class
