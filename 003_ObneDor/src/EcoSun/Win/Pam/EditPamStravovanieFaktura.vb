' Editor form for a tPamStravovanieFaktura record: outside design mode, the parameterised
' constructor fills in default year and month for a new record, then binds each editor control to
' a property of the edited object.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraBars


Namespace EcoSun.Win.Pam
Public Class EditPamStravovanieFaktura

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        Me.InitializeComponent()
        ' Skipped in the designer, so defaults and bindings run only when the form is built at run
        ' time.
        If Systemove.IsDesignMode = False Then
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()
        Dim ep As tPamStravovanieFaktura = CType(EditObject, tPamStravovanieFaktura)
        ' Only new records get defaults; an existing record keeps its stored year and month.
        If EditMod = EditMod.Novy Then
            ' The application year is held as text, so it is converted to an integer first.
            ep.Rok = ExtensionsString.ToInteger(ep.AplikaciaDataEcoSun.ROT.AppRok.Rok)
            ep.Mesiac = ep.AplikaciaDataEcoSun.ROT.Obdobie
        End If

        BindXpoTextEdit(BCalcEditRok, "Rok")
        BindXpoTextEdit(BCalcEditMesiac, "Mesiac")
        ' Units are loaded through EditUnitOfWork, the same unit of work as the edited record; the
        ' lookup shows Nazov and ImportnyKod.
        BindSearchLookUpEdit(BSearchLookUpEditJednota, "Nazov", New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tPamStravovaciaJednotka)), "Jednotka!", New String() {"Nazov", "ImportnyKod"}, 0)
        BindXpoTextEdit(BTextEditCisloFaktury, "CisloFaktury")
        BindXpoTextEdit(BTextEditExterneCislo, "ExterneCislo")
        BindXpoTextEdit(BCalcEditSumaFaktury, "SumaFaktury")
        BindXpoDateEdit(BDateEditDatumDokladu, "DatumDokladu")
        BindImageComboBoxEditEnum(BImageComboBoxEditStav, GetType(enumPamStavStravovanieFaktura), "Stav", False)
        BindXpoTextEdit(BMemoEditPoznamka, "Poznamka")


    End Sub


End Class
End Namespace
