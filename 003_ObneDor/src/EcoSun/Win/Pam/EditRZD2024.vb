Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Parameterless constructor for the designer. It does not call InitProperties, so opening the
    ''' form in the designer changes no runtime state.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        'Metoda InitProperties by mala byt volana vyhradne z designera, ine konstruktory by ju mali volat len v rpripade behu programu.
        'Preto je to vyriesene podmienkou s nasledujucim ifom.
        'Je tu tak v prvom konstruktore kvoli tomu, ze ak je trieda dedena a dedeny konstruktor nema ziaden parameter , dedeny konstruktor bude automaticky volany v sebe a nebude mozne zabranit v prepisani inicializovanych hodnot.
    End Sub


    ''' <summary>
    ''' Runtime constructor: it builds the form from the given parameters, lays out the controls,
    ''' then applies the runtime properties. That order means InitProperties always finds the
    ''' controls already created.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        ' VB requires the base constructor call to be the first statement, so the base form has
        ' EDP before InitializeComponent runs.
        MyBase.New(EDP)
        InitializeComponent()

        ' InitProperties runs only at runtime. In design mode it is skipped so the designer never
        ' sees or saves runtime values over the values it set itself.
        If Not (Systemove.IsDesignMode) Then
            InitProperties()
        End If
    End Sub


End Class


End Namespace
