Imports System.Reflection
Imports DevExpress.XtraEditors.DXErrorProvider

''' <summary>
''' Required-value rule like UniPropertyPravidlo. Its message uses the property's DisplayName
''' attribute when one is present.
''' </summary>
Public Class PovinnePolePravidlo
    Inherits ValidacnePravidlo

    Private TextNavyse As String

    ''' <summary>
    ''' Nastavte validačné pravidlo pre Property objektu, ktoré nemôže byť null a zmieňovaný názov nie je rovnaký ako v modeli
    ''' </summary>
    ''' <param name="lPropertyName">Nazov Property objektu ktorý nemôže byť prázdny (konci na posledé Property bez !)</param>
    ''' <remarks></remarks>
    Public Sub New(lPropertyName As String)

        MyBase.New()
        Me.PropertyName = lPropertyName
        ' The base constructor has already run NastavDefaultChybu with TextNavyse still Nothing.
        ' The real message is built only in Validacia.
        TextNavyse = lPropertyName.TrimEnd("!"c)

    End Sub

    ''' <summary>
    ''' Looks up a public property by name. If the property is missing, or has no DisplayName or an
    ''' empty one, the current text is kept. Once found, the display name stays for later calls.
    ''' </summary>
    Private Sub NacitajZobrazovanyTextZAtributu(bussinessObjekt As XPObjectObneDor)

        If bussinessObjekt Is Nothing Then Return

        Dim PropName = Me.PropertyName.TrimEnd("!"c)

        Dim objType = bussinessObjekt.GetType()
        Dim propInfo As PropertyInfo = objType.GetProperty(PropName)

        If propInfo Is Nothing Then Return

        Dim displayNameAttr = TryCast(Attribute.GetCustomAttribute(propInfo, GetType(System.ComponentModel.DisplayNameAttribute)), System.ComponentModel.DisplayNameAttribute)
        If displayNameAttr IsNot Nothing AndAlso Not String.IsNullOrEmpty(displayNameAttr.DisplayName) Then
            Me.TextNavyse = displayNameAttr.DisplayName
        End If

    End Sub

    ''' <summary>
    ''' nastvenie defaultnej chybovej spravy
    ''' </summary>
    Public Overrides Sub NastavDefaultChybu()
        Me.Sprava = Me.TextNavyse & My.Resources._nesmie_byt_prazdny
        Me.TypChyby = ErrorType.Critical
    End Sub


    Public Overrides Function Validacia(bussinessObjekt As XPObjectObneDor) As Boolean

        ' Must run before NastavDefaultChybu so the message uses the display name.
        Me.NacitajZobrazovanyTextZAtributu(bussinessObjekt)

        Me.NastavDefaultChybu()

        Dim PropName = Me.PropertyName
        If PropName.EndsWith("!") Then
            PropName = PropName.Substring(0, PropName.Length - 1)
        End If

        Dim val = bussinessObjekt.GetMemberValue(PropName)

        ' A whitespace-only string counts as empty. Other types are checked only for Nothing.
        If TypeOf val Is String Then
            Return Not String.IsNullOrWhiteSpace(val)
        End If

        Return val IsNot Nothing

    End Function


End Class
