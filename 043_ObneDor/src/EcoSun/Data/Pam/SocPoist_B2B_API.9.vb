' Declares plain data classes whose nesting follows an API description document. A path class
' holds one get operation. The operation holds tags, summary, description, operationId, one
' parameter and a responses object. From responses, a schema reference is reached through the
' chain 200 response, content, application/json, schema. The classes have only auto-implemented
' properties and no behaviour, and the numeric suffixes keep each endpoint's copies of the same
' shape distinct.
Imports ObneDor.Fw.Extensions
Imports ObneDor.Fw.Utils
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports DevExpress.Utils
Imports ObneDor.Fw.Languages

Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    ''' <summary>
    ''' parameters is typed as a single Parameter18 rather than a collection, so this operation can
    ''' describe only one parameter.
    ''' </summary>
    Class Get15
        Property tags As String '["B2bBankodvetviaVs"],
        Property summary As String  '"Zoznam záznamov"
        Property description As String '"Zoznam odvetví"
        Property operationId As String '"B2bBankodvetviaVs.List"
        Property parameters As Parameter18
        Property responses As Responses19
    End Class

    Class Responses19
        ''' <summary>
        ''' The underscore is needed because a Visual Basic identifier cannot begin with a digit;
        ''' this property stands for the "200" response key.
        ''' </summary>
        Property _200 As _20019
    End Class

    Class _20019
        '"description": "Success",
        Property description As String
        Property content As Content33
    End Class

    Class Content33
        '"application/json": {
        Property applicationjson As ApplicationJson17
    End Class

    ''' <summary>
    ''' Stands for the "application/json" media-type key, written without the slash because a slash
    ''' is not legal in an identifier.
    ''' </summary>
    Class ApplicationJson17
        Property schema As Schema50
    End Class

    Class Schema50
        ''' <summary>
        ''' Holds the schema reference as plain text; nothing here checks what it points to.
        ''' </summary>
        Property ref As String
    End Class

    Class Parameter18
        Property name As String  '"type",
        ''' <summary>
        ''' In is a reserved word in Visual Basic, hence the underscore; per the comment the value
        ''' is the parameter location, such as "query".
        ''' </summary>
        Property _in As String  '"query",
        Property description As String  '"type",
        ''' <summary>
        ''' An unset Boolean property defaults to False, which already matches the false shown in
        ''' the comment.
        ''' </summary>
        Property required As Boolean  'false,
        Property schema As Schema51

    End Class

    Class Schema51
        Property type As String '"string"
    End Class
    '@api {get} /b2b/ekp/odv/detail_regzamestnanec_vs B2bEkpOdvDetailRegzamestnanecVs
    Class B2bEkpOdvDetailRegzamestnanecVs
        ''' <summary>
        ''' Get is a reserved word, hence _get; each path class holds exactly one operation object.
        ''' </summary>
        Property _get As Get16
    End Class
    Class Get16
        Property tags As String
        Property summary As String '"Zoznam odvetví"
        Property description As String '"Zoznam odvetví"
        Property operationId As String '"B2bBankodvetviaVs.List"
        ''' <summary>
        ''' As in Get15, a single Parameter19 instance, not a list.
        ''' </summary>
        Property parameters As Parameter19
        Property responses As Responses20
    End Class
    Class Responses20
        Property _200 As _20020
    End Class
    Class _20020
        Property description As String '"Zoznam odvetví"
        Property content As Content34
    End Class
    Class Content34
        Property applicationjson As ApplicationJson18
    End Class
    Class ApplicationJson18
        Property schema As Schema52
    End Class
    Class Schema52
        Property ref As String
    End Class
    Class Parameter19
        Property name As String  '"type",
        Property _in As String  '"query",
        Property description As String  '"type",
        Property required As Boolean
        Property schema As Schema53
    End Class
    Class Schema53
        Property type As String
        ''' <summary>
        ''' Unlike Schema51 and Schema55, this schema also carries format, so only this endpoint's
        ''' parameter can state a format next to its type.
        ''' </summary>
        Property format As String
    End Class

    '@api {get} /b2b/ekp/odv/detail_reglistfo_vs B2bEkpOdvDetailReglistfoVs
    Class B2bEkpOdvDetailReglistfoVs
        Property _get As Get17
    End Class
    Class Get17
        Property tags As String  '["B2bBanka2Vs"],
        Property summary As String  '"Zoznam záznamov"
        Property description As String  '"Zoznam bánk2"
        Property operationId As String  '"B2bBanka2Vs.List"
        Property parameters As Parameter20
        Property responses As Responses21
    End Class

    Class Responses21
        ' "200": {
        Property _200 As _20021

    End Class
    Class _20021
        '"description": "Success",
        Property description As String
        Property content As Content35
    End Class
    Class Content35
        '"application/json": {
        Property applicationjson As ApplicationJson19
    End Class
    Class ApplicationJson19
        Property schema As Schema54
    End Class
    Class Schema54
        Property ref As String
    End Class
    Class Parameter20
        Property name As String  '"type",
        Property _in As String  '"query",
        Property description As String  '"type",
        Property required As Boolean  'false,
        Property schema As Schema55
    End Class
    Class Schema55
        Property type As String '"string"
    End Class


    '@api {get} /b2b/ekp/odv/detail_mesacnyvykaz_vs B2bEkpOdvDetailMesacnyvykazVs
    Class B2bEkpOdvDetailMesacnyvykazVs
        ''' <summary>
        ''' Same path-to-operation shape as the two path classes above, with its own numbered
        ''' classes.
        ''' </summary>
        Property _get As Get18
    End Class
    Class Get18
        Property tags As String  '["B2bBanka5Vs"],
        Property summary As String  '"Zoznam záznamov"
        Property description As String  '"Zoznam bánk5"
        Property operationId As String  '"B2bBanka5Vs.List"
        Property parameters As Parameter21
        Property responses As Responses22
    End Class
    Class Responses22
        '"200": {
        Property _200 As _20022
    End Class
    Class _20022
        '"description": "Success",
        Property description As String
        Property content As Content36
    End Class
    Class Content36
        '"application/json": {
        Property applicationjson As ApplicationJson20
    End Class

    Class ApplicationJson20
        Property schema As Schema56
    End Class
    Class Schema56
        ''' <summary>
        ''' Final link of the chain for this endpoint: operation, Responses22, _20022, Content36,
        ''' ApplicationJson20, then this reference string.
        ''' </summary>
        Property ref As String
    End Class

End Class
End Namespace
