' Keeps a table of rules keyed by lower-cased property name and runs them against a business
' object. Failing rules are recorded in the object's PorusenePravidla dictionary, and passing ones
' are removed from it. ValidujVsetky runs every rule of one kind plus Commit rules.
' ValidujPravidlo calls Init and then runs one rule. DeleteValidacia first adds the default delete
' and reference rules if they are absent, then runs each Delete rule. CommitValidacia runs the
' Commit rules. Every path that writes to PorusenePravidla first creates it on demand.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering

Public Class ValidatorBase

    ''' <summary>
    ''' Prideľovanie validačných pravidiel jednotlivým stĺpcom
    ''' </summary>
    Public Pravidla As New Dictionary(Of String, ValidacnePravidlo)

    ''' <summary>
    ''' Meno oprávnenia, s ktorým je možné vymazať daný záznam
    ''' </summary>
    Public OpravnenieDelete As String = String.Empty

    Public oAplikaciaData As AplikaciaData

    ''' <summary>
    ''' Prázdny constructor pre dedenie
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

    Public Sub New(lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' Iniciačná metóda, v ktorej sa nastavujú pravidlá
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub Init()
    End Sub

    Private _prveverovanieValidacii As Boolean
    Public Property PrveverovanieValidacii As Boolean
        Get
            Return _prveverovanieValidacii
        End Get
        Set(value As Boolean)
            _prveverovanieValidacii = value
        End Set
    End Property

    Public Overridable Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Inicializácia všetkých pravidiel
    ''' </summary>
    Public Sub InicializujVsetky(BussinessObjekt As XPObjectObneDor)
            ' Every rule, whatever its kind, gets the chance to set its default value on the
            ' object.
            For Each modelovePrav As KeyValuePair(Of String, ValidacnePravidlo) In Pravidla
                modelovePrav.Value.NastavDefaultHodnotu(BussinessObjekt)

            Next
    End Sub

    ''' <summary>
    ''' Creates the dictionary with OrdinalIgnoreCase, so key case does not matter for lookups.
    ''' Vycistit empties it, but every caller here passes False, so entries persist across runs
    ''' until a passing rule removes its own key.
    ''' </summary>
    Private Shared Sub VytvorPorusenePravidla(BussinessObjekt As XPObjectObneDor, Optional Vycistit As Boolean = False)

        If BussinessObjekt.PorusenePravidla Is Nothing Then
            BussinessObjekt.PorusenePravidla = New Dictionary(Of String, ValidacnePravidlo)(StringComparer.OrdinalIgnoreCase)
        End If
        If Vycistit Then
            If BussinessObjekt.PorusenePravidla IsNot Nothing Then
                BussinessObjekt.PorusenePravidla.Clear()
            End If

        End If

    End Sub


    ''' <summary>
    ''' Sets shouldReturn True when the end date is set but the start is Nothing, the default Date,
    ''' or later than the end. An end of Nothing or the default Date always leaves it False.
    ''' </summary>
    Public Sub KontrolaHranicDatumov(lDatumKon As Object, lDatumZac As Object, ByRef shouldReturn As Boolean)

        shouldReturn = False

        If lDatumKon Is Nothing Then
            Return
        End If

        If DirectCast(lDatumKon, Date).Equals(Nothing) = True Then
            Return
        End If

        If lDatumZac Is Nothing Then
            shouldReturn = True
        Else

            If DirectCast(lDatumKon, Date) < DirectCast(lDatumZac, Date) Then
                shouldReturn = True

            ElseIf DirectCast(lDatumZac, Date).Equals(Nothing) = True Then
                shouldReturn = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' This flag is True only while ValidujVsetky is looping over the rules.
    ''' </summary>
    Public ValidujemVsetky As Boolean = False


    '''    <summary>
    '''  Validacia vsetkých pravidiel
    ''' </summary> 
    ''' <returns> true ak su vsetky pravidlá validné </returns>
    Public Function ValidujVsetky(BussinessObjekt As XPObjectObneDor, AkePravidla As eDruhPravidla) As Boolean

        Dim ret As Boolean

        ' A record that is both new and deleted, or one marked NaRecyklaciu, passes without
        ' running any rule or touching PorusenePravidla.
        If BussinessObjekt.NovyZaznam And BussinessObjekt.IsDeleted Then
            Return True
        End If

        If BussinessObjekt.NaRecyklaciu Then
            Return True
        End If

        ret = True
        ValidujemVsetky = True

        VytvorPorusenePravidla(BussinessObjekt, False)
        For Each kvp As KeyValuePair(Of String, ValidacnePravidlo) In Pravidla

            ' A rule runs when its Druh matches AkePravidla or is Commit. For example, asking for
            ' Validačné also runs Commit rules but skips Delete rules.
            If kvp.Value.Druh <> AkePravidla Then
                If kvp.Value.Druh <> eDruhPravidla.Commit Then
                    Continue For
                End If
            End If

            If Not kvp.Value.Validacia(BussinessObjekt) Then

                If Not BussinessObjekt.PorusenePravidla.ContainsKey(kvp.Key.ToLower) Then

                    BussinessObjekt.PorusenePravidla.Add(kvp.Key.ToLower, kvp.Value)

                End If

                ' Only Critical failures make the result False. Warning or Information failures
                ' are still recorded but let validation pass.
                If kvp.Value.TypChyby = ErrorType.Critical Then
                    ret = False
                End If
            Else

                If BussinessObjekt.PorusenePravidla.ContainsKey(kvp.Key.ToLower) Then
                    BussinessObjekt.PorusenePravidla.Remove(kvp.Key.ToLower)
                End If

            End If

        Next
        ValidujemVsetky = False
        Return ret

    End Function


    Public Function ValidujPravidlo(ByVal propertyName As String, BussinessObjekt As XPObjectObneDor) As ValidacnePravidlo

        propertyName = propertyName.ToLower()

        Dim ValidacnePravidlo As ValidacnePravidlo = Nothing

        ' Init runs on every call before the lookup. Because PridajPravidlo ignores keys that
        ' already exist, an Init that registers rules through it can safely repeat.
        Init()

        If Pravidla IsNot Nothing Then
            If Pravidla.Count > 0 Then

                ' If no rule matches, PorusenePravidla is left untouched and Nothing is returned.
                ValidacnePravidlo = Pravidlo(propertyName)
                If ValidacnePravidlo IsNot Nothing Then
                    VytvorPorusenePravidla(BussinessObjekt, False)


                    If ValidacnePravidlo.Validacia(BussinessObjekt) Then


                        If BussinessObjekt.PorusenePravidla.ContainsKey((propertyName)) Then
                            BussinessObjekt.PorusenePravidla.Remove((propertyName))
                        End If
                    Else
                        If Not BussinessObjekt.PorusenePravidla.ContainsKey(propertyName) Then
                            BussinessObjekt.PorusenePravidla.Add(propertyName, ValidacnePravidlo)

                        End If

                    End If

                End If

            End If
        End If


        Return ValidacnePravidlo

    End Function


    Public Function DeleteValidacia(BussinessObjekt As XPObjectObneDor) As Boolean

        ' The permission rule is added only when the table has no Delete rule at all. Rules are
        ' added to the object's validator and stay there, so later calls add nothing.
        If (From cp In BussinessObjekt.Validator.Pravidla Where cp.Value.Druh = eDruhPravidla.Delete).Count = 0 Then

            Dim val As New ValidaciaDelete
            val.Validator = Me
            BussinessObjekt.Validator.Pravidla.Add(val.PropertyName.ToLower, val)

        End If

        ' The reference rule is added unless the object opts out. Once added, it stays even if the
        ' flag later becomes True.
        If BussinessObjekt.NekontrolujReferenciePriDelete = False Then

            If (From cp In BussinessObjekt.Validator.Pravidla Where cp.Value.Druh = eDruhPravidla.Delete And cp.Value.PropertyName.ToLower = "deleteref").Count = 0 Then

                Dim val As New ValidaciaDeleteReferencie
                val.Validator = Me
                BussinessObjekt.Validator.Pravidla.Add(val.PropertyName.ToLower, val)

            End If

        End If


        ' Odstranovanie
        Dim lstValidDel As List(Of KeyValuePair(Of String, ValidacnePravidlo)) = (From cp In BussinessObjekt.Validator.Pravidla Where cp.Value.Druh = eDruhPravidla.Delete).ToList()

        Dim retvalue As Boolean = True

        For Each DeletePravidlo As KeyValuePair(Of String, ValidacnePravidlo) In lstValidDel
            ' And does not short-circuit, so every Delete rule runs even after one fails. Each
            ' rule must be a ValidaciaDelete or derived from it, because the value is narrowed to
            ' that type for this call.
            retvalue = retvalue And VykonajValidaciuDelete(BussinessObjekt, DeletePravidlo.Value)
        Next

        Return retvalue


    End Function

    Public Function VykonajValidaciuDelete(BussinessObjekt As XPObjectObneDor, DeletePravidlo As ValidaciaDelete) As Boolean

        VytvorPorusenePravidla(BussinessObjekt, False)

        Dim validacia As Boolean = DeletePravidlo.Validacia(BussinessObjekt)

        ' The failure is added, and DeletedSprava is rebuilt from all recorded Delete messages,
        ' only when the key is absent. If the key is already present, the entry and DeletedSprava
        ' stay as they were, even on a pass.
        If Not BussinessObjekt.PorusenePravidla.ContainsKey(DeletePravidlo.PropertyName.ToLower) Then

            If Not validacia Then
                BussinessObjekt.PorusenePravidla.Add(DeletePravidlo.PropertyName.ToLower, DeletePravidlo)

            Else


                BussinessObjekt.PorusenePravidla.Remove(DeletePravidlo.PropertyName.ToLower)

            End If

            BussinessObjekt.DeletedSprava = BussinessObjekt.VratPorusenePravidlaTexty(eDruhPravidla.Delete)
        End If

        Return validacia

    End Function


    Public Overridable Function CommitValidacia(BussinessObjekt As XPObjectObneDor) As Boolean

        ' Rules are picked by Druh = Commit. Each must be a ValidaciaCommit or derived from it,
        ' because it is narrowed to that type when passed on.
        Dim lstValidDel As List(Of KeyValuePair(Of String, ValidacnePravidlo)) = (From cp In BussinessObjekt.Validator.Pravidla Where cp.Value.Druh = eDruhPravidla.Commit).ToList()

        Dim retvalue As Boolean = True

        For Each CommitPravidlo As KeyValuePair(Of String, ValidacnePravidlo) In lstValidDel
            retvalue = retvalue And VykonajValidaciuCommit(BussinessObjekt, CommitPravidlo.Value)
        Next

        Return retvalue

    End Function

    Public Function VykonajValidaciuCommit(BussinessObjekt As XPObjectObneDor, CommitPravidlo As ValidaciaCommit) As Boolean

        VytvorPorusenePravidla(BussinessObjekt, False)

        Dim validacia As Boolean = CommitPravidlo.Validacia(BussinessObjekt)

        ' This mirrors the delete path: only an absent key leads to recording the failure and
        ' rebuilding CommitSprava.
        If Not BussinessObjekt.PorusenePravidla.ContainsKey(CommitPravidlo.PropertyName.ToLower) Then

            If Not validacia Then
                BussinessObjekt.PorusenePravidla.Add(CommitPravidlo.PropertyName.ToLower, CommitPravidlo)

            Else


                BussinessObjekt.PorusenePravidla.Remove(CommitPravidlo.PropertyName.ToLower)

            End If

            BussinessObjekt.CommitSprava = BussinessObjekt.VratPorusenePravidlaTexty(eDruhPravidla.Commit)
        End If

        Return validacia

    End Function

    Public Function Pravidlo(propName As String) As ValidacnePravidlo
        ' Pravidla is case-sensitive and stores lower-case keys, so the name is lower-cased before
        ' lookup. An unknown name yields Nothing.
        propName = propName.ToLower

        If Pravidla.ContainsKey(propName) Then
            Return Pravidla.Item(propName)
        Else
            Return Nothing
        End If

    End Function

    Public Sub PridajPravidlo(Pravidlo As ValidacnePravidlo, Validator As ValidatorBase)

        ' A rule is stored, and its Validator set, only when its lower-cased key is new. A second
        ' rule for the same property is silently ignored.
        Dim propName As String = Pravidlo.PropertyName.ToLower

        If Not Pravidla.ContainsKey(propName) Then
            Pravidlo.Validator = Validator
            Pravidla.Add(propName, Pravidlo)

        End If

    End Sub

End Class
