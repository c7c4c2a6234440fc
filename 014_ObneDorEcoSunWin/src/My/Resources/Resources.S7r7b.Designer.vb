' Resource strings parOasisZakaznickaUprava.vb names (category captions of the customers' settings pages) that no
' resource designer part held; same form as Resources.7.Designer.vb, entries in Resources.resx.
Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Public Module Resources

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaDALLEVIOGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaDALLEVIOGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaDRABEVIKPouzivatelskeNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaDRABEVIKPouzivatelskeNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaDaldavanGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaDaldavanGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaElneNexGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaElneNexGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaElvaVioGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaElvaVioGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaJaldebexGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaJaldebexGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaLanrebexGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaLanrebexGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaMiverioGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaMiverioGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaObdarioGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaObdarioGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaObsaliaGlobalneNastaveniaPreDradeTo() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaObsaliaGlobalneNastaveniaPreDradeTo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaTalbetoGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaTalbetoGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaTallatraGlobalneNastaveniaPreDradeTo() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaTallatraGlobalneNastaveniaPreDradeTo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaValravioGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaValravioGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaVeldeTroGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaVeldeTroGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaVelnezaGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaVelnezaGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaVeluxGlobalneNastaveniaPreLanreno() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaVeluxGlobalneNastaveniaPreLanreno", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaVelvovikGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaVelvovikGlobalneNastavenia", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
