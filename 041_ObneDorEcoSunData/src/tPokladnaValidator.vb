' Holds the validation rules that the framework runs against tPokladna objects. Init hands each
' rule class to PridajPravidlo together with this validator. Each rule's Validacia first calls
' NastavDefaultChybu to reset Sprava and TypChyby to its default message and a Critical error
' type. It then casts the business object to tPokladna and usually returns True at once when the
' object has no changes. The rules check that required references are filled in. Some also query
' the object's unit of work for another record with the same values, leaving the object itself out
' by its Oid.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Public Class tPokladnaValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' MyBase.Init runs before any rule is registered. Each rule then gets this validator as the
    ''' second argument of PridajPravidlo.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaPokladna, Me)
        PridajPravidlo(New ValidaciaUcet, Me)


        PridajPravidlo(New ValidaciaPrijemDruhDokladu, Me)
        PridajPravidlo(New ValidaciaVydajDruhDokladu, Me)


        ' ValidaciaDevizova does not override Validacia, so its check is whatever
        ' ValidacnePravidlo supplies. The Devizova and Mena pairing is checked in ValidaciaMena
        ' instead.
        PridajPravidlo(New ValidaciaDevizova, Me)
        PridajPravidlo(New ValidaciaMena, Me)

        ' Each of these four rules requires exactly one VAT-fulfilment reference on the tPokladna
        ' to be non-null.
        PridajPravidlo(New ValidaciaDphPlnenieVydaj, Me)
        PridajPravidlo(New ValidaciaDphPlneniePrijem, Me)
        PridajPravidlo(New ValidaciaDphPlnenieNulovaVydaj, Me)
        PridajPravidlo(New ValidaciaDphPlnenieNulovaPrijem, Me)
    End Sub

    ''' <summary>
    ''' Guards the Cislo property: it must be unique among other tPokladna records and must not be
    ''' empty.
    ''' </summary>
    Public Class ValidaciaPokladna
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Cislo"

        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Číslo pokladne musí byť zadané"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        ''' <summary>
        ''' The lookup below runs only when EditMod and MaZmeny are both True. For example, if Cislo
        ''' "01" on Oid 7 matches a stored record with Oid 3, the result is False with the duplicate
        ''' message. The empty check comes second, so an empty Cislo that another record also has
        ''' reports as a duplicate.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

            If Not lPokladna.EditMod OrElse Not lPokladna.MaZmeny Then Return True

            'tu by som nemal prejst nikdy 
            Dim lPokladnaTest As tPokladna = lPokladna.Uow.FindObject(Of tPokladna)(CriteriaOperator.Parse(String.Format("({0} = ?) and ({1} <> ?)", "Cislo", "Oid"), lPokladna.Cislo, lPokladna.Oid))

            ' A match here is a different record, because the criteria require Oid to differ from
            ' this object's Oid. The criteria are built with String.Format so the property names
            ' fill the {0}/{1} slots. The values bind to the ? parameters, so the Cislo text is
            ' never spliced into the criteria string.
            If lPokladnaTest IsNot Nothing Then
                
                Sprava = "Duplicitné Číslo pokladne"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' In Visual Basic, comparing a String with = treats Nothing as equal to String.Empty.
            ' So a Cislo of Nothing fails this check as well.
            If lPokladna.Cislo = String.Empty Then
                Sprava = "Číslo pokladne musí byť vyplnené"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Registered for the Ucet! property name, with a Critical default message. It has no Validacia
    ''' override, so the pass/fail decision comes from ValidacnePravidlo.
    ''' </summary>
    Public Class ValidaciaUcet
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Ucet!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Analytický účet musí byť vyplnený"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim lAccount As tPokladna = DirectCast(BussinessObjekt, tPokladna)


            End If
        End Sub


        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim lAccount As tPokladna = DirectCast(BussinessObjekt, tPokladna)

        End Sub
    End Class

    ''' <summary>
    ''' Requires DphPlnenieNulovaPrijem to be set on changed tPokladna objects.
    ''' </summary>
    Public Class ValidaciaDphPlnenieNulovaPrijem
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "DphPlnenieNulovaPrijem!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dph plnenie pre nulovú hladinu na príjme musí byť vyplnené"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim lAccount As tPokladna = DirectCast(BussinessObjekt, tPokladna)


            End If
        End Sub


        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

        End Sub

        ''' <summary>
        ''' Unlike ValidaciaPokladna, this rule checks only MaZmeny, not EditMod. Any changed object
        ''' is therefore tested, whatever its edit mode.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

            If Not lPokladna.MaZmeny Then Return True

            ' A null reference fails the rule. The message and Critical type set here match the
            ' defaults that NastavDefaultChybu already applied.
            If lPokladna.DphPlnenieNulovaPrijem Is Nothing Then
                Sprava = "Dph plnenie pre nulovú hladinu na príjme musí byť vyplnené"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Requires DphPlneniePrijem to be set on changed tPokladna objects.
    ''' </summary>
    Public Class ValidaciaDphPlneniePrijem
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "DphPlneniePrijem!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dph plnenie na príjme musí byť vyplnené"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim lAccount As tPokladna = DirectCast(BussinessObjekt, tPokladna)


            End If
        End Sub


        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

        End Sub

        ''' <summary>
        ''' An object without pending changes passes. Otherwise the only condition is that
        ''' DphPlneniePrijem is not Nothing.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

            If Not lPokladna.MaZmeny Then Return True

            If lPokladna.DphPlneniePrijem Is Nothing Then
                Sprava = "Dph plnenie na príjme musí byť vyplnené"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Requires DphPlnenieNulovaVydaj to be set on changed tPokladna objects.
    ''' </summary>
    Public Class ValidaciaDphPlnenieNulovaVydaj
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "DphPlnenieNulovaVydaj!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dph plnenie pre nulovú hladinu na výdaji musí byť vyplnené"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim lAccount As tPokladna = DirectCast(BussinessObjekt, tPokladna)


            End If
        End Sub


        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

        End Sub

        ''' <summary>
        ''' Same shape as the other VAT rules: reset the message, skip unchanged objects, then fail
        ''' on a missing DphPlnenieNulovaVydaj.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

            If Not lPokladna.MaZmeny Then Return True

            If lPokladna.DphPlnenieNulovaVydaj Is Nothing Then
                Sprava = "Dph plnenie pre nulovú hladinu na výdaji musí byť vyplnené"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Requires DphPlnenieVydaj to be set on changed tPokladna objects.
    ''' </summary>
    Public Class ValidaciaDphPlnenieVydaj
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "DphPlnenieVydaj!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dph plnenie na výdaji musí byť vyplnené"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim lAccount As tPokladna = DirectCast(BussinessObjekt, tPokladna)


            End If
        End Sub


        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

        End Sub

        ''' <summary>
        ''' Passes when MaZmeny is False. Otherwise it fails only when DphPlnenieVydaj is Nothing.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

            If Not lPokladna.MaZmeny Then Return True

            If lPokladna.DphPlnenieVydaj Is Nothing Then
                Sprava = "Dph plnenie na výdaji musí byť vyplnené"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Registered for the Devizova property. Its NastavDefaultChybu is empty, so this rule sets no
    ''' default Sprava or TypChyby of its own.
    ''' </summary>
    Public Class ValidaciaDevizova
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Devizova"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim lAccount As tPokladna = DirectCast(BussinessObjekt, tPokladna)


            End If
        End Sub


        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

        End Sub

    End Class

    ''' <summary>
    ''' Ties Mena to the Devizova flag. NastavDefaultChybu is empty, so Sprava and TypChyby are set
    ''' only when the check fails.
    ''' </summary>
    Public Class ValidaciaMena
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Mena!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim lAccount As tPokladna = DirectCast(BussinessObjekt, tPokladna)


            End If
        End Sub


        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

        End Sub

        ''' <summary>
        ''' This rule does not return early when MaZmeny is False, so the Devizova/Mena check runs
        ''' on every call.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

            If Not lPokladna.MaZmeny Then

            End If

            ' And evaluates both operands here. Devizova True with Mena Nothing gives False.
            ' Devizova False with Mena Nothing, or Devizova True with a Mena set, gives True.
            If lPokladna.Devizova = True And (lPokladna.Mena Is Nothing) Then
                Sprava = "Devízová pokladňa musí mať vyplnenú menu"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Requires PrijemDruhDokladu to be filled in. The pair Cislo plus PrijemDruhDokladu must also
    ''' not occur on another tPokladna.
    ''' </summary>
    Public Class ValidaciaPrijemDruhDokladu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "PrijemDruhDokladu!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Druh dokladu pre príjem musí byť vyplnený"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim lAccount As tPokladna = DirectCast(BussinessObjekt, tPokladna)


            End If
        End Sub


        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

        End Sub
        ''' <summary>
        ''' The order of checks matters: the null test comes before the lookup, so the query is
        ''' never built with a Nothing document type. For example, a record with Cislo "01" and type
        ''' X fails if another Oid already has "01" with X. Another record with "01" and type Y does
        ''' not block it.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

            If Not lPokladna.MaZmeny Then Return True

            If lPokladna.PrijemDruhDokladu Is Nothing Then
                Sprava = "Druh dokladu pre príjem musí byť vyplnený"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' Three bound parameters fill the ? slots in order: Cislo, PrijemDruhDokladu and Oid.
            ' The Oid <> ? term keeps the object from matching itself.
            Dim lPokladnaTest As tPokladna = lPokladna.Uow.FindObject(Of tPokladna)(CriteriaOperator.Parse(String.Format("({0} = ?) and ({1} = ?) and ({2} <> ?)", "Cislo", "PrijemDruhDokladu", "Oid"), lPokladna.Cislo, lPokladna.PrijemDruhDokladu, lPokladna.Oid))
            If lPokladnaTest IsNot Nothing Then
                ' The name shown comes from the matching record's PrijemDruhDokladu. The criteria
                ' make it the same reference as this object's.
                Sprava = "Duplicitný druh dokladu pre príjem :" & lPokladnaTest.PrijemDruhDokladu.Nazov
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True
        End Function

    End Class


    ''' <summary>
    ''' Requires VydajDruhDokladu to be filled in. The pair Cislo plus VydajDruhDokladu must also
    ''' not occur on another tPokladna.
    ''' </summary>
    Public Class ValidaciaVydajDruhDokladu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "VydajDruhDokladu!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Druh dokladu pre výdaj musí byť vyplnený"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim lAccount As tPokladna = DirectCast(BussinessObjekt, tPokladna)


            End If
        End Sub


        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

        End Sub

        ''' <summary>
        ''' This mirrors ValidaciaPrijemDruhDokladu for the Vydaj side: first a required check, then
        ''' a uniqueness lookup scoped to the same Cislo.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lPokladna As tPokladna = DirectCast(BussinessObjekt, tPokladna)

            If Not lPokladna.MaZmeny Then Return True

            If lPokladna.VydajDruhDokladu Is Nothing Then
                Sprava = "Druh dokladu pre výdaj musí byť vyplnený"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' The query matches another record with the same Cislo and the same VydajDruhDokladu,
            ' excluding this object's own Oid.
            Dim lPokladnaTest As tPokladna = lPokladna.Uow.FindObject(Of tPokladna)(CriteriaOperator.Parse(String.Format("({0} = ?) and ({1} = ?) and ({2} <> ?)", "Cislo", "VydajDruhDokladu", "Oid"), lPokladna.Cislo, lPokladna.VydajDruhDokladu, lPokladna.Oid))
            If lPokladnaTest IsNot Nothing Then
                ' The message appends the Nazov of the conflicting record's document type, which
                ' equals this object's type under the criteria.
                Sprava = "Duplicitný druh dokladu pre výdaj :" & lPokladnaTest.VydajDruhDokladu.Nazov
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True
        End Function

    End Class
End Class
