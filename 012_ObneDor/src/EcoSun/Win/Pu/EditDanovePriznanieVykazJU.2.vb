' Prepares an edit-detail form for a tDanovePriznanieVykazJU object. The parameterized constructor
' passes its parameters to the base form, creates the designer controls, then calls
' InitProperties. InitProperties binds two editors, runs DPFOBstrana01 through DPFOBstrana18 and
' DPFOBlabely in order, and sets check boxes from the object's values. InitPanels runs last, so it
' sees those check-box states.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU
    Inherits Fw.Win._frmEditDetail


    ''' <summary>
    ''' Vlastná inštancia objektu prenášaného do prehliadača.
    ''' </summary>
    Public Shadows ReadOnly Property EditObjectDP() As tDanovePriznanieVykazJU
        Get
            ' CType throws InvalidCastException when EditObject holds another type. Shadows hides
            ' a same-named base member instead of overriding it.
            Return CType(Me.EditObject, tDanovePriznanieVykazJU)
        End Get
    End Property

    ''' <summary>
    ''' Only creates the controls; InitProperties is not called, so no bindings or check-box states
    ''' are set.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        'Initializácia pod-formu
        InitializeComponent()
        ' Must follow InitializeComponent, because InitProperties uses the controls created there.
        Me.InitProperties()
    End Sub

    Private Sub InitProperties()
        ' Sets the base form's ErrorProviderDisabled flag before any bindings are made.
        Me.ErrorProviderDisabled = True
        BindXpoTextEdit(Me.BTextEditPopis, "Popis")
        BindXpoTextEdit(Me.ButtonEditCestaNaUlozenieXML, "CestaNaUlozenieXML")

        'Nacitanie jednotlivych stran priznania
        Me.DPFOBstrana01()
        Me.DPFOBstrana02()
        Me.DPFOBstrana03()
        Me.DPFOBstrana04()
        Me.DPFOBstrana05()
        Me.DPFOBstrana06()
        Me.DPFOBstrana07()
        Me.DPFOBstrana08()
        Me.DPFOBstrana09()
        Me.DPFOBstrana10()
        Me.DPFOBstrana11()
        Me.DPFOBstrana12()
        Me.DPFOBstrana13()
        Me.DPFOBstrana14()
        Me.DPFOBstrana15()
        Me.DPFOBstrana16()
        Me.DPFOBstrana17()
        Me.DPFOBstrana18()

        Me.DPFOBlabely()   'nastavenie niektorych hodnot z kodzoznamu do popisov labelov

        ' When S13VratitPreplatok is False, all four payment boxes are cleared. When it is True,
        ' BChs13ziadamPreplatok is checked and at most one method box follows S13sposobPlatby. For
        ' example, Na_účet checks only BChs13ziadamUcet, and any other enum value leaves all three
        ' method boxes unchecked.
        If CType(EditObject, tDanovePriznanieVykazJU).S13VratitPreplatok Then
            Me.BChs13ziadamPreplatok.Checked = True
            If CType(EditObject, tDanovePriznanieVykazJU).S13sposobPlatby = eDpfoSposobPlatby.Poštovou_poukážkou Then
                Me.BChs13ziadamPoukazkou.Checked = True
                Me.BChs13ziadamUcet.Checked = False
                Me.BCs13ZiadamUcetZahranicny.Checked = False
            ElseIf CType(EditObject, tDanovePriznanieVykazJU).S13sposobPlatby = eDpfoSposobPlatby.Na_účet Then
                Me.BChs13ziadamPoukazkou.Checked = False
                Me.BChs13ziadamUcet.Checked = True
                Me.BCs13ZiadamUcetZahranicny.Checked = False
            ElseIf CType(EditObject, tDanovePriznanieVykazJU).S13sposobPlatby = eDpfoSposobPlatby.Na_účet_v_zahranici Then
                Me.BChs13ziadamPoukazkou.Checked = False
                Me.BChs13ziadamUcet.Checked = False
                Me.BCs13ZiadamUcetZahranicny.Checked = True
            Else
                Me.BChs13ziadamPoukazkou.Checked = False
                Me.BChs13ziadamUcet.Checked = False
                Me.BCs13ZiadamUcetZahranicny.Checked = False
            End If
        Else
            Me.BChs13ziadamPreplatok.Checked = False
            Me.BChs13ziadamPoukazkou.Checked = False
            Me.BChs13ziadamUcet.Checked = False
            Me.BCs13ZiadamUcetZahranicny.Checked = False
        End If

        ' Each of the three listed kinds checks exactly its own box; any other value clears all
        ' three.
        If CType(EditObject, tDanovePriznanieVykazJU).DruhDanovehoPriznania = eDpfoDruhPriznania.Daňové_priznanie Then
            Me.BCheckEditDruhDP1.Checked = True
            Me.BCheckEditDruhDPopr.Checked = False
            Me.BCheckEditDruhDPdod.Checked = False
        ElseIf CType(EditObject, tDanovePriznanieVykazJU).DruhDanovehoPriznania = eDpfoDruhPriznania.Opravné_daňové_priznanie Then
            Me.BCheckEditDruhDP1.Checked = False
            Me.BCheckEditDruhDPopr.Checked = True
            Me.BCheckEditDruhDPdod.Checked = False
        ElseIf CType(EditObject, tDanovePriznanieVykazJU).DruhDanovehoPriznania = eDpfoDruhPriznania.Dodatočné_daňové_priznanie Then
            Me.BCheckEditDruhDP1.Checked = False
            Me.BCheckEditDruhDPopr.Checked = False
            Me.BCheckEditDruhDPdod.Checked = True
        Else
            Me.BCheckEditDruhDP1.Checked = False
            Me.BCheckEditDruhDPopr.Checked = False
            Me.BCheckEditDruhDPdod.Checked = False
        End If
        ' Runs after every check box has its state.
        Me.InitPanels()
    End Sub

End Class
End Namespace
