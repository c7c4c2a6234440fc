' Validates the line items of a cash document (tPokladnicnyDokladPol) through rule objects that
' init registers with the validator. The property rules for Prijem, PrijemCM, Vydaj, VydajCM and
' DphSadzba each cast the object and return True. The delete rule first asks the base delete rule,
' then reads the parent document's flags and the item's Uhrada to decide whether removal is
' allowed, setting Sprava to the reason on refusal. The commit rule rejects an item posted to a
' saldo account that has neither a Saldo link nor a Zaznam.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Math


Public Class tPokladnicnyDokladPolValidator
Inherits ValidatorBase

    Public Overrides Sub init()
        MyBase.init()
        ' Rules are added only while Pravidla is empty, so a later init call does not register the
        ' seven rules a second time.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New ValidaciaPrijem, Me)
            PridajPravidlo(New ValidaciaPrijemCM, Me)
            PridajPravidlo(New ValidaciaVydaj, Me)
            PridajPravidlo(New ValidaciaVydajCM, Me)
            PridajPravidlo(New ValidaciaDphSadzba, Me)
            PridajPravidlo(New ValidaciaDeletePolozka, Me)
            PridajPravidlo(New ValidaciaCommitDoklad, Me)
        End If
    End Sub

    ''' <summary>
    ''' With an empty body the function returns the Boolean default, False.
    ''' </summary>
    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
    End Function


    Public Class ValidaciaPrijem
    Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "Prijem"
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor)
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            ' Each property rule calls NastavDefaultChybu before any check; the same call opens
            ' the other four property rules.
            NastavDefaultChybu()
            
            Dim objekt As tPokladnicnyDokladPol
            objekt = CType(BussinessObjekt, tPokladnicnyDokladPol)
        
            ' Both branches return True, so an item passes this rule whether or not MaZmeny is
            ' set.
            If Not objekt.MaZmeny Then
                Return True
            End If
        
            Return True
        
        End Function

        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
        End Sub
        
    End Class

    Public Class ValidaciaPrijemCM
    Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "PrijemCM"
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor)
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            
            Dim objekt As tPokladnicnyDokladPol
            objekt = CType(BussinessObjekt, tPokladnicnyDokladPol)
        
            If Not objekt.MaZmeny Then
                Return True
            End If

            Return True
        
        End Function

    End Class

    Public Class ValidaciaVydaj
    Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "Vydaj"
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor)
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            
            Dim objekt As tPokladnicnyDokladPol
            objekt = CType(BussinessObjekt, tPokladnicnyDokladPol)
        
            If Not objekt.MaZmeny Then
                Return True
            End If

            Return True
        
        End Function
        
    End Class

    Public Class ValidaciaVydajCM
    Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "VydajCM"
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor)
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            
            Dim objekt As tPokladnicnyDokladPol
            objekt = CType(BussinessObjekt, tPokladnicnyDokladPol)
        
            If Not objekt.MaZmeny Then
                Return True
            End If

            Return True
        
        End Function

    End Class

    Public Class ValidaciaDphSadzba
    Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DphSadzba"
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor)
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            
            Dim objekt As tPokladnicnyDokladPol
            objekt = CType(BussinessObjekt, tPokladnicnyDokladPol)
        
            If Not objekt.MaZmeny Then
                Return True
            End If

            Return True
        
        End Function

    End Class

    Public Class ValidaciaDeletePolozka
    Inherits ValidaciaDelete

        ''' <summary>
        ''' Sprava starts empty and is filled only by the branch that refuses the delete; the error
        ''' type is Critical.
        ''' </summary>
        Public Sub New()
            Me.PropertyName = "Deleted_PokladnicnyDoklad"
            Me.Sprava = ""
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            'SECURITY implementacia
            If Not MyBase.Validacia(BussinessObjekt) Then
                ' Any failure of the base delete rule is reported with this permission message,
                ' replacing whatever the base rule set.
                Me.Sprava = "Nemáte oprávnenie na výmaz pokladničného dokladu"
                Return False
            End If


            'VYMAZ polozky
            Dim o As tPokladnicnyDokladPol = CType(BussinessObjekt, tPokladnicnyDokladPol)
            ' Apart from Uhrada, every decision below reads the parent document, so all items of
            ' one document get the same answer for the same document state.
            Dim dokl As tPokladnicnyDoklad = o.PokladnaDoklad
            
            ' A document created from a DL can be removed here only when CommitZInejAgendy is set.
            ' Even then, the next check still blocks it while Zaradeny is True.
            If Not dokl.CommitZInejAgendy And dokl.DokladFS IsNot Nothing Then
                Me.Sprava = String.Format("Doklad nie je možné vymazať v pokladni, bol vytvorený z DL {0} {1}", dokl.DokladFS.Tpoh, dokl.DokladFS.Cislo)
                Return False
            End If
            If dokl.DokladFS IsNot Nothing And dokl.Zaradeny Then
                Me.Sprava = "Doklad vytvorený z DL nie je možné vymazať kým je zaradený v evidencii pokladne."
                Return False
            End If
            
            ' For a booked document, being booked elsewhere (UctovaneInde) is the only way
            ' through. Example: Zauct True, UctovaneInde True, no Uhrada, Zaradeny False gives
            ' True at the end, while Zaradeny True is refused.
            If dokl.Zauct Then
                If o.Uhrada IsNot Nothing Then
                    ' When the payment is already deleted or being deleted, a document booked
                    ' elsewhere is refused only while Zaradeny. With UctovaneInde False, control
                    ' goes to the Else branch and is refused as booked.
                    If dokl.UctovaneInde And (o.Uhrada.IsDeleted Or o.Uhrada.IsDeleting) Then
                        If dokl.Zaradeny Then
                            Me.Sprava = "Pokladničný doklad nie je možné vymazať kým je zaradený v evidencii pokladne."
                            Return False
                        End If
                    Else
                        If dokl.UctovaneInde Then
                            ' With a live payment, only a delete coming from another agenda
                            ' (CommitZInejAgendy) is allowed for a document booked elsewhere. All
                            ' other cases fall to the shared Return False below with their message
                            ' set.
                            If dokl.CommitZInejAgendy Then
                                Return True
                            Else
                                Me.Sprava = "Pokladničný doklad bol vytvorený z inej agendy, nie je možné ho vymazať!"
                            End If
                        Else
                            Me.Sprava = "Pokladničný doklad bol zaúčtovaný, nie je možné ho vymazať!"
                        End If
                        ' This single return covers both messages set just above; the
                        ' CommitZInejAgendy case has already returned True.
                        Return False
                    End If
                Else
                    If dokl.UctovaneInde Then
                        If dokl.Zaradeny Then
                            Me.Sprava = "Pokladničný doklad nie je možné vymazať kým je zaradený v evidencii pokladne."
                            Return False
                        End If
                    Else
                        Me.Sprava = "Pokladničný doklad bol zaúčtovaný, nie je možné ho vymazať!"
                        Return False
                    End If
                End If
            End If
            
            ' Reached when the document is not booked, or is booked elsewhere and none of the
            ' Zaradeny checks refused it.
            Return True
        End Function
    End Class

    Public Class ValidaciaCommitDoklad
    Inherits ValidaciaCommit


        Public Sub New()
            ' A commit refused by this rule is reported as a Critical error.
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Dim o As tPokladnicnyDokladPol = CType(BussinessObjekt, tPokladnicnyDokladPol)

            ' AndAlso keeps o.Ucet.Saldo from being read when no account is set; in that case
            ' saldo is False and the commit passes.
            Dim saldo As Boolean = o.Ucet IsNot Nothing AndAlso o.Ucet.Saldo

            ' All four conditions must hold to refuse. Example: ValidujSaldo True on a saldo
            ' account, with Saldo Nothing and an empty Zaznam, fails. Setting either Saldo or
            ' Zaznam lets the commit through.
            If o.ValidujSaldo AndAlso saldo AndAlso o.Saldo Is Nothing AndAlso o.Zaznam.IsEmpty Then
                Me.Sprava = "Účet je saldokontný, položka musí byť zapísaná do norritec"
                Return False
            End If
            Return True
        End Function

    End Class

End Class
