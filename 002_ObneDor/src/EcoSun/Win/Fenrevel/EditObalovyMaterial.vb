' Edit form for a tObalovyMaterial record: it binds a name text box and four image combo boxes to
' the record's properties. Both constructors call InitializeComponent before InitProperties,
' because the bindings need the designer's controls to exist. InitProperties also caches the
' global settings and then calls InitPanels.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTab
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditObalovyMaterial

#Region "DEKLARACIA OBJEKTOV"
    ''' <summary>
    ''' Set once in InitProperties from ADE.Nastavenia.GlobalOasis.
    ''' </summary>
    Dim NastaveniaOasis As tNastaveniaOasisGlobal

#End Region

#Region "DEKLARACIA PROIEDRTIES"
    ''' <summary>
    ''' Exposes AplikaciaData as AplikaciaDataEcosun so its Nastavenia can be read.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property
#End Region

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Sub New(EDP As EditDetailParametre)
        ' Passes EDP to the base form before the controls are built.
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private Sub InitProperties()

        NastaveniaOasis = ADE.Nastavenia.GlobalOasis

        BindXpoTextEdit(BTextEditNazov, NameOf(Data.tObalovyMaterial.Nazov))
        ' Each level combo box takes its items from its own enum type and binds to the property of
        ' the same level.
        BindImageComboBoxEditEnum(BImageComboBoxEditUroven1, GetType(eObalMatUroven1), NameOf(Data.tObalovyMaterial.Uroven1), False)
        BindImageComboBoxEditEnum(BImageComboBoxEditUroven2, GetType(eObalMatUroven2), NameOf(Data.tObalovyMaterial.Uroven2), False)
        BindImageComboBoxEditEnum(BImageComboBoxEditUroven3, GetType(eObalMatUroven3), NameOf(Data.tObalovyMaterial.Uroven3), False)
        BindImageComboBoxEditEnum(BImageComboBoxEditUroven4, GetType(eObalMatUroven4), NameOf(Data.tObalovyMaterial.Uroven4), False)

        ' Runs after the bindings are set up.
        InitPanels()
    End Sub

    Private Sub EditSklad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skips runtime code while the form is open in the designer.
        If Systemove.IsDesignMode Then Return

    End Sub

End Class
End Namespace
