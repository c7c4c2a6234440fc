Imports DevExpress.XtraEditors.DXErrorProvider

''' <summary>
''' Required-value rule. It fails on Nothing or on a blank or whitespace string. Non-string values
''' such as 0 pass.
''' </summary>
Public Class UniPropertyPravidlo
    Inherits ValidacnePravidlo

    Private TextNavyse As String

    ''' <summary>
    ''' Nastavte validačné pravidlo pre Property objektu, ktoré nemôže byť null a zmieňovaný názov nie je rovnaký ako v modeli
    ''' </summary>
    ''' <param name="lPropertyName">Nazov Property objektu ktorý nemôže byť prázdny (konci na posledé Property bez !)</param>
    ''' <remarks></remarks>
    Public Sub New(lPropertyName As String)

        ' TrimEnd removes every trailing "!", so "Partner!" is shown as "Partner".
        Me.New(lPropertyName, lPropertyName.TrimEnd("!"c))

    End Sub

    Public Sub New(lPropertyName As String, lZobrazovanyNazov As String)
        Me.PropertyName = lPropertyName
        TextNavyse = lZobrazovanyNazov
    End Sub

    ''' <summary>
    ''' nastvenie defaultnej chybovej spravy
    ''' </summary>
    Public Overrides Sub NastavDefaultChybu()
        Me.Sprava = Me.TextNavyse & My.Resources._nesmie_byt_prazdny
        Me.TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(bussinessObjekt As XPObjectObneDor) As Boolean

        ' Rebuilds the message on every call, overwriting any Sprava set elsewhere.
        Me.NastavDefaultChybu()

        Dim PropName = Me.PropertyName
        ' Strips only one trailing "!", unlike the constructor's TrimEnd.
        If PropName.EndsWith("!") Then
            PropName = PropName.Substring(0, PropName.Length - 1)
        End If

        Dim val = bussinessObjekt.GetMemberValue(PropName)

        If TypeOf val Is String Then
            Return Not String.IsNullOrWhiteSpace(val)
        End If

        Return val IsNot Nothing

    End Function

End Class
