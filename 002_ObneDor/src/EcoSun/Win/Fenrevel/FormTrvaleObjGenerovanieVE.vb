' A dialog that gathers the settings for generating documents from standing orders and validates
' them on close. The settings are a day from 1 to 7, a date, a document type, a DL or FA a DL
' choice, and several flags. The caller reads them through the read-only properties once the
' dialog closes with OK. The shared DajOznaceneTrvaleObjednavky builds an order query from a
' selection mode, and picking a day mode in the lookup also fills the day field. Option Compare
' Text makes the string comparisons and Select Case matches here case-insensitive.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class FormTrvaleObjGenerovanieVE
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Supplied by the caller, it feeds the document-type lookup and supplies the application data
    ''' read by the Closing checks.
    ''' </summary>
    Private mUow As Fw.Data.UnitOfWorkSun

    ''' <summary>
    ''' It is True here, so the lookup gets DajDataPreTypVyberu(3) and the Else branch is not
    ''' reached.
    ''' </summary>
    Private PouziRozsirenySposobVyberu As Boolean = True

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, uow As Fw.Data.UnitOfWorkSun)

        MyBase.New(lAplikaciaWin)
        mUow = uow

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitValues()

    End Sub

    Public ReadOnly Property PredGenerovanimAktualizovatCenyObj As Boolean
        Get
            Return BCheckEditPredGenerovanimAktualizovatCenyObj.Checked
        End Get
    End Property
    ''' <summary> DL alebo FA a DL (FADL) </summary>
    Public ReadOnly Property jeFADLnamiestoLenDL As Boolean
        Get
            ' The radio group is bound to this enum in InitValues, so EditValue casts directly to
            ' it.
            Dim eVyberDLaleboFADL As eVyberDLaleboFADL = CType(BRadioGroupFADL.EditValue, eVyberDLaleboFADL)
            If eVyberDLaleboFADL = eVyberDLaleboFADL.FADL Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property TypVyberu As String
        Get
            ' The null-conditional returns Nothing when nothing is chosen, and the Closing check
            ' tests for that with IsEmpty.
            Return CType(BLookUpEditSposobVyberuRozsireny.EditValue, Object)?.ToString
        End Get
    End Property

    Public ReadOnly Property Den As Integer
        Get
            Return CInt(BCalcEditDen.EditValue)
        End Get
    End Property

    Public ReadOnly Property Datum As Date
        Get
            ' An empty editor converts to the default Date, which the Closing check rejects by
            ' comparing with Nothing.
            Return CType(BDateEditDatum.EditValue, Date)
        End Get
    End Property

    Public ReadOnly Property VydajDoMinusu As Boolean
        Get
            Return BCheckEditVydajDoMinusu.Checked
        End Get
    End Property

    Public ReadOnly Property TypDokladu As tDokladTyp
        Get
            If BLookUpEditTypDokladu.EditValue Is Nothing Then
                Return Nothing
            End If
            Return BLookUpEditTypDokladu.EditValue
        End Get
    End Property

    Public ReadOnly Property IgnorovatPolSNulovymMnozstvom As Boolean
        Get
            Return BCheckEditIgnorovatPolozkySNulovymMnozstvom.Checked
        End Get
    End Property

    Public ReadOnly Property PreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo As Boolean
        Get
            Return BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo.Checked
        End Get
    End Property

    Private Sub InitValues()
        ' The result is Cancel by default, so the cancel button and Escape report Cancel; only
        ' btnOk sets OK.
        Me.DialogResult = DialogResult.Cancel
        SpolFun.BindRadioGroupWithEnum(me.BRadioGroupFADL, GetType(eVyberDLaleboFADL), True)
        BRadioGroupFADL.SelectedIndex = 0

        If PouziRozsirenySposobVyberu
            BLookUpEditSposobVyberuRozsireny.Properties.DataSource = DajDataPreTypVyberu(3)
        Else
            BLookUpEditSposobVyberuRozsireny.Properties.DataSource = DajDataPreTypVyberu(1)
        End If
        lcSposobVyberu.SetVisibility(False, False)

        BCalcEditDen.SetFormatInteger()

        ' Only document types whose movement type Tpoh equals 200 are offered, shown by KodNazov
        ' with Kod and Nazov columns.
        Dim oporTyptPotl = New XPCollectionSun(Of tDokladTyp)(mUow, DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tDokladTyp)(Function(f) f.TypPohybu.Tpoh = 200))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "KodNazov", oporTyptPotl, Nothing, {"Kod", "Nazov"}, Nothing, 0)

    End Sub


    ''' <summary>
    ''' It returns an unexecuted query of order documents for the mode, or Nothing when the user
    ''' dismisses the mode prompt.
    ''' </summary>
    Public Shared Function DajOznaceneTrvaleObjednavky(luow As Fw.Data.UnitOfWorkSun, appData As Fw.Data.AplikaciaData, gridview As DevExpress.XtraGrid.Views.Grid.GridView, typVyberu As String) As IQueryable(Of tDokladODPFV)
        Dim x1 = DajDataPreTypVyberu(1)
        Dim x2 = DajDataPreTypVyberu(2)
        Dim x3 = DajDataPreTypVyberu(3)
        Dim vybratyTypVyberu As Boolean
        Dim fvybratyTypVyberu As String
        ' With no mode passed, the user picks from x3 with its first entry preselected; Item1 says
        ' whether the choice was confirmed.
        If IsEmpty(typVyberu) Then
            With Info.VyberStringHodnotu("Výber objednávok", "", x3, x3.First)
                vybratyTypVyberu = .Item1
                fvybratyTypVyberu = .Item2
            End With
        Else
            vybratyTypVyberu = True
            fvybratyTypVyberu = typVyberu
        End If

        If vybratyTypVyberu = False Then
            Return Nothing
        End If

        ' Every branch narrows this base set of documents flagged OBJ; the LINQ query runs only
        ' when enumerated.
        Dim oporDokladyObj = New XPQuery(Of tDokladODPFV)(luow).Where(Function(d) d.OBJ)
        Select Case fvybratyTypVyberu
            Case eTypVyberu.OznaceneBloky.GetDescription
                ' ---------- vyberané objednávky s blokmi ----------------
                Dim oznoid = gridview.GetSelectedItems(Of tDokladODPFV).[Select](Function(f) f.Oid)
                Return oporDokladyObj.Where(Function(d) oznoid.Contains(d.Oid))
            Case eTypVyberu.ZnacenieOznaceneX.GetDescription
                ' ---------- vyberané objednávky 'X' ---------- 
                Return oporDokladyObj.Where(Function(d) d.OznacX = "X")
            Case eTypVyberu.ZnacenieOznaceneX.GetDescription
                ' ---------- vyberané objednávky 'VX' ----------
                Return oporDokladyObj.Where(Function(d) d.OznacVx.Contains(appData.AktualnyUzivatel.Id))
            Case eTypVyberu.VSecko.GetDescription
                Return oporDokladyObj
            Case Else

                ' The mode's position in x2 gives the day, x2(0) to 1 up to x2(6) to 7; any other
                ' text gives -9999.
                Dim attDen As Integer
                Select Case fvybratyTypVyberu
                    Case x2(0)
                        attDen = 1
                    Case x2(1)
                        attDen = 2
                    Case x2(2)
                        attDen = 3
                    Case x2(3)
                        attDen = 4
                    Case x2(4)
                        attDen = 5
                    Case x2(5)
                        attDen = 6
                    Case x2(6)
                        attDen = 7
                    Case Else
                        attDen = -9999
                End Select
                Dim attDenS = attDen.ToString
                ' ---------- vyberané objednávky na deň ----------
                ' VS_OBJ moze byt aj v starsom zapise s 0
                Return oporDokladyObj.Where(Function(o) o.VS_OBJ = attDenS OrElse (o.VS_OBJ.Replace("0", "") = attDenS AndAlso o.VS_OBJ.EndsWith(attDenS)))

        End Select

    End Function

    ''' <summary> DL alebo FA a DL (FADL) </summary>
    Private Enum eVyberDLaleboFADL As Integer
        <ComponentModel.Description("DL")>
        DL = 1

        <ComponentModel.Description("FA a DL")>
        FADL = 2
    End Enum

    Private Sub btnZrus_Click(sender As Object, e As EventArgs) Handles btnZrusit.Click
        Me.Close()
    End Sub

    Private Sub btnVykonajZmenu_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' This is the only place the result becomes OK, which is what turns on the Closing
        ' validation.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FormTrvaleObjGenerovanieVE_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub FormTrvaleObjGenerovanieVE_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The checks run in order and each failure overwrites err and moves focus, so only the
        ' last failing check is reported.
        If Me.DialogResult = DialogResult.OK Then
            Dim err = String.Empty
            If Den < 1 OrElse Den > 7 Then
                err = "Deň musí byť v rozsahu 1 - 7"
                BCalcEditDen.Select()
            End If
            If Datum = Nothing Then
                err = "Dátum musí byť zvolený"
                BDateEditDatum.Select()
            End If
            ' The Talbeto flag in the shared app data gates both the selection-mode requirement
            ' and the price-update prompt below.
            If mUow.AplikaciaData.SpolocneAppData.Talbeto AndAlso IsEmpty(TypVyberu) Then
                err = "Spôsob výberu musí byť zvolený"
                BLookUpEditTypVyberu.Select()
            End If

            If err <> String.Empty Then
                ' Cancelling the close keeps the dialog open with its values so the user can
                ' correct them.
                e.Cancel = True
                Info.Zakaz(err)
                Exit Sub
            End If


            If mUow.AplikaciaData.SpolocneAppData.Talbeto AndAlso PredGenerovanimAktualizovatCenyObj = False Then
                If Info.Yn("Nie je zapnuté aktualizovanie cien objednávok. Pokračovať?") = False Then
                    ' Answering no to the prompt keeps the dialog open instead of closing with OK.
                    e.Cancel = True
                End If

            End If


        End If

    End Sub

    ''' <summary>
    ''' Both events are routed here, but only Changing supplies ChangingEventArgs with NewValue, so
    ''' the Changed call does nothing.
    ''' </summary>
    Private Sub BLookUpEditSposobVyberuRozsireny_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditSposobVyberuRozsireny.EditValueChanging, BLookUpEditSposobVyberuRozsireny.EditValueChanged
        If e IsNot Nothing AndAlso TypeOf e Is DevExpress.XtraEditors.Controls.ChangingEventArgs Then
            Dim nv = (CType(DirectCast(e, DevExpress.XtraEditors.Controls.ChangingEventArgs).NewValue, Object))?.ToString()
            If IsNotEmpty(nv) Then
                Dim x2 = DajDataPreTypVyberu(2)
                ' The first three characters of the first day entry serve as a prefix. A new value
                ' starting with it has the prefix removed, and the trimmed rest is converted to
                ' the day number.
                Dim fnv = x2(0).Substring(0, 3)
                If nv.StartsWith(fnv) Then
                    Dim strDen = nv.Replace(fnv, String.Empty).Trim
                    BCalcEditDen.Value = strDen.ToInteger
                End If
            End If
        End If
    End Sub
End Class
End Namespace
