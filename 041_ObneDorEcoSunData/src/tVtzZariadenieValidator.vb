' Defines two validators built on tZariadenieValidator, one for tVtzZariadenieElektricke and one
' for tVtzZariadenieDraha. Each Init runs the base setup first and then registers its own rules
' with PridajPravidlo, passing itself as the owner. Every rule follows the same cycle. Validacia
' first calls NastavDefaultChybu to set a Critical error with its message. It then lowers TypChyby
' to None and returns True only when the checked value is present; a failing check leaves the
' Critical error in place and returns False.
Imports ObneDor.Fw.Data

Public Class tVtzZariadenieElektrickeValidator
    Inherits tZariadenieValidator

    ''' <summary>
    ''' Keeps the application data on the validator as well as passing it to the base constructor.
    ''' </summary>
    Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        Me.oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' MyBase.Init runs before the additions, so the base rules are registered ahead of the rules
    ''' added here.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaSietovaSustavaVlastna, Me)
        Me.PridajPravidlo(New ValidaciaTypElektricke, Me)
        Me.PridajPravidlo(New ValidaciaSkupina, Me)
        Me.PridajPravidlo(New ValidaciaDatumZaradenia, Me)
    End Sub

    ''' <summary>
    ''' Passes the new-record decision to the base class unchanged.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Fails only when SietovaSustava is Vlastne and SietovaSustavaVlastna is null, empty or
    ''' whitespace. For example, Vlastne with "  " fails, while any other SietovaSustava passes
    ''' whatever the text is.
    ''' </summary>
    Class ValidaciaSietovaSustavaVlastna
        Inherits ValidacnePravidlo
        Sub New()
            Me.PropertyName = NameOf(tVtzZariadenieElektricke.SietovaSustavaVlastna)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Vlastná sieťová sústava musí byť zadaná"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            ' Implicit conversion; a business object of any other type throws InvalidCastException
            ' here.
            Dim lMy As tVtzZariadenieElektricke = BussinessObjekt
            If lMy.SietovaSustava = EnumSietovaSustava.Vlastne AndAlso String.IsNullOrWhiteSpace(lMy.SietovaSustavaVlastna) Then
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function

    End Class

    ''' <summary>
    ''' Fails while SposobNapajaniaSpotrebica equals Nezadane; any other value passes.
    ''' </summary>
    Class ValidaciaSposobNapajaniaSpotrebica
        Inherits ValidacnePravidlo
        Sub New()
            Me.PropertyName = NameOf(tVtzZariadenieElektricke.SposobNapajaniaSpotrebica)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Spôsob napájania spotrebiča/náradia musí byť zadaný"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim lMy As tVtzZariadenieElektricke = BussinessObjekt
            If lMy.SposobNapajaniaSpotrebica = EnumSposobNapajaniaSpotrebica.Nezadane Then
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function

    End Class

    ''' <summary>
    ''' Fails while SposobPouzivaniaSpotrebica equals Nezadane; any other value passes.
    ''' </summary>
    Class ValidaciaSposobPouzivaniaSpotrebica
        Inherits ValidacnePravidlo
        Sub New()
            Me.PropertyName = NameOf(tVtzZariadenieElektricke.SposobPouzivaniaSpotrebica)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Spôsob používania spotrebiča/náradia musí byť zadaný"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim lMy As tVtzZariadenieElektricke = BussinessObjekt
            If lMy.SposobPouzivaniaSpotrebica = EnumSposobPouzivaniaSpotrebica.Nezadane Then
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function

    End Class

    ''' <summary>
    ''' PropertyName carries a trailing "!" after the property name, as in ValidaciaSkupina. A zero
    ''' TypZariadeniaElektricke fails and any nonzero value passes.
    ''' </summary>
    Class ValidaciaTypElektricke
        Inherits ValidacnePravidlo
        Sub New()
            Me.PropertyName = NameOf(tVtzZariadenieElektricke.TypZariadeniaElektricke) & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Typ elektrického zariadenia musí byť zadaný"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim lMy As tVtzZariadenieElektricke = BussinessObjekt
            If lMy.TypZariadeniaElektricke = 0 Then
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function

    End Class

    ''' <summary>
    ''' Fails only when no Skupina reference is set.
    ''' </summary>
    Class ValidaciaSkupina
        Inherits ValidacnePravidlo
        Sub New()
            Me.PropertyName = NameOf(tVtzZariadenieElektricke.Skupina) & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Skupina musí byť zadaná"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim lMy As tVtzZariadenieElektricke = BussinessObjekt
            If lMy.Skupina Is Nothing Then
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function

    End Class

End Class

Public Class tVtzZariadenieDrahaValidator
    Inherits tZariadenieValidator

    Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        Me.oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' Same order as the electrical validator: the base rules first, then ValidaciaSkupina and
    ''' ValidaciaDatumZaradenia.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        Me.PridajPravidlo(New ValidaciaSkupina, Me)
        Me.PridajPravidlo(New ValidaciaDatumZaradenia, Me)
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Same check as the electrical ValidaciaSkupina, except that it converts to
    ''' tVtzZariadenieDraha, so passing a record of another type throws on that conversion.
    ''' </summary>
    Class ValidaciaSkupina
        Inherits ValidacnePravidlo
        Sub New()
            Me.PropertyName = NameOf(tVtzZariadenieDraha.Skupina) & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Skupina musí byť zadaná"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim lMy As tVtzZariadenieDraha = BussinessObjekt
            If lMy.Skupina Is Nothing Then
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function

    End Class

End Class
