' Price editor for a document line (tPol) reached through the control's BindingManager. The bound
' value is multiplied by the catalog unit count when shown and divided by it when written back.
' Three extra buttons, identified by their string tags, toggle price-list pricing, enter a price
' per package and open a price-picking dialog (also on F3). Buttons are added when the control is
' created. The format and parse handlers are hooked to the first data binding once, on the first
' binding-context change that has a binding, and unhooked on dispose. Option Compare Text makes
' the tag comparisons case-insensitive.
Option Compare Text

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Public Class bCalcEditPC
        Inherits bCalcEdit

        Public EditObject As XPObjectObneDor

        Public btnCenaZaBalenie As EditorButton
        Public btnVyberCeny As New EditorButton()
        Public btnNeuplatnitCennik As New EditorButton()

        ''' <summary>
        ''' Guards against hooking Format and Parse twice, since BindingContextChanged can fire more
        ''' than once.
        ''' </summary>
        Private handlerOK As Boolean = False

        ''' <summary>
        ''' Returns Nothing when there is no current item or the current item is not a tPol.
        ''' </summary>
        Private ReadOnly Property Pol As tPol
            Get
                If BindingManager.Current Is Nothing Then
                    Return Nothing
                Else
                    If TypeOf BindingManager.Current IsNot tPol Then
                        Return Nothing
                    Else
                        Return CType(BindingManager.Current, tPol)
                    End If
                End If
            End Get

        End Property


        ' *======================================*
        ' *           Vlastné vlastnosti         *
        ' *======================================*
        Public ReadOnly Property Karta As tKarta
            Get
                Karta = Nothing
                If Me.BindingManager IsNot Nothing Then
                    ' Count converts to Boolean, so any non-zero count passes.
                    If Me.BindingManager.Count Then
                        'Pozor! BindingManager bodnikol keby chce čítať Current na pozícii (-1)! Preto sa musí urobiť osetrenie nezápornej pozície.
                        If Me.BindingManager.Position >= 0 Then
                            Try
                                If BindingManager?.Current Is Nothing Then
                                    Karta = Nothing
                                    Exit Try
                                End If

                                If TryCast(BindingManager.Current, tPol) Is Nothing Then
                                    Karta = Nothing
                                    Exit Try
                                End If

                                ' The card is the stock card of the current line. Any exception
                                ' while reading it also yields Nothing.
                                Karta = CType(BindingManager.Current, tPol).SkladKarta

                            Catch ex As Exception
                                Karta = Nothing
                            End Try
                        End If
                    End If
                End If
            End Get
        End Property


        '----------------------------------------------------------------------------
        Public ReadOnly Property PocetMJ As Decimal
            Get
                ' Falls back to 1 when there is no card or the catalog count is zero or negative,
                ' so the format and parse handlers never multiply or divide by zero.
                If Karta Is Nothing Then
                    Return 1
                Else
                    If Karta.Katalog.PocetMJ <= 0 Then
                        Return 1
                    Else
                        Return Karta.Katalog.PocetMJ
                    End If
                End If
            End Get
        End Property


        Private ReadOnly Property BindingField As String
            Get
                Return Me.DataBindings.Item(0).BindingMemberInfo.BindingField
            End Get

        End Property


        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(
                       ByVal Optional in_ZobrazovatNulyZaDesCiarkou As Boolean = False
                       )
            MyBase.New( in_ZobrazovatNulyZaDesCiarkou )
        End Sub


        ' *======================================*
        ' *          EVENTY Z CONTROLU           *
        ' *======================================*
        
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl
            If Not Systemove.IsDesignMode Then
                If Me.Properties.Buttons.Count > 0 Then
                    ' The editor's existing first button is narrowed before the three new ones are
                    ' appended after it.
                    Me.Properties.Buttons.Item( 0 ).Width = 5
                End If

                AddButtons
                
            End If
        End Sub
        
        '--------------------------------------------------------
        Public Sub AddButtons()

            ' All three buttons start hidden. The price-list toggle is shown later by the
            ' EditValueChanged handler, and the price pick is shown below depending on the form.
            btnNeuplatnitCennik = New EditorButton
            btnNeuplatnitCennik.Kind = ButtonPredefines.Down
            ' Tags are strings matched as text in the ButtonClick handler: 15 toggles the price
            ' list, 5 opens the per-package dialog and 10 opens the price pick.
            btnNeuplatnitCennik.Tag = "15"
            btnNeuplatnitCennik.Visible = False
            btnNeuplatnitCennik.Enabled = True
            btnNeuplatnitCennik.Width = 7
            btnNeuplatnitCennik.ToolTip = "Neuplatniť cenu z cenníka"
            Me.Properties.Buttons.Add( btnNeuplatnitCennik )

            btnCenaZaBalenie = New EditorButton
            btnCenaZaBalenie.Kind = ButtonPredefines.Ellipsis
            btnCenaZaBalenie.Tag = "5" ' Záměrně používám textovou verzi při čtení
            btnCenaZaBalenie.Visible = False
            btnCenaZaBalenie.Enabled = True
            btnCenaZaBalenie.Width = 3
            btnCenaZaBalenie.ToolTip = "Zadať cenu za balenie / inú MJ"
            Me.Properties.Buttons.Add( btnCenaZaBalenie )

            btnVyberCeny = New EditorButton
            btnVyberCeny.Kind = ButtonPredefines.OK
            btnVyberCeny.Tag = "10" ' Záměrně používám textovou verzi při čtení
            btnVyberCeny.Visible = False
            btnVyberCeny.Enabled = True
            btnVyberCeny.Width = 7
            btnVyberCeny.ToolTip = "Výber z predajných cien <F3>"
            Me.Properties.Buttons.Add( btnVyberCeny )
            
            ' The price-pick button is shown only on an EditPol form: for an external issue
            ' document, or, with the Belrelin flag, for an internal document that has an
            ' Organizacia.
            Dim frm As Form = Me.FindForm
            If TypeOf frm Is EditPol Then
                Dim efrm As EditPol = CType( frm, EditPol )
                ' The casts assume the document of the edited line is a tDokladFenrevelShop; And
                ' evaluates both sides.
                If CType( efrm.EditPolozka.DokladFenrevel, tDokladFenrevelShop ).TpohExterny _
                    And CType( efrm.EditPolozka.DokladFenrevel, tDokladFenrevelShop ).TpohVydaj Then
                    btnVyberCeny.Visible = True
                Else
                    If efrm.AplikaciaDataEcoSun.SpolocneAppData.Belrelin _
                        AndAlso CType( efrm.EditPolozka.DokladFenrevel, tDokladFenrevelShop ).TpohInterny _
                        AndAlso CType( efrm.EditPolozka.DokladFenrevel, tDokladFenrevelShop ).Organizacia IsNot Nothing Then
                        btnVyberCeny.Visible = True
                    End If
                End If
            End If
            
        End Sub
        
        ' *======================================*
        ' *          CUSTOM EVENTY Z CONTROLU    *
        ' *======================================*
        Private Sub bCalcEditPC_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles  _
           Me.ButtonClick
            If e.Button.Tag IsNot Nothing Then
                If e.Button.Tag = "10" Then OtvorVyberCien
            End If
            ' The dialog receives the owning form cast to EditPol, so this button only works on
            ' that form type.
            If e.Button.Tag = "5" Then
                Dim EindCenaZaBalenie As New ZadatCenuZaBalenie( CType( Me.FindForm, EditPol ), Me )
                EindCenaZaBalenie.ShowDialog
            End If
            If e.Button.Tag = "15" Then
                NeuplatnitCennik
            End If

        End Sub
        
        '-------------------------------------------------------------------------------
        Private Sub NeuplatnitCennik()
            
            ' Flips the document's NechcemCennik flag, recalculates the line's sale prices from
            ' the catalog under the new setting, and updates the tooltip to name the opposite
            ' action. It needs a current tPol and card.
            CType( Pol.DokladFenrevel, tDokladFenrevelShop ).CenyNaKarte.NechcemCennik = Not CType( Pol.DokladFenrevel, tDokladFenrevelShop ).CenyNaKarte.NechcemCennik
            Pol.NastavPredajneCeny( Karta.Katalog )
            If CType( Pol.DokladFenrevel, tDokladFenrevelShop ).CenyNaKarte.NechcemCennik Then
                btnNeuplatnitCennik.ToolTip = "Uplatniť cenu z cenníka"
            Else
                btnNeuplatnitCennik.ToolTip = "Neplatniť cenu z cenníka"
            End If

        End Sub
        
        ' *======================================*
        ' *        CUSTOM METÓDY PRE PRÁCU       *
        ' *        S O VYBRAT_CENY               *
        ' *======================================*
        Private Sub OtvorVyberCien()

            ' Works only with a card and a host form derived from _frmEditDetail. The dialog
            ' shares that form's unit of work and allows choosing unless this editor is read-only.
            If Karta Is Nothing Then Exit Sub
            Dim ef As Form = Me.FindForm
            If ef IsNot Nothing Then
                If TypeOf ef Is _frmEditDetail Then
                    Dim SkladKarta As tKarta = Karta
                    Dim frm As _frmEditDetail = CType( ef, _frmEditDetail )
                    Dim uow As UnitOfWorkEcoSun = frm.EditUnitOfWork

                    Dim VyberCien As New PorovnanieCien( frm.AplikaciaWin, SkladKarta, uow, Not Me.ReadOnly )

                    Dim ret As DialogResult = VyberCien.ShowDialog
                    If ret = DialogResult.OK Then
                        ' When the null-conditional chain yields Nothing, the comparison is not
                        ' true, so the price is taken as is. With a unit type of 0, the picked
                        ' price is divided by the packaging coefficient: a price of 12 with a
                        ' coefficient of 6 gives 2.
                        If TypeOf ef Is EditPol AndAlso CType( ef, EditPol ).EditPolozka?.MJPV?.Typ = 0 Then
                            Me.EditValue = VyberCien.VybranaCena / ( CType( ef, EditPol ).EditPolozka.KoeficientBaleniaMJ() )
                        Else
                             Me.EditValue = VyberCien.VybranaCena
                        End If

                        ' WriteValue pushes the new value to the data source at once, through
                        ' BindingParse, so it is divided by PocetMJ. DoValidate then runs the
                        ' editor's validation before the price origin is recorded.
                        If BindingManager?.Bindings.Item( 0 ) IsNot Nothing Then
                            BindingManager.Bindings.Item( 0 ).WriteValue()
                            Me.DoValidate()
                        End If
                        If Pol IsNot Nothing Then
                            ' The chosen origin is stored first, then VyplnDruhAPovodCeny fills
                            ' kind and origin from the card and catalog, and the EditPol form
                            ' refreshes its display of it.
                            Pol.PovodCeny = VyberCien.VybranyPovod
                            Pol.VyplnDruhAPovodCeny( Karta, Karta.Katalog )
                            If TypeOf ef Is EditPol Then
                                CType( ef, EditPol ).VypisPovodCeny
                            End If
                        End If

                    End If

                End If
            End If

        End Sub
        
        Private Sub bCalcEditPC_BindingContextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles  _
           Me.BindingContextChanged
            If _
                handlerOK OrElse 
                Me.DataBindings.Count <= 0 _
                Then Exit Sub

            ' Only the first data binding gets the handlers.
            AddHandler Me.DataBindings.item( 0 ).Format , AddressOf BindingFormat
            AddHandler Me.DataBindings.item( 0 ).Parse, AddressOf BindingParse

            handlerOK = True
        End Sub

        Private Sub BindingFormat(
                                  sender As Object,
                                  e As ConvertEventArgs
                                  )
            If PocetMJ = 1 Then Exit Sub
            ' Example: with PocetMJ 10, a stored 2.5 shows as 25, and BindingParse turns a typed
            ' 25 back into 2.5. PocetMJ is read afresh on each call, so it follows the current
            ' line's card.
            e.Value = CType( e.Value, Decimal ) * PocetMJ
        End Sub

        Private Sub BindingParse(
                                 sender As Object,
                                 e As ConvertEventArgs
                                 )
            If PocetMJ = 1 Then Exit Sub
            e.Value = CType( e.Value, Decimal ) / PocetMJ
        End Sub

        Private Sub bCalcEditPC_EditValueChanged(sender As Object, e As EventArgs) Handles  _
            MyBase.EditValueChanged

            ' Runs only when the Marie flag is set; a Nothing anywhere in the chain counts as not
            ' set. The price-list toggle is shown only if the card has a non-zero valid price-list
            ' price.
            If Karta?.Uow?.AplikaciaDataEcoSun?.SpolocneAppData.Marie Then
                If Karta?.ParametrePreCeny.DajPlatnuCenuCennikovu( Karta?.Katalog, Nothing ) = 0 Then
                    btnNeuplatnitCennik.Visible = False
                Else
                    btnNeuplatnitCennik.Visible = True
                End If
            End If
        End Sub

        Private Sub bCalcEditPC_Disposed(
                                         sender As Object,
                                         e As EventArgs
                                         ) Handles Me.Disposed
            ' Removes the handlers from the same first binding they were added to.
            If Me.DataBindings.Count <= 0 Then Exit Sub
            RemoveHandler Me.DataBindings.item( 0 ).Format , AddressOf BindingFormat
            RemoveHandler Me.DataBindings.item( 0 ).Parse, AddressOf BindingParse
        End Sub

        Private Sub bCalcEditPC_KeyUp( sender As Object, e As KeyEventArgs ) Handles Me.KeyUp
            ' F3 opens the price pick only without Alt or Ctrl; Shift does not block it.
            If Not e.Alt And Not e.Control Then
                If e.KeyCode = Keys.F3 Then
                    OtvorVyberCien
                End If
            End If
        End Sub

    End Class
    
End Namespace
