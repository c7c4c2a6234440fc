' Edit form for one packaging material catalog entry. The constructor binds each editor control to
' a property of the edited record: a lookup of packaging materials, weight, several yes/no flags,
' and two enum combos for bag wall thickness and packaging source. It then sets up the form
' layout. The bag thickness combo is usable only while the plastic bag check is on. Its enabled
' state is set once during initialization, and the CheckedChanged handler keeps it in step after
' that.
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class EditObalovyMaterialKatalog

#Region "Properties"

    ''' <summary>
    ''' Casts the shared AplikaciaData to the EcoSun type. If the application data is of another
    ''' type, the cast throws InvalidCastException.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

#End Region

#Region "Declarations"

    ''' <summary>
    ''' Filled from the global settings in InitProperties, before any binding is done.
    ''' </summary>
    Private NastaveniaOasis As tNastaveniaOasisGlobal

#End Region

#Region "Constructors"

    ''' <summary>
    ''' InitializeComponent must run before InitProperties, because the bindings use the
    ''' designer-created controls.
    ''' </summary>
    Public Sub New()

        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub


    ''' <summary>
    ''' Passes the edit parameters to the base form first. After that, the same initialization order
    ''' as the parameterless constructor applies.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)

        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        MyBase.New(EDP)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub

#End Region

#Region "Public initialization functions"

    ''' <summary>
    ''' Binds controls in a fixed order and calls InitPanels last. The thickness combo is disabled
    ''' between the plastic bag binding and the thickness binding.
    ''' </summary>
    Private Sub InitProperties()

        ' *****************************************************
        ' *****************************************************
        ' *****************************************************
        ' INICIALIZACE BINDOVÃNÃ JEDNOTLIVÃCH PRVKU
        ' *****************************************************
        ' *****************************************************
        ' *****************************************************

        NastaveniaOasis = ADE.Nastavenia.GlobalOasis

        ' *****************************************************
        ' Obalovy material
        ' *****************************************************
        BindXpoLookupView(BLookUpEditXpcObalMat, "Nazov", GetView(Of tObalovyMaterial)(), String.Format("{0}!", "ObalovyMaterial"), New String() {"Nazov", "Uroven1", "Uroven2", "Uroven3", "Uroven4"})

        ' *****************************************************
        ' Hmotnost
        ' *****************************************************
        BindXpoTextEdit(BCalcEditHmotnost, "Hmotnost")

        ' *****************************************************
        ' Nebezpecné Látky
        ' *****************************************************
        BindXpoCheckEdit(BCheckEditNebezpecneLatky, "NebezpecneLatky")

        ' *****************************************************
        ' Opakovane pouzitelny
        ' *****************************************************
        BindXpoCheckEdit(BCheckEditOpakovanePouzitelny, "OpakovanePouzitelny")

        ' *****************************************************
        ' Plastova taska
        ' *****************************************************
        BindXpoCheckEdit(BCheckEditPlastovaTaska, "PlastovaTaska")

        ' The checkbox is read right after its binding. A record that is not a plastic bag
        ' therefore opens with the thickness combo disabled.
        If Not BCheckEditPlastovaTaska.Checked Then
            BImageComboBoxEditHrubkaTasky.Enabled = False
        End If

        ' *****************************************************
        ' Hrubka stěny tašky
        ' *****************************************************
        BindImageComboBoxEditEnum(BImageComboBoxEditHrubkaTasky, GetType(tObalovyMaterialKatalog.eHrubkaStenyTasky), "HrubkaStenyTasky")

        ' *****************************************************
        ' Zdroj obalu
        ' *****************************************************
        BindImageComboBoxEditEnum(BImageComboBoxEditZdrojObalu, GetType(tObalovyMaterialKatalog.eObalMatZdroj), "ZdrojObalu")

        ' *****************************************************
        ' *****************************************************
        ' *****************************************************
        ' INICIALIZACE Vzhledu formuláře
        ' *****************************************************
        ' *****************************************************
        ' *****************************************************

        InitPanels()

    End Sub

#End Region

#Region "Form Element Events"

    ''' <summary>
    ''' Runs on every toggle of the plastic bag check, including user clicks. It keeps the thickness
    ''' combo consistent with the checkbox.
    ''' </summary>
    Private Sub BCheckEditPlastovaTaska_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPlastovaTaska.CheckedChanged
        If Not BCheckEditPlastovaTaska.Checked Then
            ' Clears any chosen thickness before disabling the combo. An item that is no longer a
            ' plastic bag then keeps no stale thickness value.
            BImageComboBoxEditHrubkaTasky.EditValue = Nothing
            BImageComboBoxEditHrubkaTasky.Enabled = False
        Else
            ' Re-checking only enables the combo again. The cleared thickness stays empty until
            ' the user picks one.
            BImageComboBoxEditHrubkaTasky.Enabled = True
        End If
    End Sub

#End Region

End Class
End Namespace
