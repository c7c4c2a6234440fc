' Lookup editor for VAT rates on document lines, using the same date-driven validity filter as the
' plain rate editor. A credit-note check box additionally switches the shift of the lower bound on
' or off. Init stores the context, related field names, the driving date and the check box,
' applies the filter, and formats the first column as n0 or n2 depending on whether any stored
' rate has a fractional percentage. The same format rewrites the displayed text. The added plus
' button opens PolSposobUplatneniaDPH for this editor when a rate is chosen.
Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls


<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraEditors.LookUpEdit)), System.ComponentModel.ToolboxItem(True)>
Public Class bLookUpEditDphPol
    Inherits Fw.Win.bLookUpEdit



#Region "Declaration"
    Public uow As Fw.Data.UnitOfWorkSun
    Public TypPohybu As EcoSun.Data.tTypPohybu
    Public EditCollection As Fw.Data.XPCollectionSun
    Public EditObject As Fw.Data.XPObjectObneDor
    Public DphPlneniePole As String = "DphPlnenie"
    Public KoeficientPole As String = "Koeficient"
    Public PomernyOdpocetPole As String = "PomernyOdpocet"
    Public PomernyOdpocetZakladPole As String = "PomernyOdpocetZaklad"
    Public BezKrateniaZakladuPole As String = "BezKrateniaZakladu"
    Public PosunHornuHranicu As Integer
    ''' <summary>
    ''' Shift as passed to init, kept so the credit-note handler can restore it after having set the
    ''' active shift to 0.
    ''' </summary>
    Private lPosunHornuHranicu As Integer

    Private WithEvents RiadiaciDatum As Fw.Win.bDateEdit
    Private WithEvents RiadiDobropis As Fw.Win.bCheckEdit
    ''' <summary>
    ''' Shared by both EditValueChanged handlers: whichever of the date or the check box changes
    ''' first refilters and sets it, and later changes of either skip the refilter.
    ''' </summary>
    Private PrvyInit As Boolean = False
#End Region


    Private ReadOnly Property format As String
        Get
            ' Queries all tDphSadzba through the unit of work on every read; rates 20 and 10 have
            ' fractional part 0 and give n0, while a rate of 9.5 leaves 0.5 and gives n2. Without
            ' a unit of work the result is n0.
            If Not uow Is Nothing AndAlso uow.Query(Of EcoSun.Data.tDphSadzba) _
                    .Any(Function(s) s.Percento - Math.Floor(s.Percento) <> 0) Then
                Return "n2"
            Else
                Return "n0"
            End If
        End Get
    End Property

#Region "Buttons"
    Public DphButton As New DevExpress.XtraEditors.Controls.EditorButton

#End Region

#Region "Override"
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()

        If Fw.Base.Systemove.IsDesignMode Then
            Exit Sub
        End If

        CType(Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
        AddButtons()
    End Sub
#End Region

#Region "Methods"

    Private Sub AddButtons()
        DphButton.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus
        DphButton.Visible = True
        DphButton.Enabled = True
        CType(Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(DphButton)

    End Sub

    Private Sub bLookUpEditDphPol_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles Me.ButtonClick
        ' Index 1 is the second button, the slot DphButton takes when the editor starts with a
        ' single button; the dialog opens only when a rate is selected.
        If e.Button.Index = 1 AndAlso Fw.Data.DataSpolFun.MaHodnotu(EditValue) Then
            Dim x As New PolSposobUplatneniaDPH(Me)
            x.ShowDialog()
        End If
    End Sub

    Public Sub init(ByVal luow As Fw.Data.UnitOfWorkSun, ByVal lTypPohybu As EcoSun.Data.tTypPohybu, ByVal lRiadiaciDatum As Fw.Win.bDateEdit, ByVal lEditCollection As Fw.Data.XPCollectionSun, ByVal lEditObject As Fw.Data.XPObjectObneDor, ByVal lDphPlneniePole As String, ByVal lKoeficientPole As String, ByVal lPomernyOdpocetPole As String, ByVal lPomernyOdpocetZakladPole As String, ByVal lBezKrateniaZakladuPole As String)
        ' Short form: shift 0 and no credit-note check box, so RiadiDobropis stays Nothing and its
        ' handler never fires.
        init(luow, lTypPohybu, lRiadiaciDatum, lEditCollection, lEditObject, lDphPlneniePole, lKoeficientPole, lPomernyOdpocetPole, lPomernyOdpocetZakladPole, lBezKrateniaZakladuPole, 0, Nothing)
    End Sub
    Public Sub init(ByVal luow As Fw.Data.UnitOfWorkSun, ByVal lTypPohybu As EcoSun.Data.tTypPohybu, ByVal lRiadiaciDatum As Fw.Win.bDateEdit, ByVal lEditCollection As Fw.Data.XPCollectionSun, ByVal lEditObject As Fw.Data.XPObjectObneDor, ByVal lDphPlneniePole As String, ByVal lKoeficientPole As String, ByVal lPomernyOdpocetPole As String, ByVal lPomernyOdpocetZakladPole As String, ByVal lBezKrateniaZakladuPole As String, ByVal lPosun As Integer, ByVal lTypDobropis As Fw.Win.bCheckEdit)

        uow = luow
        TypPohybu = lTypPohybu
        EditCollection = lEditCollection
        EditObject = lEditObject
        RiadiaciDatum = lRiadiaciDatum
        DphPlneniePole = lDphPlneniePole
        KoeficientPole = lKoeficientPole
        PomernyOdpocetPole = lPomernyOdpocetPole
        PomernyOdpocetZakladPole = lPomernyOdpocetZakladPole
        BezKrateniaZakladuPole = lBezKrateniaZakladuPole
        RiadiDobropis = lTypDobropis
        PosunHornuHranicu = lPosun
        lPosunHornuHranicu = lPosun
        NastavCriteriaPodlaDatumu()

        Me.Properties.Columns(0).FormatType = FormatType.Numeric
        ' The column format is read once here, so rates added afterwards do not change it.
        Me.Properties.Columns(0).FormatString = format

        Me.Properties.Columns(0).Alignment = HorzAlignment.Near
    End Sub

#End Region

#Region "Events"

    Private Sub RiadiaciDatum_Validated(sender As Object, e As EventArgs) Handles RiadiaciDatum.Validated
        NastavCriteriaPodlaDatumu()
    End Sub


    Private Sub NastavCriteriaPodlaDatumu()
        Dim crito As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        If Fw.Data.DataSpolFun.MaHodnotu(RiadiaciDatum.EditValue) Then
            ' Example: driving date D with shift 2 keeps rates valid from on or before D until on
            ' or after D minus two months; with shift 0 the rate must be valid on D itself.
            crito = DevExpress.Data.Filtering.CriteriaOperator.Parse(
                String.Format("{0}<=? and {1}>=?", "PlatnostOd", "PlatnostDo"),
                RiadiaciDatum.EditValue,
                CDate(RiadiaciDatum.EditValue).AddMonths(-1 * PosunHornuHranicu))
        End If

        If TypeOf Properties.DataSource Is Fw.Data.XPCollectionSun Then
            DirectCast(Properties.DataSource, Fw.Data.XPCollectionSun).Criteria = crito
        End If

    End Sub

    Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
        MyBase.OnBindingContextChanged(e)

    End Sub

    Private Sub RiadiaciDatum_EditValueChanged(sender As Object, e As EventArgs) Handles RiadiaciDatum.EditValueChanged
        If Not PrvyInit Then
            NastavCriteriaPodlaDatumu()
            PrvyInit = True
        End If

    End Sub

    Private Sub RiadiaciDobropis_EditValueChanged(sender As Object, e As EventArgs) Handles RiadiDobropis.EditValueChanged
        If Not PrvyInit Then
            ' Checked restores the shift from init, unchecked drops it to 0 so the lower bound
            ' equals the driving date.
            If RiadiDobropis.EditValue = True Then
                PosunHornuHranicu = lPosunHornuHranicu
            Else
                PosunHornuHranicu = 0
            End If

            NastavCriteriaPodlaDatumu()
            PrvyInit = True
        End If
    End Sub

    Private Sub bLookUpEditDphPol_CustomDisplayText(sender As Object, e As CustomDisplayTextEventArgs) Handles Me.CustomDisplayText
        ' The guards leave the text unchanged when nothing is selected, the value is null or the
        ' text is not numeric; otherwise display text 20 stays 20 under n0 and gets two decimals
        ' under n2.
        If Not Fw.Data.DataSpolFun.MaHodnotu(EditValue) Then Return
        If e.Value Is Nothing Then Return
        If Not IsNumeric(e.DisplayText) Then Return

        e.DisplayText = CDec(e.DisplayText).ToString(format)
    End Sub

    Private Sub bLookUpEditDphPol_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Assigning Nothing to the WithEvents fields also detaches their Handles clauses from the
        ' date editor and the check box.
        uow = Nothing
        TypPohybu = Nothing
        EditCollection = Nothing
        EditObject = Nothing
        RiadiaciDatum = Nothing
        RiadiDobropis = Nothing
    End Sub

#End Region


End Class
