' Edit form for a tCisKategoriaReviznejSpravy record that binds its DruhVtz,
' TypZariadeniaElektricke and Nazov fields to editor controls. The parameter constructor sets up
' these bindings and keeps an optional helper object from EDP if it is a tDruhNedostatku or a
' tSkupinaVtz. On Load, the helper's DruhVtz is copied into the edited object. A nonzero kind
' locks the kind selector, and the electrical-type selector is enabled only for the electrical
' kind.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Vtz
Public Class EditCisKategoriaReviznejSpravy
    ''' <summary>
    ''' Set from EDP.PomocnyObjekt by type check; stays Nothing when there is no helper or it is of
    ''' another type.
    ''' </summary>
    Private lPomocnyObjektDN As tDruhNedostatku
    Private lpomocnyObjektSk As tSkupinaVtz

    Public Sub New()

        InitializeComponent()

    End Sub


    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Binding and helper capture run only outside design mode.
        If Systemove.IsDesignMode = False Then
            InitProperties()

            If EDP.PomocnyObjekt IsNot Nothing Then

                If TypeOf (EDP.PomocnyObjekt) Is tDruhNedostatku Then
                    Me.lPomocnyObjektDN = DirectCast(EDP.PomocnyObjekt, tDruhNedostatku)
                End If

                If TypeOf (EDP.PomocnyObjekt) Is tSkupinaVtz Then
                    Me.lpomocnyObjektSk = DirectCast(EDP.PomocnyObjekt, tSkupinaVtz)
                End If

            End If

        End If
    End Sub

    Private Sub InitProperties()

        BEnumGridLookUpEditDruhVTZ.SetParams(Me, tCisKategoriaReviznejSpravy.Fields.DruhVtz.PropertyName, GetType(EnumDruhVTZ), False)
        BEnumGridLookUpEditTypElektrickehoZariadenia.SetParams(Me, tCisKategoriaReviznejSpravy.Fields.TypZariadeniaElektricke.PropertyName, GetType(EnumTypCiselnika), False)
        BindXpoTextEdit(BTextEditKategoriaReviznejSpravy, tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName)

    End Sub

    Private Sub EditCisKategoriaReviznejSpravy_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        If Me.lPomocnyObjektDN IsNot Nothing Then
            DirectCast(EditObject, tCisKategoriaReviznejSpravy).DruhVtz = lPomocnyObjektDN.DruhVtz
            ' A DruhVtz of 0 leaves the kind selector editable, so the user can still choose one.
            If DirectCast(EditObject, tCisKategoriaReviznejSpravy).DruhVtz <> 0 Then
                BEnumGridLookUpEditDruhVTZ.Enabled = False
            End If

            ' Electrical type applies only to the electrical kind; any other kind disables that
            ' selector.
            If DirectCast(EditObject, tCisKategoriaReviznejSpravy).DruhVtz = EnumDruhVTZ.Elektrické Then
                BEnumGridLookUpEditTypElektrickehoZariadenia.Enabled = True
            Else
                BEnumGridLookUpEditTypElektrickehoZariadenia.Enabled = False
            End If

        End If

        ' Same rules as above, taking DruhVtz from the tSkupinaVtz helper instead.
        If Me.lpomocnyObjektSk IsNot Nothing Then
            DirectCast(EditObject, tCisKategoriaReviznejSpravy).DruhVtz = lpomocnyObjektSk.DruhVtz
            If DirectCast(EditObject, tCisKategoriaReviznejSpravy).DruhVtz <> 0 Then
                BEnumGridLookUpEditDruhVTZ.Enabled = False
            End If

            If DirectCast(EditObject, tCisKategoriaReviznejSpravy).DruhVtz = EnumDruhVTZ.Elektrické Then
                BEnumGridLookUpEditTypElektrickehoZariadenia.Enabled = True
            Else
                BEnumGridLookUpEditTypElektrickehoZariadenia.Enabled = False
            End If
        End If
    End Sub


End Class
End Namespace
