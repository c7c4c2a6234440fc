' Validation rules that turn a permission record's access setting into a display message and an
' icon-style ErrorType. ValidaciaPristup maps the Pristup value of a tOpravnenie, and
' ValidaciaSkupinovyPristup inherits that mapping and changes only its PropertyName.
Imports DevExpress.XtraEditors.DXErrorProvider
Public Class ValidatorOpravnenia
    Inherits ValidatorBase

    Public Class ValidaciaPristup
        Inherits ValidacnePravidlo

        Sub New()
            Me.PropertyName = "Pristup"
            SetTypChyby()
        End Sub
        ''' <summary>
        ''' Restores the starting message and ErrorType.None; Validacia calls it first so the result
        ''' for a previous record does not carry over.
        ''' </summary>
        Public Sub SetTypChyby()
            Me.Sprava = "Pristup"
            Me.TypChyby = ErrorType.None
        End Sub
        ''' <summary>
        ''' Each of the three handled ePristup values gets its own user-defined ErrorType and Slovak
        ''' text; any other value leaves pSprava untouched and returns ErrorType's default value.
        ''' </summary>
        Public Function NastavIkonu(Polozka As ePristup, ByRef pSprava As String) As ErrorType
            Select Case Polozka
                Case ePristup.Povolené
                    pSprava = "Povolené"
                    Return ErrorType.User1
                Case ePristup.Zakázané
                    pSprava = "Zakázané"
                    Return ErrorType.User2
                Case ePristup.Skupina
                    pSprava = "Podľa nastavenia skupiny"
                    Return ErrorType.User3
            End Select
        End Function
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.SetTypChyby()
            ' DirectCast throws InvalidCastException if the object is not a tOpravnenie.
            With DirectCast(BussinessObjekt, tOpravnenie)
                Me.TypChyby = Me.NastavIkonu(.Pristup, Me.Sprava)
            End With

        End Function
    End Class
    Public Class ValidaciaSkupinovyPristup
        Inherits ValidaciaPristup

        Sub New()
            MyBase.New
            Me.PropertyName = "SkupinovyPristup"
        End Sub

    End Class

    Public Overrides Sub Init()
        MyBase.Init()
    End Sub
End Class
