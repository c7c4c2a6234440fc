' Grid panel for tEswGeneratorUP records that paints rows red by their Vyradeny flag and offers
' two generation actions. Each action asks for confirmation, builds a PrepoctyOasis with its
' Priebeh progress sent to AplikaciaWin.AktualizujProgress, and runs in a new UnitOfWorkEcoSun. It
' then detaches the handler, refreshes the grid and shows any collected error text.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridEswGeneratorUP

    ''' <summary>
    ''' Returns Nothing when no row is focused.
    ''' </summary>
    Public ReadOnly Property EditObjectGenUP As tEswGeneratorUP
        Get
            Return Me.FocusedObject
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()
        Dim loStyleCon As New bStyleFormatConditionStatic
        loStyleCon = New bStyleFormatConditionStatic

        ' High priority lets the red fore colour win over other appearances on the same row.
        loStyleCon.Appearance.Options.HighPriority = True
        ' The True argument fills the "?" placeholder, so the stored expression matches rows whose
        ' Vyradeny is true.
        loStyleCon.Expression = CriteriaOperator.Parse(String.Format(" {0} = ? ", "Vyradeny"), True).ToString
        loStyleCon.Condition = FormatConditionEnum.Expression
        loStyleCon.Appearance.ForeColor = Color.Red
        loStyleCon.Appearance.Options.UseForeColor = True
        loStyleCon.ApplyToRow = True

        Me.AddFormatCondition(loStyleCon)
    End Sub


    Private Sub BarButtonItemGenerujFA_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerujFA.ItemClick
        ' Required because the confirmation text below reads Kvartal and DatumVystavenia from the
        ' focused object.
        If Me.FocusedObject Is Nothing Then Exit Sub

        Dim loOdpoved As Boolean
        loOdpoved = Info.Yn(String.Concat("Vygenerovať UP faktúry pre kvartál ", EditObjectGenUP.Kvartal.ToString, "/", EditObjectGenUP.DatumVystavenia.Year.ToString))
        If Not loOdpoved Then Exit Sub

        Dim loPrepoctyOasis As New PrepoctyOasis(Me.oAplikaciaData)
        AddHandler loPrepoctyOasis.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        Dim oUnitW As New UnitOfWorkEcoSun(oAplikaciaData)

        ' Loads the same record by Oid into the new unit of work, so generation works on an
        ' instance owned by that session rather than the grid's.
        Dim loObjectGen = oUnitW.GetObjectByOid(Of tEswGeneratorUP)(EditObjectGenUP)
        Dim loMsg As Text.StringBuilder = loPrepoctyOasis.GenerovanieUP(oUnitW, loObjectGen)
        RemoveHandler loPrepoctyOasis.Priebeh, AddressOf AplikaciaWin.AktualizujProgress

        Me.RefreshGrid()

        ' Any text in the builder means generation reported problems.
        If Not loMsg.ToString.IsEmpty Then
            Info.ZobrazitText("Chybné údaje pri generovaní UP", loMsg.ToString, True, True)
        End If
    End Sub

    ''' <summary>
    ''' This action uses no focused row, so it needs no selection check.
    ''' </summary>
    Private Sub BarButtonItemPfShop2022_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPfShop2022.ItemClick
        Dim loOdpoved As Boolean
        loOdpoved = Info.Yn("Vygenerovať predfaktúry pre SHOP 2022")
        If Not loOdpoved Then Exit Sub

        Dim loPrepoctyOasis As New PrepoctyOasis(Me.oAplikaciaData)
        AddHandler loPrepoctyOasis.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        Dim oUnitW As New UnitOfWorkEcoSun(oAplikaciaData)

        Dim loMsg As Text.StringBuilder = loPrepoctyOasis.GenerovaniePfShop2022(oUnitW)
        RemoveHandler loPrepoctyOasis.Priebeh, AddressOf AplikaciaWin.AktualizujProgress

        Me.RefreshGrid()

        If Not loMsg.ToString.IsEmpty Then
            Info.ZobrazitText("Chybné údaje pri generovaní UP", loMsg.ToString, True, True)
        End If
    End Sub
End Class
