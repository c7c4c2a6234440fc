' An edit form for a tDruhMerania record that binds its name, description, device kind and
' electrical device type to editors. The constructor may receive a helper object of one of several
' measurement or device types and stores it in the matching field. On Load, the form reads the
' device kind from that object, and for measurement or electrical objects also the electrical
' type. It writes them into the edited record and locks the corresponding lookups. Changing the
' device kind calls a shared EditZariadenieVtz routine that adjusts the electrical type lookup and
' its layout item.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils

Namespace EcoSun.Win.Vtz
Public Class EditDruhMerania

    ''' <summary>
    ''' At most one of these helper fields is set per instance, chosen by the constructor's type
    ''' check, and the others stay Nothing. Only tMeranie and tVtzZariadenieElektricke also supply
    ''' an electrical type on Load.
    ''' </summary>
    Private lPomocnyObjektMeranie As tMeranie
    Private lPomocnyObjektDraha As tVtzZariadenieDraha
    Private lPomocnyObjektElektricke As tVtzZariadenieElektricke
    Private lPomocnyObjektPHP As tVtzZariadeniePHP
    Private lPomocnyObjektPlynove As tVtzZariadeniePlynove
    Private lPomocnyObjektTlakove As tVtzZariadenieTlakove
    Private lPomocnyObjektZdvihacie As tVtzZariadenieZdvihacie
    Private lPomocnyObjektPoziarnyUzaver As tVtzPoziarnyUzaver
    Private lPomocnyObjektHydrant As tVtzZariadenieHydrant
    Private lPomocnyObjektNezaradene As tVtzZariadenieNezaradene
    Private lPomocnyObjektKalibracia As tVtzZariadenieKalibracia


    ''' <summary>
    ''' Typed access to the base EditObject, converted to tDruhMerania on return.
    ''' </summary>
    Public ReadOnly Property EditObjectDruhMerania() As tDruhMerania
        Get
            Return MyBase.EditObject
        End Get
    End Property


    ''' <summary>
    ''' Base konstruktor, ktoru preberi vsetky deti ak nieje uvedeny ich vlastny
    ''' Vykona sa vzdy ako prvy vo vsetkych konstruktoroch v ktorych sa nevola konstruktor base
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The base constructor receives the parameters first, then the editors are bound before the
    ''' helper object is sorted into its field.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()

        ' The ElseIf chain stores the object in the first matching field only. An object of none
        ' of these types is ignored, so Load changes nothing and both lookups stay editable.
        If EDP.PomocnyObjekt IsNot Nothing Then
            If TypeOf EDP.PomocnyObjekt Is tMeranie Then
                lPomocnyObjektMeranie = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieDraha Then
                lPomocnyObjektDraha = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieElektricke Then
                lPomocnyObjektElektricke = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadeniePHP Then
                lPomocnyObjektPHP = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadeniePlynove Then
                lPomocnyObjektPlynove = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieTlakove Then
                lPomocnyObjektTlakove = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieZdvihacie Then
                lPomocnyObjektZdvihacie = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is tVtzPoziarnyUzaver Then
                lPomocnyObjektPoziarnyUzaver = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieHydrant Then
                lPomocnyObjektHydrant = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieNezaradene Then
                lPomocnyObjektNezaradene = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieKalibracia Then
                lPomocnyObjektKalibracia = EDP.PomocnyObjekt
            End If
        End If
    End Sub

    Private Sub InitProperties()

        ' Both lookups are tied to enum-typed properties of the edited record by property name, so
        ' selections write straight into the record.
        Me.BEnumGridLookUpEditDruhZariadenia.SetParams(Me, tDruhMerania.Fields.DruhVtz.PropertyName, GetType(EnumDruhVTZ), False)
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.SetParams(Me, tDruhMerania.Fields.TypZariadeniaElektricke.PropertyName, GetType(EnumTypCiselnika), False)

        BindXpoTextEdit(BTextEditNazov, tDruhMerania.Fields.Nazov.PropertyName)
        BindXpoTextEdit(BTextEditPopis, tDruhMerania.Fields.Popis.PropertyName)
    End Sub

    ''' <summary>
    ''' Delegates to EditZariadenieVtz, so the electrical type lookup and LayoutControlItemTEZ react
    ''' to the chosen kind as that form's logic defines.
    ''' </summary>
    Private Sub BEnumGridLookUpEditDruhZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditDruhZariadenia.EditValueChanged
        EditZariadenieVtz.NastavTEZPodlaDruhuVtz(Me.BEnumGridLookUpEditTypElektrickehoZariadenia, Me.BEnumGridLookUpEditDruhZariadenia, LayoutControlItemTEZ)
    End Sub
    Private Sub EditDruhMerania_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Both locals start at the enum default 0. If no helper field is set, they stay 0 and the
        ' check below leaves the record and the lookups untouched.
        Dim druhVTZ As EnumDruhVTZ
        Dim typElektrickeho As EnumTypCiselnika

        If lPomocnyObjektMeranie IsNot Nothing Then
            druhVTZ = lPomocnyObjektMeranie.DruhVtz
            typElektrickeho = lPomocnyObjektMeranie.TypZariadeniaElektricke
        ElseIf lPomocnyObjektDraha IsNot Nothing Then

            druhVTZ = lPomocnyObjektDraha.DruhVtz

        ElseIf lPomocnyObjektElektricke IsNot Nothing Then
            druhVTZ = lPomocnyObjektElektricke.DruhVtz
            typElektrickeho = lPomocnyObjektElektricke.TypZariadeniaElektricke
        ElseIf lPomocnyObjektPHP IsNot Nothing Then


            druhVTZ = lPomocnyObjektPHP.DruhVtz

        ElseIf lPomocnyObjektPlynove IsNot Nothing Then

            druhVTZ = lPomocnyObjektPlynove.DruhVtz

        ElseIf lPomocnyObjektTlakove IsNot Nothing Then

            druhVTZ = lPomocnyObjektTlakove.DruhVtz

        ElseIf lPomocnyObjektZdvihacie IsNot Nothing Then

            druhVTZ = lPomocnyObjektZdvihacie.DruhVtz

        ElseIf lPomocnyObjektPoziarnyUzaver IsNot Nothing Then

            druhVTZ = lPomocnyObjektPoziarnyUzaver.DruhVtz

        ElseIf lPomocnyObjektHydrant IsNot Nothing Then

            druhVTZ = lPomocnyObjektHydrant.DruhVtz

        ElseIf lPomocnyObjektNezaradene IsNot Nothing Then

            druhVTZ = lPomocnyObjektNezaradene.DruhVtz

        ElseIf lPomocnyObjektKalibracia IsNot Nothing Then

            druhVTZ = lPomocnyObjektKalibracia.DruhVtz

        End If


        ' Zero is treated as no value. For example, a helper whose DruhVtz is 0 leaves the kind
        ' lookup enabled and the record's kind unchanged.
        If MaHodnotu(druhVTZ) AndAlso Not druhVTZ = 0 Then
            EditObjectDruhMerania.DruhVtz = druhVTZ
            Me.BEnumGridLookUpEditDruhZariadenia.Enabled = False
            ' The electrical type is copied and locked only when the kind is Elektrické and the
            ' type is non-zero. For example, a tVtzZariadenieDraha helper never sets
            ' typElektrickeho, so it stays 0 and that lookup remains editable.
            If druhVTZ = EnumDruhVTZ.Elektrické AndAlso MaHodnotu(typElektrickeho) AndAlso Not typElektrickeho = 0 Then
                EditObjectDruhMerania.TypZariadeniaElektricke = typElektrickeho
                Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Enabled = False
            End If
        End If

    End Sub


End Class
End Namespace
