' Presents per-user CRM settings as an editable vertical property grid bound to the
' NastaveniaUzivatel object. On load the object is bound first, then rows are built under category
' rows, then the description control is attached and editors are initialized. After that the
' grid's first row is dropped and global items are marked. Some categories and rows appear only
' when a licence or an application data flag is set.
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.Rows

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class parCrmSpecialne : Inherits _parEcoSun
    ''' <summary>
    ''' Hands the parameter object to the base panel before the designer-generated controls are
    ''' created.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    Public Overrides Function Validator() As Boolean

        ' Always reports the page as valid, because none of these settings is checked.
        Return True

    End Function

    Private Sub parCrmSpecialne_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skips binding and row building while the form is open in the designer.
        If Systemove.IsDesignMode Then Return

        ' The object is bound before rows are built, since the rows that follow refer to its
        ' properties by name.
        PropertyGridControlUzivatel.XpObject = NastaveniaUzivatel
        CreateRowsUzivatel()
        PropertyDescriptionControlUzivatel.PropertyGrid = PropertyGridControlUzivatel
        PropertyGridControlUzivatel.InitEditors()
        ' Drops whatever row sits first in the grid once the editors have been initialized.
        PropertyGridControlUzivatel.Rows.Remove(PropertyGridControlUzivatel.Rows(0))
        OznacGlobalnePrvky(PropertyGridControlUzivatel)
        ' RecordWidth sets the width of the value (record) column.
        PropertyGridControlUzivatel.RecordWidth = 50
    End Sub
    ''' <summary>
    ''' Each category gets its rows by property name. The Boolean argument is True for the first row
    ''' added to a category and False for later ones, except in Vzhľad, where it depends on the
    ''' licences.
    ''' </summary>
    Private Sub CreateRowsUzivatel()
        Dim hlavnykat As New CategoryRow("Misc")
        PropertyGridControlUzivatel.CreateChildRow(hlavnykat, "Pocet", True)

        Dim katPripomienky As New CategoryRow("Pripomienky")
        katPripomienky.Properties.Caption = My.Resources.NastaveniaKategoriaPripomienky
        PropertyGridControlUzivatel.CreateChildRow(katPripomienky, "CrmPlatnostIKPripomienky", True)
        PropertyGridControlUzivatel.CreateChildRow(katPripomienky, "CrmNarodeninyPripomienky", False)

        Dim katVykazPrac As New CategoryRow("Výkaz práce")
        katVykazPrac.Properties.Caption = My.Resources.Výkaz_práce
        PropertyGridControlUzivatel.CreateChildRow(katVykazPrac, "CrmVykazPraceAutomatickyVyplnatPracovneZaradenieOsoby", True)

        Dim katZariadenia As New CategoryRow("Zariadenia")
        katZariadenia.Properties.Caption = My.Resources.Zariadenia
        PropertyGridControlUzivatel.CreateChildRow(katZariadenia, "CrmUlohaDalsieZariadenia", True)

        Dim katZamknuieDochadzky As New CategoryRow("Prístupy a oprávnenia")
        katZamknuieDochadzky.Properties.Caption = My.Resources.Pro_parCrmSpecialne_PristupyAOpravnenia
        PropertyGridControlUzivatel.CreateChildRow(katZamknuieDochadzky, "CrmDenZamknutiaDochadzky", True)
        PropertyGridControlUzivatel.CreateChildRow(katZamknuieDochadzky, "CrmDenZamknutiaVykazPrac", False)

        Dim katVzhľad As New CategoryRow("Vzhľad")
        katVzhľad.Properties.Caption = My.Resources.Pro_parCrmSpecialne_Vzhlad
        ' vzhlprvy stays True until a licence-dependent menu row is added. For example, with only
        ' AppPro licensed, CrmNovyVzhladMenu is skipped, ProNovyVzhladMenu gets True, and the six
        ' calendar rows get False. With neither licence, all six calendar rows get True.
        Dim vzhlprvy As Boolean = True
        If ADE.Licencie.AppCrm Then
            PropertyGridControlUzivatel.CreateChildRow(katVzhľad, "CrmNovyVzhladMenu", vzhlprvy)
            vzhlprvy = False
        End If
        If ADE.Licencie.AppPro Then
            PropertyGridControlUzivatel.CreateChildRow(katVzhľad, "ProNovyVzhladMenu", vzhlprvy)
            vzhlprvy = False
        End If
        PropertyGridControlUzivatel.CreateChildRow(katVzhľad, "KalendarTimelineScaleReverzeScrollovanie", vzhlprvy)
        PropertyGridControlUzivatel.CreateChildRow(katVzhľad, "KalendarTimelineScaleWidth", vzhlprvy)
        PropertyGridControlUzivatel.CreateChildRow(katVzhľad, "KalendarWorkWeekViewWidth", vzhlprvy)
        PropertyGridControlUzivatel.CreateChildRow(katVzhľad, "KalendarWorkWeekViewShowWorkTimeOnly", vzhlprvy)
        PropertyGridControlUzivatel.CreateChildRow(katVzhľad, "KalendarWorkWeekViewWorkTimeStart", vzhlprvy)
        PropertyGridControlUzivatel.CreateChildRow(katVzhľad, "KalendarWorkWeekViewWorkTimeEnd", vzhlprvy)

        Dim erat As EditorRow
        ' Salesforce rows appear only when the Valretor flag is set. They edit the VtzSablony
        ' properties but are captioned as login name and password.
        If ParentFormEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Valretor Then
            Dim katSf As New CategoryRow("Salesforce")
            erat = PropertyGridControlUzivatel.CreateChildRow(katSf, "VtzSablonyUvodElektricke", True)
            erat.Properties.Caption = My.Resources.Pro_parCrmSpecialne_PrihlasovacieMeno
            erat = PropertyGridControlUzivatel.CreateChildRow(katSf, "VtzSablonyZaverElektricke", False)
            erat.Properties.Caption = My.Resources.Pro_parCrmSpecialne_Heslo
        End If
        ' The Importy category is added only when the RALRAREX flag is set.
        If ParentFormEcoSun.AplikaciaDataEcoSun.SpolocneAppData.RALRAREX Then
            Dim katImporty As New CategoryRow("Importy")
            katImporty.Properties.Caption = My.Resources.NastaveniaKategoriaImporty
            PropertyGridControlUzivatel.CreateChildRow(katImporty, "ProtokolovyRezimDomusImportu", True)
        End If
    End Sub
End Class
