' Shows the purchase records of a stock card in a grid, plus a reservation mode in which the same
' panel lists the reservations of a purchase. The constructor puts the grid into browse-only mode
' and adds three buttons to the functions menu. Setting JeRezervacia switches the reserve button
' to releasing, hides the two maintenance buttons and turns New, Edit and Delete back on; the
' overrides then send those actions to AkciaClick instead of the base edit form. Every change runs
' in a fresh unit of work from VytvorPracovnuUow and is committed there. ObnovNakup then reloads
' the card and refreshes the panels while keeping the focused row and scroll position.
Option Strict On

Imports DevExpress.XtraBars
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Public Class NakupyPanel : Inherits Fw.Win.uPanelGrid

        Private ReadOnly Rezervovat As BarButtonItem
        Private ReadOnly ObnovitCeny As BarButtonItem
        Private ReadOnly Prepocitat As BarButtonItem

        ''' <summary>
        ''' Changed only through JeRezervacia, so the button captions and visibility stay in step
        ''' with the mode.
        ''' </summary>
        Private _JeRezervacia As Boolean

        Public Sub New()
            ' All editing starts disabled; only ZobrazEditacneFunkcieRezervacii turns it back on,
            ' and only in reservation mode.
            NechcemNovyDvojklik = True
            NieBaseGridDvojklik = True

            OpravaDisabled = True
            NovyDisabled = True
            VymazDisabled = True

            VypniEdit = True
            NechcemEditEnter = True
            jePrezeraciMod = True
            SchovavatTooBar = False

            Rezervovat = New BarButtonItem(BarManagerGrid, "Rezervovať nákup") With {.Name = "btnRezervovatNakup"}
            ObnovitCeny = New BarButtonItem(BarManagerGrid, "Obnoviť ceny zo zdrojových príjmov") With {.Name = "btnObnovitCenyNakupov"}
            Prepocitat = New BarButtonItem(BarManagerGrid, "Overiť / prepočítať nákupy karty") With {.Name = "btnPrepocitatNakupy"}

            BarSubItemFunkcieBase.AddItem(Rezervovat)
            BarSubItemFunkcieBase.AddItem(Prepocitat)
            BarSubItemFunkcieBase.AddItem(ObnovitCeny)

            ' AkciaClick reads JeRezervacia at click time, so this one button reserves a purchase
            ' in normal mode and releases a reservation in reservation mode.
            AddHandler Rezervovat.ItemClick, AddressOf AkciaClick
            AddHandler ObnovitCeny.ItemClick, Sub() UdrzbaNakupu(False)
            AddHandler Prepocitat.ItemClick, Sub() UdrzbaNakupu(True)

            ' Runs again from PoInit after base initialisation, so settings made before the panel
            ' was initialised are applied again.
            ZobrazFunkcieNakupov()
        End Sub

        Public Property JeRezervacia As Boolean
            Get
                Return _JeRezervacia
            End Get
            Set(value As Boolean)
                _JeRezervacia = value
                Rezervovat.Caption = If(value, "Uvoľniť rezerváciu", "Rezervovať nákup")
                Prepocitat.Visibility = If(value, BarItemVisibility.Never, BarItemVisibility.Always)
                ObnovitCeny.Visibility = If(value, BarItemVisibility.Never, BarItemVisibility.Always)
                ' Editing is enabled only when the value is True; setting False does not call
                ' anything here that disables it.
                If value Then ZobrazEditacneFunkcieRezervacii()
            End Set
        End Property

        Public Overrides Sub PoInit()
            MyBase.PoInit()
            ZobrazFunkcieNakupov()
        End Sub

        Public Sub ZobrazFunkcieNakupov()
            BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always
            If JeRezervacia Then ZobrazEditacneFunkcieRezervacii()
            SchovajToolbar(True)
        End Sub

        Private Sub ZobrazEditacneFunkcieRezervacii()
            NovyDisabled = False
            OpravaDisabled = False
            ' Grid double-click follows ZakazEdit instead of being forced off as in the
            ' constructor.
            NieBaseGridDvojklik = ZakazEdit
            VymazDisabled = False
            VypniEdit = False
            jePrezeraciMod = False
            BarButtonItemNovy.Visibility = BarItemVisibility.Always
            BarButtonItemOprava.Visibility = BarItemVisibility.Always
            BarButtonItemVymaz.Visibility = BarItemVisibility.Always
        End Sub

        Public Overrides Sub EditacnyFormularSpust(EditMod As Fw.Win.EditMod, Optional CisloKopie As Integer = 0)
            If Not JeRezervacia Then
                MyBase.EditacnyFormularSpust(EditMod, CisloKopie)
                Return
            End If

            ' In reservation mode, edit modes other than Novy and Oprava do nothing.
            Select Case EditMod
                Case Fw.Win.EditMod.Novy : AkciaClick(BarButtonItemNovy, Nothing)
                Case Fw.Win.EditMod.Oprava : AkciaClick(BarButtonItemOprava, Nothing)
            End Select
        End Sub

        Public Overrides Sub Vymaz()
            If Not JeRezervacia Then
                MyBase.Vymaz()
                Return
            End If

            AkciaClick(BarButtonItemVymaz, Nothing)
        End Sub

        Private Sub UdrzbaNakupu(prepocet As Boolean)
            ' In reservation mode the focused row is a reservation, so the cast yields Nothing and
            ' the method returns.
            Dim nakup = TryCast(Data.GetFocusedDataObject(GridView), tKartaStavNakup)
            If nakup Is Nothing Then Return

            Try
                Using uow = VytvorPracovnuUow()
                    ' The card is loaded by Oid into the new unit of work, so the service changes
                    ' that session's copy; the grid's objects stay stale until ObnovNakup reloads
                    ' them.
                    Dim karta = uow.GetObjectByKey(Of tKarta)(nakup.Karta.Oid)

                    If prepocet Then
                        NakupySluzba.Prepocitaj(karta)
                    Else
                        NakupySluzba.ObnovCeny(karta)
                    End If

                    uow.CommitChanges()
                End Using

                ' Runs only after a successful commit; if the service or the commit throws, the
                ' unit of work is disposed uncommitted and the error is shown instead.
                ObnovNakup(nakup)
            Catch ex As Exception
                ZobrazChybu(ex)
            End Try
        End Sub

        Private Sub ObnovNakup(nakup As tKartaStavNakup)
            ' In reservation mode the purchase row lives in the parent panel, so that panel's
            ' focus and scroll are restored.
            Dim obnovovanyPanel As Fw.Win.uPanelGrid = If(JeRezervacia, ParentPanel, Me)

            Dim fokusovanyOid = nakup.Oid
            ' Read before the refresh, which can reset both focus and scroll.
            Dim vrchnyRiadok = obnovovanyPanel.GridView.TopRowIndex

            Dim karta = nakup.Karta
            ' Reloads the card in the grid's own session so it picks up what the separate unit of
            ' work committed.
            karta.Uow.Reload(karta)

            Dim korenovyPanel As Fw.Win.uPanelGrid = Me
            ' Walks up to the top panel so the whole chain of panels is refreshed from its root.
            Do While korenovyPanel.ParentPanel IsNot Nothing
                korenovyPanel = korenovyPanel.ParentPanel
            Loop
            korenovyPanel.RefreshGrid()

            Dim index = obnovovanyPanel.GridView.LocateByValue("Oid", fokusovanyOid)
            ' If the purchase is no longer in the grid, focus is left where the refresh put it.
            If index < 0 Then Return

            obnovovanyPanel.SetRowPosition(index, False)
            ' The old top row is set back first; MakeRowVisible then scrolls only if the focused
            ' row would be off screen.
            obnovovanyPanel.GridView.TopRowIndex = vrchnyRiadok
            obnovovanyPanel.GridView.MakeRowVisible(index)
            obnovovanyPanel.RefreshDataOdParenta()
        End Sub

        Protected Overridable Function VytvorPracovnuUow() As UnitOfWorkEcoSun
            Return New UnitOfWorkEcoSun(oAplikaciaData)
        End Function

        Protected Overridable Sub ZobrazChybu(chyba As Exception)
            Info.Vystraha(chyba.Message)
        End Sub

        Protected Overridable Function PotvrdUvolnenie(rezervacia As tRezervaciaNakupu) As Boolean
            ' "n3" formats the quantity with three decimals and culture group separators.
            Return Info.Yn("Uvoľniť zostávajúcich " & rezervacia.Zostatok_mj.ToString("n3") & " MJ rezervácie?")
        End Function

        Protected Overridable Function PotvrdVymazanie(rezervacia As tRezervaciaNakupu) As Boolean
            Return Info.Yn("Chcete skutočne vymazať rezerváciu " & rezervacia.Rezervovane_mj.ToString("n3") & " MJ?")
        End Function

        Protected Overridable Function RezervujNakup(nakup As tKartaStavNakup) As Boolean
            Using formular As New RezervaciaNakupuDialog(oAplikaciaWin, nakup)
                Return formular.ShowDialog(FindForm) = DialogResult.OK
            End Using
        End Function

        Protected Overridable Function UpravRezervaciu(rezervacia As tRezervaciaNakupu) As Boolean
            Using formular As New RezervaciaNakupuDialog(oAplikaciaWin, rezervacia)
                Return formular.ShowDialog(FindForm) = DialogResult.OK
            End Using
        End Function

        Private Sub AkciaClick(sender As Object, e As ItemClickEventArgs)
            Try
                ' Normal mode: every click reserves the focused purchase. Reservation mode: New
                ' reserves the parent's focused purchase, Oprava edits the focused reservation,
                ' Vymaz deletes it, and the reserve button releases it.
                Dim ideDoKarty = Not JeRezervacia OrElse sender Is BarButtonItemNovy
                Dim ideUpravitRezervaciu = JeRezervacia AndAlso sender Is BarButtonItemOprava
                Dim ideVymazatRezervaciu = JeRezervacia AndAlso sender Is BarButtonItemVymaz

                Dim pouziDataPanel = ideDoKarty AndAlso JeRezervacia
                ' A new reservation needs the parent's purchase; with no parent panel nothing
                ' happens.
                If pouziDataPanel AndAlso ParentPanel Is Nothing Then Return

                Dim focusovanyObjekt = TryCast(If(pouziDataPanel, ParentPanel.Data.GetFocusedDataObject(ParentPanel.GridView), Data.GetFocusedDataObject(GridView)), XPObjectObneDor)
                If focusovanyObjekt Is Nothing Then Return

                ' Taken from the grid's object before the unit of work exists, so it points at the
                ' purchase to refresh afterwards.
                Dim nakupKVyvolaniuRezervacieKarty As tKartaStavNakup = Nothing
                If TypeOf focusovanyObjekt Is tRezervaciaNakupu Then
                    nakupKVyvolaniuRezervacieKarty = DirectCast(focusovanyObjekt, tRezervaciaNakupu).Nakup
                End If

                Using uow = VytvorPracovnuUow()
                    If ideDoKarty Then
                        Dim nakup = uow.GetObjectByKey(Of tKartaStavNakup)(focusovanyObjekt.Oid)
                        ' Returning inside Using disposes the unit of work without committing, so
                        ' a cancelled dialog saves nothing.
                        If nakup Is Nothing OrElse Not RezervujNakup(nakup) Then Return
                    Else
                        Dim rezervacia = uow.GetObjectByKey(Of tRezervaciaNakupu)(focusovanyObjekt.Oid)
                        If rezervacia Is Nothing Then Return

                        If ideUpravitRezervaciu Then
                            If Not UpravRezervaciu(rezervacia) Then Return
                        ElseIf ideVymazatRezervaciu Then
                            If Not PotvrdVymazanie(rezervacia) Then Return
                            NakupySluzba.VymazRezervaciu(rezervacia)
                        Else
                            ' Release runs only with a positive remaining quantity and after
                            ' confirmation.
                            If rezervacia.Zostatok_mj <= 0 OrElse Not PotvrdUvolnenie(rezervacia) Then Return
                            NakupySluzba.Uvolni(rezervacia, -1)
                        End If
                    End If

                    uow.CommitChanges()
                End Using

                If JeRezervacia Then
                    ' On the New path the focused object came from the parent grid and is itself
                    ' the purchase.
                    nakupKVyvolaniuRezervacieKarty = If(nakupKVyvolaniuRezervacieKarty, DirectCast(focusovanyObjekt, tKartaStavNakup))
                    ObnovNakup(nakupKVyvolaniuRezervacieKarty)
                Else
                    ObnovNakup(DirectCast(focusovanyObjekt, tKartaStavNakup))
                End If
            Catch ex As Exception
                ZobrazChybu(ex)
            End Try
        End Sub

    End Class
End Namespace
