' Provides the detail editor for a tDruhTechnickehoParametra record and can pre-set its device
' kind from a helper object passed in the edit parameters. The constructor stores that helper in
' the one typed field matching its runtime type. On Load, the kind, and for two helper types also
' the electrical type, is read from whichever field is set. It is copied into the edited object
' and the matching combo box is locked. Changing the kind combo calls a shared routine that
' adjusts the electrical-type combo and its layout row.
Namespace EcoSun.Win.Vtz
Public Class EditDruhTechnickehoParametra
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' The constructor sets at most one of these eleven fields, because its type test is an ElseIf
    ''' chain. The rest stay Nothing, and Load checks them in the same order.
    ''' </summary>
    Private lPomocnyObjektCisTechnickyParameter As Data.tCisTechnickyParameter
    Private lPomocnyObjektDraha As Data.tVtzZariadenieDraha
    Private lPomocnyObjektElektricke As Data.tVtzZariadenieElektricke
    Private lPomocnyObjektPHP As Data.tVtzZariadeniePHP
    Private lPomocnyObjektPlynove As Data.tVtzZariadeniePlynove
    Private lPomocnyObjektTlakove As Data.tVtzZariadenieTlakove
    Private lPomocnyObjektZdvihacie As Data.tVtzZariadenieZdvihacie
    Private lPomocnyObjektPoziarnyUzaver As Data.tVtzPoziarnyUzaver
    Private lPomocnyObjektHydrant As Data.tVtzZariadenieHydrant
    Private lPomocnyObjektNezaradene As Data.tVtzZariadenieNezaradene
    Private lPomocnyObjektKalibracia As Data.tVtzZariadenieKalibracia

    ''' <summary>
    ''' Exposes the base EditObject as tDruhTechnickehoParametra, so Load can assign DruhVtz and
    ''' TypZariadeniaElektricke directly.
    ''' </summary>
    Public ReadOnly Property EditObjectDruhTechnickehoParametra As Data.tDruhTechnickehoParametra
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Runs only the designer setup: no bindings are made and no helper object is stored.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The base receives EDP before the controls exist, and InitProperties runs only after
    ''' InitializeComponent, because it binds those controls.
    ''' </summary>
    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

        'zadefinovanie editovaneho objektu pod konkretnym datovym typom v ktorom hodnory moz menit priamo 
        If EDP.PomocnyObjekt IsNot Nothing Then
            ' The first matching type wins. A helper of any type not listed leaves every field
            ' Nothing, so Load presets nothing and both combos stay enabled.
            If TypeOf EDP.PomocnyObjekt Is Data.tCisTechnickyParameter Then
                Me.lPomocnyObjektCisTechnickyParameter = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadenieDraha Then
                Me.lPomocnyObjektDraha = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadenieElektricke Then
                Me.lPomocnyObjektElektricke = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadeniePHP Then
                Me.lPomocnyObjektPHP = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadeniePlynove Then
                Me.lPomocnyObjektPlynove = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadenieTlakove Then
                Me.lPomocnyObjektTlakove = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadenieZdvihacie Then
                Me.lPomocnyObjektZdvihacie = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzPoziarnyUzaver Then
                Me.lPomocnyObjektPoziarnyUzaver = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadenieHydrant Then
                Me.lPomocnyObjektHydrant = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadenieNezaradene Then
                Me.lPomocnyObjektNezaradene = EDP.PomocnyObjekt
            ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadenieKalibracia Then
                Me.lPomocnyObjektKalibracia = EDP.PomocnyObjekt
            End If
        End If

    End Sub

    ''' <summary>
    ''' Binds both combo boxes to the enum types that supply their items, and binds the name and
    ''' description text edits by property name.
    ''' </summary>
    Private Sub InitProperties()
        Me.BImageComboBoxEditDruhZariadenia.SetParams(Me, NameOf(Data.tCisTechnickyParameter.DruhVtz), GetType(Data.EnumDruhVTZ))
        Me.BImageComboBoxEditTypElektrickehoZariadenia.SetParams(Me, NameOf(Data.tCisTechnickyParameter.TypZariadeniaElektricke), GetType(Data.EnumTypCiselnika))
        Me.BindXpoTextEdit(Me.BTextEditNazov, NameOf(Data.tCisTechnickyParameter.Nazov))
        Me.BindXpoTextEdit(Me.BTextEditPopis, NameOf(Data.tDruhTechnickehoParametra.Popis))
    End Sub

    ''' <summary>
    ''' Passes both combos and the TEZ layout item to EditZariadenieVtz, so the electrical-type row
    ''' reacts to each change of the selected kind.
    ''' </summary>
    Private Sub BImageComboBoxEditDruhZariadenia_EditValueChanged(sender As Object, e As System.EventArgs) Handles BImageComboBoxEditDruhZariadenia.EditValueChanged
        EditZariadenieVtz.NastavTEZPodlaDruhuVtz(Me.BImageComboBoxEditTypElektrickehoZariadenia, Me.BImageComboBoxEditDruhZariadenia, Me.BLayoutControlItemTEZ)
    End Sub

    Private Sub EditDruhTechnickehoParametra_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' Both locals keep their default enum value when no helper field is set or the helper
        ' carries no such value; the check below then decides whether anything is applied.
        Dim pomDruhVtz As Data.EnumDruhVTZ
        Dim pomTypZariadeniaElektricke As Data.EnumTypCiselnika
        'a naplnenie hodnot do ciselnika -stavy
        If Me.lPomocnyObjektCisTechnickyParameter IsNot Nothing Then
            ' Only the tCisTechnickyParameter and electrical-device helpers supply an electrical
            ' type.
            pomDruhVtz = Me.lPomocnyObjektCisTechnickyParameter.DruhVtz
            pomTypZariadeniaElektricke = Me.lPomocnyObjektCisTechnickyParameter.TypZariadeniaElektricke
        ElseIf Me.lPomocnyObjektDraha IsNot Nothing Then
            pomDruhVtz = Me.lPomocnyObjektDraha.DruhVtz
        ElseIf Me.lPomocnyObjektElektricke IsNot Nothing Then
            pomDruhVtz = Me.lPomocnyObjektElektricke.DruhVtz
            pomTypZariadeniaElektricke = Me.lPomocnyObjektElektricke.TypZariadeniaElektricke
        ElseIf Me.lPomocnyObjektPHP IsNot Nothing Then
            pomDruhVtz = Me.lPomocnyObjektPHP.DruhVtz
        ElseIf Me.lPomocnyObjektPlynove IsNot Nothing Then
            pomDruhVtz = Me.lPomocnyObjektPlynove.DruhVtz
        ElseIf Me.lPomocnyObjektTlakove IsNot Nothing Then
            pomDruhVtz = Me.lPomocnyObjektTlakove.DruhVtz
        ElseIf Me.lPomocnyObjektZdvihacie IsNot Nothing Then
            pomDruhVtz = Me.lPomocnyObjektZdvihacie.DruhVtz
        ElseIf Me.lPomocnyObjektPoziarnyUzaver IsNot Nothing Then
            pomDruhVtz = Me.lPomocnyObjektPoziarnyUzaver.DruhVtz
        ElseIf Me.lPomocnyObjektHydrant IsNot Nothing Then
            pomDruhVtz = Me.lPomocnyObjektHydrant.DruhVtz
        ElseIf Me.lPomocnyObjektNezaradene IsNot Nothing Then
            pomDruhVtz = Me.lPomocnyObjektNezaradene.DruhVtz
        ElseIf Me.lPomocnyObjektKalibracia IsNot Nothing Then
            pomDruhVtz = Me.lPomocnyObjektKalibracia.DruhVtz
        End If
        ' The kind is applied only when MaHodnotu accepts it and it is not UNDEFINED. Example: a
        ' tVtzZariadenieTlakove helper with a set DruhVtz gets its kind copied and the kind combo
        ' disabled, while the electrical-type combo is left untouched.
        If Fw.Data.DataSpolFun.MaHodnotu(pomDruhVtz) AndAlso Not pomDruhVtz = Data.EnumDruhVTZ.UNDEFINED Then
            Me.EditObjectDruhTechnickehoParametra.DruhVtz = pomDruhVtz
            Me.BImageComboBoxEditDruhZariadenia.Enabled = False 'ked pomDruhVtz nerobime selected Item tak pri nahodnom nacitani databazy to robi problem
            ' The electrical type is considered only for the Elektrické kind. Example: a
            ' tCisTechnickyParameter helper with kind Elektrické and type UNDEFINED locks the kind
            ' combo but leaves the type combo editable.
            If pomDruhVtz = Data.EnumDruhVTZ.Elektrické Then
                'teraz ten typ
                If Fw.Data.DataSpolFun.MaHodnotu(pomTypZariadeniaElektricke) AndAlso Not pomTypZariadeniaElektricke = Data.EnumTypCiselnika.UNDEFINED Then
                    Me.EditObjectDruhTechnickehoParametra.TypZariadeniaElektricke = pomTypZariadeniaElektricke
                    Me.BImageComboBoxEditTypElektrickehoZariadenia.Enabled = False 'ked pomTypZariadeniaElektricke nerobime selected Item tak pri nahodnom nacitani databazy to robi problem
                End If
            End If
        End If
    End Sub
End Class
End Namespace
