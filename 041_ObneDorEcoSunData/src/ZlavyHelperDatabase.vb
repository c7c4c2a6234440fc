' Exposes the global settings and the shared data of one AplikaciaDataEcosun instance, read
' through that instance on each access rather than copied. It also defines the numbered discount
' kinds, and tParamZlavy pairs one kind with a caption and default, maximum and chosen values.
Imports ObneDor.Fw.Data

Public Class ZlavyHelperDataBase
    Private mAplikaciaDataEcoSun As AplikaciaDataEcosun

    ''' <summary>
    ''' A Nothing argument is accepted here, but it makes both properties throw on access.
    ''' </summary>
    Public Sub New(lAplikaciaDataEcoSun As AplikaciaDataEcosun)
        mAplikaciaDataEcoSun = lAplikaciaDataEcoSun
    End Sub

    Public ZlaOdpoved As Decimal = Decimal.MinValue

    ''' <summary>
    ''' Codes step by ten but are not declared in order, and 50 is unused.
    ''' </summary>
    Public Enum enumTypZlavy
        Ziadna = 0
        IndividualnNaDoklad = 20
        ZakaznickaNaDoklad = 30
        ObratovaNaDoklad = 40
        IndividualnNaPolozku = 10
        MnozstevnaNaPolozku = 60
        TovarOdberNaPolozku = 70
        ' Names another version of the program uses (014 r5f callers).
        IridiOdberatelZlava = 80
    End Enum

    Public ReadOnly Property NastaveniaOasisGlobal As tNastaveniaOasisGlobal
        Get
            Return mAplikaciaDataEcoSun.Nastavenia.GlobalOasis
        End Get
    End Property

    Public ReadOnly Property SpolocneAppData As SpolocneAppDataEcoSun
        Get
            ' Throws InvalidCastException if the shared data is another type.
            Return CType(mAplikaciaDataEcoSun.SpolocneAppData, SpolocneAppDataEcoSun)
        End Get
    End Property

End Class

Public Class tParamZlavy
    Public Property typZlavy As ZlavyHelperDataBase.enumTypZlavy
    Public Property NadpisZlavy As String
    Public Property DefaultHodnota As Decimal
    Public Property MaxHodnota As Decimal
    Public Property VybranaHodnota As Decimal
End Class
