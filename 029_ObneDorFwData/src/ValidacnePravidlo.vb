Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Data.Filtering

''' <summary>
''' Base rule that always passes. Subclasses override Validacia and may change Sprava and TypChyby
''' while validating.
''' </summary>
Public Class ValidacnePravidlo

    ''' <summary>
    ''' Inštancia validátora
    ''' </summary>
    Public Validator As ValidatorBase

    ''' <summary>
    ''' Nazov testovanej vlastnosti
    ''' </summary>
    Public PropertyName As String

    ''' <summary>
    ''' Typ chyby - Critical, Default, Information, Warning
    ''' </summary>
    Public TypChyby As ErrorType

    ''' <summary>
    ''' informacie o chybe validácie
    ''' </summary>
    Public Property Sprava As String
        Get
            Return _sprava
        End Get
        Set(value As String)
            _sprava = value
        End Set
    End Property

    ''' <summary>
    ''' Druh pravidla
    ''' </summary>
    Public Druh As eDruhPravidla
    Private _sprava As String

    ''' <summary>
    ''' Koncyroje na to aby sa automaticky vyvolano
    ''' </summary>
    Public ValidovatVzdy As Boolean = False

    ''' <summary>
    ''' Calls the overridable NastavDefaultChybu before any subclass constructor body runs. At that
    ''' point PropertyName and subclass fields are still Nothing, so the default message has an
    ''' empty name until it is reset.
    ''' </summary>
    Public Sub New()
        Me.Druh = eDruhPravidla.Validačné
        NastavDefaultChybu()
    End Sub

    ''' <summary>
    ''' priraduje hodnoty Pravidlu a validátoru
    ''' </summary>
    ''' <param name="BussinessObjekt"></param>
    ''' <remarks></remarks>
    Public Overridable Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)

    End Sub

    ''' <summary>
    ''' Nastavenie defaultnej chybovej spravy
    ''' </summary>
    Public Overridable Sub NastavDefaultChybu()
        Me.Sprava = String.Format(My.Resources.Pole_0_má_neplatnú_hodnotu, Me.PropertyName)
        Me.TypChyby = ErrorType.Critical
    End Sub

    ''' <summary>
    ''' Nastavenie defaultnej hodnoty
    ''' </summary>
    ''' <param name="Objekt"></param>
    ''' <remarks></remarks>
    Public Overridable Sub NastavDefaultHodnotu(Objekt As XPObjectObneDor)

        If Objekt Is Nothing Then
            Exit Sub
        End If

        Dim PropName As String = Me.PropertyName

        If Right(Me.PropertyName, 1) = "!" Then
            PropName = Me.PropertyName.Substring(0, Len(Me.PropertyName) - 1)

        End If

    End Sub

    ''' <summary>
    ''' Copies the current Sprava and TypChyby, which Validacia may have just changed. Call it after
    ''' validating.
    ''' </summary>
    Public Sub SetErrorInfo(info As ErrorInfo)

        info.ErrorText = Sprava
        info.ErrorType = TypChyby

    End Sub

    ''' <summary>
    ''' Virtuálna validačná funkcia, v ktorej sa vykoná samotná validácia
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
        Return True

    End Function

    ''' <summary>
    ''' Validácia pre setovanie vlastnosti
    ''' </summary>
    ''' <param name="BussinessObjekt"></param>
    ''' <param name="info"></param>
    ''' <remarks></remarks>
    Public Sub ValidaciaSetError(BussinessObjekt As XPObjectObneDor, info As ErrorInfo)

        ' Or evaluates every operand, so Uow must be set even when ValidovatVzdy is True. A
        ' passing rule leaves info untouched.
        If ValidovatVzdy Or BussinessObjekt.MaZmeny Or BussinessObjekt.EditMod Or BussinessObjekt.Uow.ZobrazovatValidaciuVGride Then

            If Not Validacia(BussinessObjekt) Then

                SetErrorInfo(info)


            End If
        End If


    End Sub

    Public Function ValidaciaDuplicity(BussinessObjekt As XPObjectObneDor, lSprava As String) As Boolean

        Return ValidaciaDuplicity(Me, Me.PropertyName, BussinessObjekt, False, Nothing, lSprava)

    End Function

    ''' <summary>
    ''' A Nothing object counts as valid. When the column value is a duplicate, the rule, if one is
    ''' given, gets lSprava and Critical.
    ''' </summary>
    Public Shared Function ValidaciaDuplicity(valPravidlo As ValidacnePravidlo, propName As String, BussinessObjekt As XPObjectObneDor, ByVal jeNovaHodnota As Boolean, novaHodnota As Object, lSprava As String) As Boolean

        Dim ret As Boolean = True

        If BussinessObjekt Is Nothing Then Return True

        Dim validacia As Boolean = BussinessObjekt.ValidaciaDuplicityStlpca(propName, Nothing, jeNovaHodnota, novaHodnota)

        If Not validacia Then
            If valPravidlo IsNot Nothing Then

                valPravidlo.Sprava = lSprava
                valPravidlo.TypChyby = ErrorType.Critical
            End If

            ret = False
        End If

        Return ret

    End Function


End Class
