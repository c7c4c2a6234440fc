' Recalculates prices on the items of documents whose type carries movement code 251, over a range
' the user picks on this form. The constructor binds the editors to a
' HromadnaPredkontaciaOasisHelper that holds the chosen range, period, document type and dates.
' Load fills default dates and enables the show/hide logic for the range editors. The run button
' validates the form, selects the documents for the chosen range, and copies each item's
' PriemernaCena into its counterpart item. It commits one document at a time. String equality in
' this file uses text comparison.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data.HromadnaPredkontaciaOasisHelper
Imports ObneDor.SelneRix.Data.HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie

Namespace SelneRix.Win.Fenrevel
Public Class PrepocetCienDokladovPI
    Inherits ObneDor.Fw.Win.bXtraFormParam

    ''' <summary>
    ''' The single unit of work used for the type lookup, the document queries, the counterpart
    ''' items and the commits.
    ''' </summary>
    Private Uow As UnitOfWorkSelneRix
    Private _dataTableObdo As System.Data.DataTable = Nothing
    Private compareValidationIsNotBlank As ValidationNieJePrazdny
    Private customValidationRuleDatumOdDo As Fw.Win.ValidationRuleDatumOdDo
    ''' <summary>
    ''' Stays False until Load has set the dates, so ZmenRozsahPredkontacie does nothing for range
    ''' changes raised before then.
    ''' </summary>
    Private loadovane As Boolean = False
    Private PrepocetUdaje As HromadnaPredkontaciaOasisHelper

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        Inicializacia()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Private Sub Inicializacia()
        If Systemove.IsDesignMode Then Return

        ' Uow and PrepocetUdaje must exist before any binding below, because every editor binds to
        ' PrepocetUdaje.
        Uow = New UnitOfWorkSelneRix(Me.AplikaciaWin.AplikaciaData)
        PrepocetUdaje = New HromadnaPredkontaciaOasisHelper(DirectCast(Uow.AplikaciaData, AplikaciaDataSelnerix))

        ' A calendar year gets the period list without the year object, and with 0 where other
        ' years pass the current period.
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            SpolFun.NastavObdobia(Me._dataTableObdo, Me.BGridLookUpEditObdobie, 0, False)
        Else
            SpolFun.NastavObdobia(Me._dataTableObdo, Me.BGridLookUpEditObdobie, Uow.AplikaciaData.ROT.Obdobie, False, Uow.AplikaciaData.ROT.AppRok)
        End If
        ' OnPropertyChanged writes each change of the period editor into PrepocetUdaje.Obdobie
        ' immediately.
        BGridLookUpEditObdobie.DataBindings.Add("EditValue", PrepocetUdaje, "Obdobie", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged)

        Dim crit As CriteriaOperator
        ' Limits the document-type lookup to types with movement code 251, the same filter the run
        ' button uses.
        crit = CriteriaOperator.Parse("TypPohybu.Kod = ?", 251)
        SpolFun.BindXpoLookupView(Me.BLookUpEditXpcTypDokladu, "KodNazov", DataSpolFun.GetView(Of tDokladTyp)(Uow, crit, Nothing), "TypDokladu", _
         New String() {"Kod", "Nazov", "$KodNazov"}, PrepocetUdaje, 0, -1, "EditValueObject")
        SpolFun.BindRadioGroupWithEnum(BRadioGroupRozsah, GetType(eRozsahPredkontacie), "RozsahPredkontacie", PrepocetUdaje)


        SpolFun.BindXpoTextEdit(Me.BDateEditDo, "DatumDo", Me.PrepocetUdaje, Nothing, True)
        SpolFun.BindXpoTextEdit(Me.BDateEditOd, "DatumOd", Me.PrepocetUdaje, Nothing, True)
        Me.InitValidationRules()

    End Sub
    Private Sub InitValidationRules()
        ' Skips rules on controls that are not visible, so the editors hidden by
        ' ZmenRozsahPredkontacie are not validated.
        Me.dxValidationProvider1.ValidateHiddenControls = False

        ' One rule instance checks the from/to pair, and it is attached to both date editors.
        Me.customValidationRuleDatumOdDo = New ObneDor.Fw.Win.ValidationRuleDatumOdDo("1", Me.BDateEditOd, Me.BDateEditDo, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
        Me.compareValidationIsNotBlank = New ObneDor.Fw.Win.ValidationNieJePrazdny
        Me.dxValidationProvider1.SetValidationRule(Me.BDateEditOd, customValidationRuleDatumOdDo)
        Me.dxValidationProvider1.SetValidationRule(Me.BDateEditDo, customValidationRuleDatumOdDo)
        Me.dxValidationProvider1.SetValidationRule(Me.BGridLookUpEditObdobie, Me.compareValidationIsNotBlank)
    End Sub

    ''' <summary>
    ''' Hides the period editor, both date editors and the label between them, then shows only what
    ''' the chosen range needs. The period range shows the period editor, and the date range shows
    ''' both dates and the label. The X, V and all ranges show no extra input.
    ''' </summary>
    Private Sub ZmenRozsahPredkontacie(akaHodnota As eRozsahPredkontacie)
        If Me.loadovane Then
            Me.LayoutControlItemObdobie.ContentVisible = False
            Me.LayoutControlItemDateOd.ContentVisible = False
            Me.LayoutControlItemDateDo.ContentVisible = False
            Me.SimpleLabelItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            Select Case akaHodnota
                Case eRozsahPredkontacie.ZaObdobie
                    Me.LayoutControlItemObdobie.ContentVisible = True
                Case eRozsahPredkontacie.OznacX

                Case eRozsahPredkontacie.OznaxV

                Case eRozsahPredkontacie.Rozsahdatumov
                    Me.LayoutControlItemDateOd.ContentVisible = True
                    Me.SimpleLabelItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Me.LayoutControlItemDateDo.ContentVisible = True
                Case eRozsahPredkontacie.Vsetky

            End Select
        End If
    End Sub
    Private Sub BRadioGroup1_EditValueChanged(sender As Object, e As System.EventArgs) Handles BRadioGroupRozsah.EditValueChanged
        Me.ZmenRozsahPredkontacie(CType(Me.BRadioGroupRozsah.EditValue, ObneDor.EcoSun.Data.HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie))
    End Sub

    Private Sub GenerAutoPredkontacii_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Return

        ' In a calendar year the current period is used as the month, so period 2 of a leap year
        ' gives day 1 to day 29 of month 2. Otherwise the year object supplies the period's start
        ' and end.
        If Me.AplikaciaData.ROT.AppRok.JeKalendarny Then
            Me.BDateEditOd.EditValue = New Date(CInt(Me.AplikaciaData.ROT.AppRok.Rok), Me.AplikaciaData.ROT.Obdobie, 1)
            Me.BDateEditDo.EditValue = New Date(CInt(Me.AplikaciaData.ROT.AppRok.Rok), Me.AplikaciaData.ROT.Obdobie, Date.DaysInMonth(CInt(Me.AplikaciaData.ROT.AppRok.Rok), Me.AplikaciaData.ROT.Obdobie))
        Else
            Me.BDateEditOd.EditValue = Me.AplikaciaData.ROT.AppRok.ZaciatokObdobia(Me.AplikaciaData.ROT.Obdobie)
            Me.BDateEditDo.EditValue = Me.AplikaciaData.ROT.AppRok.KoniecObdobia(Me.AplikaciaData.ROT.Obdobie)
        End If
        ' Set only after the dates are filled, then the current range is applied once so the
        ' layout matches it.
        Me.loadovane = True
        Me.ZmenRozsahPredkontacie(CType(Me.BRadioGroupRozsah.EditValue, ObneDor.EcoSun.Data.HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie))
    End Sub

    Private Sub BSimpleButtonKoniec_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonKoniec.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButtonPredkont_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPredkont.Click
        ' Pushes any pending editor value into PrepocetUdaje before the range, period and dates
        ' are read.
        Me.BindingContext(Me.PrepocetUdaje).EndCurrentEdit()

        If Me.dxValidationProvider1.ValidateEx Then
            Dim zoznamDokladov As New List(Of ObneDor.EcoSun.Data.tDokladVI)
            ' Every branch keeps movement code 251. The date range compares date parts only, so
            ' both boundary days are included.
            Select Case Me.PrepocetUdaje.RozsahPredkontacie
                Case eRozsahPredkontacie.ZaObdobie
                    zoznamDokladov = (From d As tDokladVI In New XPQuery(Of tDokladVI)(Me.Uow)
                                     Where d.Typ.TypPohybu.Kod = 251 AndAlso d.ObdobieMesiac = CInt(Me.PrepocetUdaje.Obdobie)).ToList
                Case eRozsahPredkontacie.OznacX
                    zoznamDokladov = (From d As tDokladVI In New XPQuery(Of tDokladVI)(Me.Uow)
                                     Where d.Typ.TypPohybu.Kod = 251 AndAlso d.OznacX = "X").ToList
                Case eRozsahPredkontacie.OznaxV
                    zoznamDokladov = (From d As tDokladVI In New XPQuery(Of tDokladVI)(Me.Uow)
                                         Where d.Typ.TypPohybu.Kod = 251 AndAlso d.OznacVx = "V").ToList
                Case eRozsahPredkontacie.Rozsahdatumov
                    zoznamDokladov = (From d As tDokladVI In New XPQuery(Of tDokladVI)(Me.Uow)
                                        Where d.Typ.TypPohybu.Kod = 251 AndAlso d.Datum.Date >= Me.PrepocetUdaje.DatumOd.Date AndAlso d.Datum.Date <= Me.PrepocetUdaje.DatumDo.Date).ToList
                Case eRozsahPredkontacie.Vsetky
                    zoznamDokladov = (From d As tDokladVI In New XPQuery(Of tDokladVI)(Me.Uow)
                                Where d.Typ.TypPohybu.Kod = 251).ToList
            End Select
            For Each doklad As tDokladVI In zoznamDokladov
                For Each item As tPolFS In doklad.Polozky
                    ' Loads the counterpart item by its key ProtiOid into the same unit of work,
                    ' so the later commit includes the change.
                    Dim original As tPolFS = DirectCast(Me.Uow.GetObjectByKey(GetType(tPolFS), item.ProtiOid), tPolFS)
                    original.CenaBezDph = item.PriemernaCena
                    ' Marks the counterpart item as manually changed after its price is
                    ' overwritten.
                    original.MaZmenyManualne = True
                Next
                doklad.Protidoklad.Save()
                ' Committing inside the loop keeps the documents already processed saved even if a
                ' later document fails.
                Me.Uow.CommitChanges()
            Next
        End If
        ' Closes the form whether or not validation passed.
        Me.Close()
    End Sub
End Class
End Namespace
