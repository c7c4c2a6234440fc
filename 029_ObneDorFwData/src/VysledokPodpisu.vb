''' <summary>
''' Holds the outcome of one signature capture. The image and the biometric text can each be absent.
''' </summary>
Public Class VysledokPodpisu
    ''' <summary>
    ''' Obrázok PNG alebo prázdny byteový array
    ''' </summary>
    Public Property ObrazokPNG As Byte()
    ''' <summary>
    ''' Stringové dáta podpisu alebo prázdny string
    ''' </summary>
    Public Property BiometrickeDataSigText As String
    ''' <summary>
    ''' Kto podpísal
    ''' </summary>
    Public Property KtoPodpisal As String
    ''' <summary>
    ''' Dôvod podpisu
    ''' </summary>
    Public Property DovodPodpisu As String
    ''' <summary>
    ''' Dátum podpisu
    ''' </summary>
    Public Property DatumPodpisu As Date
    ''' <summary>
    ''' Či sú dostupné Biometrické Dáta
    ''' </summary>
    Public ReadOnly Property MaBiometrickeData As Boolean
        Get

            ' Nothing and an empty string both count as no biometric data.
            Return Not String.IsNullOrEmpty(BiometrickeDataSigText)

        End Get
    End Property
    ''' <summary>
    ''' Či je dostupný obrázok
    ''' </summary>
    Public ReadOnly Property MaObrazok As Boolean
        Get
            ' Nothing and a zero-length array both count as no image.
            Return ObrazokPNG IsNot Nothing AndAlso ObrazokPNG.Length > 0
        End Get
    End Property

End Class
