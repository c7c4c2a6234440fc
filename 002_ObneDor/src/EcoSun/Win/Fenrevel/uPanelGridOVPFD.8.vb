' Provides the toolbar actions of a grid panel that lists tDokladOVPFD documents: a test export of
' the marked orders through PrepojenieOBRAREL, e-mailing the focused order to its supplier, and
' opening or running imports and a check. The nested combo helper offers the filter choices
' "Všetky", "Nevybavené" and "Vybavené" and turns the chosen key into criteria on the Vybavena
' field. Option Compare Text makes string comparisons here case-insensitive, including the Select
' Case on the combo key.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel

    Partial Public Class uPanelGridOVPFD
        Inherits uPanelGrid

        Private Sub ObrarelGenerovanieTestObneDor()
            ' A Nothing result ends the action before any export or grid refresh.
            Dim xpc As XPCollectionSun = DajOznacene("Export objednávok do SELVAVAN", "Exportovať", Nothing, False, False, False, False, CType(0, eTypVyberu))
            If xpc Is Nothing Then Exit Sub

            Dim pr As New PrepojenieOBRAREL(ADE)
            pr.TestObneDor = True
            ' The progress callbacks are set only for the generation call and cleared right after
            ' it, so pr keeps no references to the application's progress bar methods.
            pr.FuncZobrazProgressbarZDatInit = AddressOf Fw.Win.AplikaciaWin.ProgressBarInit
            pr.FuncZobrazProgressbarZDatUpdate = AddressOf Fw.Win.AplikaciaWin.ProgressBarUpdate
            pr.FuncZobrazProgressbarZDatClose = AddressOf Fw.Win.AplikaciaWin.ProgressBarClose
            ' Each marked item is cast to tDokladOVPFD, so an item of another type would raise
            ' InvalidCastException.
            Dim v As PrepojenieOBRAREL.PrepojenieObrarelVysledok = pr.GenerovatObjednavkyVystavene(True, xpc.Cast(Of tDokladOVPFD).ToList(), True)
            pr.FuncZobrazProgressbarZDatInit = Nothing
            pr.FuncZobrazProgressbarZDatUpdate = Nothing
            pr.FuncZobrazProgressbarZDatClose = Nothing

            ' The result message is shown only when it is not empty, but the grid is refreshed in
            ' either case.
            If v.Sprava.IsNotEmpty Then
                Fw.Win.Info.ZobrazitText("Priebeh", v.Sprava, True, True)
            End If

            RefreshGrid()

        End Sub

#Region "Pomocné triedy"
        Private Enum eEdiStruktura
            Original = 1
            D96A = 2
        End Enum

        Private Class VyberStavOVPFDHelper : Inherits ToolbarComboHelper

            Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
                MyBase.New(lPanel, lBarEditItemVyber)
            End Sub

            Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
                MyBase.NastavCriteria(lToolbarComboItem)
                ' Only "V" and "N" set new criteria. For "VSETKY", CriteriaVyber keeps whatever
                ' the base call set.
                Select Case lToolbarComboItem.Kluc.ToString()
                    Case "V"
                        ' "V", "N" and "+" in Vybavena all count as done, and the three parameters
                        ' fill the ? marks in order.
                        Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ?) or ({1} = ?) or ({2} = ?)", "Vybavena", "Vybavena", "Vybavena"), New Object() {"V", "N", "+"})
                    Case "N"
                        ' Not done means "-", an empty string or a null Vybavena, so rows with no
                        ' value still appear under "Nevybavené".
                        Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ?) Or ({1} = ?) Or (IsNull({2}))", "Vybavena", "Vybavena", "Vybavena"), New Object() {"-", ""})
                End Select
            End Sub

            ''' <summary>
            ''' The three choices are added after the base fill, in the order Všetky, Nevybavené,
            ''' Vybavené, each keyed by its Kluc.
            ''' </summary>
            Public Overrides Sub NaplnZoznam()
                MyBase.NaplnZoznam()

                Dim StavOVPFDItem As New StavOVPFDItem()
                StavOVPFDItem.Nazov = "Všetky"
                StavOVPFDItem.Kluc = "VSETKY"
                Zoznam.Add(StavOVPFDItem.Kluc, StavOVPFDItem)

                StavOVPFDItem = New StavOVPFDItem()
                StavOVPFDItem.Nazov = "Nevybavené"
                StavOVPFDItem.Kluc = "N"
                Zoznam.Add(StavOVPFDItem.Kluc, StavOVPFDItem)

                StavOVPFDItem = New StavOVPFDItem()
                StavOVPFDItem.Nazov = "Vybavené"
                StavOVPFDItem.Kluc = "V"
                Zoznam.Add(StavOVPFDItem.Kluc, StavOVPFDItem)
            End Sub

            Private Class StavOVPFDItem
                Inherits ToolbarComboItem
                Public Nazov As String

                Public Sub New()
                    Nazov = String.Empty
                End Sub

                ''' <summary>
                ''' Returning Nazov makes the combo display the label instead of the type name.
                ''' </summary>
                Public Overrides Function ToString() As String
                    Return Nazov
                End Function
            End Class
        End Class
#End Region

        Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
            ' Passes this panel and the document code "OVPFD" to the shared check.
            SpolFunES.KontrolaFinstatIcDPH(Me, "OVPFD")
        End Sub

        Private Sub BarButtonItemObrarelMailDodavatelovi_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemObrarelMailDodavatelovi.ItemClick
            ' Acts only on the focused row, which must be a tDokladOVPFD or the cast fails.
            If FocusedObject Is Nothing Then Exit Sub
            Dim OVPFD As tDokladOVPFD = CType(FocusedObject, tDokladOVPFD)
            If Info.Yn(String.Format("Odoslať e-mail s OBJV {0} dodávateľovi?", OVPFD.CisloOBJ)) Then
                ' The progress list is initialised before sending so the mailing step can report
                ' into it, and it is shown only after sending returns.
                Info.ListInicializacia("Odoslanie mailu dodávateľovi", "Priebeh spracovania:", True, Integer.MinValue, Integer.MaxValue)
                SpolfunOasis.PosliMailDodavateloviOBRAREL(OVPFD, oAplikaciaWin)
                Info.ListShowDialog(False)
            End If
        End Sub

        Private Sub BarButtonItemImportHelios_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportHelios.ItemClick
            Dim lForm As New ImportIneAPIHelios(ADE, oAplikaciaWin)
            ' The import form opens modally, so the panel waits until it closes.
            lForm.ShowDialog()
        End Sub

        Private Sub BarButtonItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
            ' Runs the EcoSun online import for issued orders.
            SpolFunES.ImportEcoSunOnline(SpolFunES.eTypImportEcoSunOnline.ObjVystavene, oAplikaciaWin)
        End Sub


    End Class

End Namespace
