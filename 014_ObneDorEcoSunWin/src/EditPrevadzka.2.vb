' Provides the edit form for a tPrevadzka record, built on the shared detail-edit form. The
' parameterized constructor reads the helper object passed in the edit parameters and stores it in
' the one typed field that matches its runtime type. It then sets oPomocnyObjekt to the record
' being edited and applies the bar colour.
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraScheduler
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Partial Public Class EditPrevadzka
    Inherits _frmEditDetail

    ''' <summary>
    ''' Runs only InitializeComponent, so helper fields, InitProperties, oPomocnyObjekt and the bar
    ''' colour are all left unset on this path.
    ''' </summary>
    Sub New()

        InitializeComponent()

    End Sub

#Region "Properties ---------------------------------------------------------------------------------------------------"

    Public ReadOnly Property EditObjectPrevadzka As Data.tPrevadzka
        Get
            ' CType returns Nothing when EditObject is Nothing and throws InvalidCastException
            ' when it holds any other type.
            Return CType(EditObject, Data.tPrevadzka)
        End Get

    End Property

#End Region

#Region "New = Pocas inicializacie objektu -----------------------------------------------------------------------------"

    Sub New(EDP As EditDetailParametre)
        ' VB requires the base constructor call to come first, so the base form receives the
        ' parameters before any control is built here.
        MyBase.New(EDP)

        InitializeComponent()

        ' In the designer none of these steps run, so InitProperties is skipped and every helper
        ' field stays Nothing.
        If Systemove.IsDesignMode = False Then
            InitProperties()

            If EDP.PomocnyObjekt IsNot Nothing Then

                ' The checks run in order and the first match wins, so exactly one field is set.
                ' TypeOf also matches derived types, so the earliest listed type the object is or
                ' inherits from decides the field. A helper of an unlisted type is silently
                ' ignored.
                If TypeOf EDP.PomocnyObjekt Is Data.tKatalog Then
                    lPomocnyObjektKatalog = CType(EDP.PomocnyObjekt, Data.tKatalog)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tKarta Then
                    lPomocnyObjektKarta = CType(EDP.PomocnyObjekt, Data.tKarta)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tKartaSkladova Then
                    lPomocnyObjektKartaSkladova = CType(EDP.PomocnyObjekt, Data.tKartaSkladova)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tKartaKomis Then
                    lPomocnyObjektKartaKomis = CType(EDP.PomocnyObjekt, Data.tKartaKomis)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tKartaNeskladova Then
                    lPomocnyObjektKartaNeskladova = CType(EDP.PomocnyObjekt, Data.tKartaNeskladova)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tKartaObal Then
                    lPomocnyObjektKartaObal = CType(EDP.PomocnyObjekt, Data.tKartaObal)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tKartaSkupina Then
                    lPomocnyObjektKartaSkupina = CType(EDP.PomocnyObjekt, Data.tKartaSkupina)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadenieDraha Then
                    lPomocnyObjektDraha = CType(EDP.PomocnyObjekt, Data.tVtzZariadenieDraha)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadenieElektricke Then
                    lPomocnyObjektElektricke = CType(EDP.PomocnyObjekt, Data.tVtzZariadenieElektricke)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadeniePHP Then
                    lPomocnyObjektPHP = CType(EDP.PomocnyObjekt, Data.tVtzZariadeniePHP)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadeniePlynove Then
                    lPomocnyObjektPlynove = CType(EDP.PomocnyObjekt, Data.tVtzZariadeniePlynove)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadenieTlakove Then
                    lPomocnyObjektTlakove = CType(EDP.PomocnyObjekt, Data.tVtzZariadenieTlakove)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadenieZdvihacie Then
                    lPomocnyObjektZdvihacie = CType(EDP.PomocnyObjekt, Data.tVtzZariadenieZdvihacie)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzPoziarnyUzaver Then
                    lPomocnyObjektPoziarnyUzaver = CType(EDP.PomocnyObjekt, Data.tVtzPoziarnyUzaver)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadenieHydrant Then
                    lPomocnyObjektHydrant = CType(EDP.PomocnyObjekt, Data.tVtzZariadenieHydrant)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadenieNezaradene Then
                    lPomocnyObjektNezaradene = CType(EDP.PomocnyObjekt, Data.tVtzZariadenieNezaradene)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tVtzZariadenieKalibracia Then
                    lPomocnyObjektKalibracia = CType(EDP.PomocnyObjekt, Data.tVtzZariadenieKalibracia)
                ElseIf TypeOf EDP.PomocnyObjekt Is Data.tPripad Then
                    lPomocnyObjektPripad = CType(EDP.PomocnyObjekt, Data.tPripad)
                End If

            End If
        End If

        ' Runs in design mode too and after the helper is stored. It points oPomocnyObjekt at the
        ' edited record itself, or at Nothing when there is no edit object.
        oPomocnyObjekt = CType(EditObject, Data.tPrevadzka)

        ' Uses a shared constant, so every Prevadzka edit form gets the same bar colour.
        BarBackgroundColor = Data.Konstanty.BackColorPrevadzky

    End Sub

#End Region

End Class
