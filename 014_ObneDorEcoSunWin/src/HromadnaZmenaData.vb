' Builds a bulk-change dialog for a grid panel, with one editor control for each persistent member
' of the panel's object type that is marked with HromadnaZmenaPovolenaAttribute. The constructor
' walks those members in name order. CreateControll filters each member through
' PovoleneVytvoritControl and picks an editor by the member's type. Each Create helper names the
' control through NastavUcZmena and stacks it through CreateLayoutItem. When a bulk change through
' ZmenPole touches StavOD on tDokladODPFV, a flag makes PoDokonceniZmeny push order states to
' ClickEshop afterwards. Option Compare Text makes this file's "=" string comparisons, such as
' member names, case-insensitive.
Option Compare Text

Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win


Public Class HromadnaZmenaData
    Inherits _frmHromadnaZmena

    ''' <summary>
    ''' ZmenPole sets this flag and PoDokonceniZmeny reads it to decide whether the ClickEshop state
    ''' push runs.
    ''' </summary>
    Private SpustZmenuStavuObjNaClickEshop As Boolean = False

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lPanelGrid As uPanelGrid)
        MyBase.New(lPanelGrid)

        ' This call is required by the designer.
        InitializeComponent()

        ' Member metadata comes from the panel's unit of work dictionary, so the editors match the
        ' type the grid shows.
        Dim ci As XPClassInfo = lPanelGrid.Uow.Dictionary.GetClassInfo(Me.Panel.ObjectType)

        'Data
        For Each m As XPMemberInfo In (From x In ci.Members.Where(Function(x) x.IsPersistent) Order By x.Name)
            ' Members are sorted by name and each control is added at the bottom, so the dialog
            ' lists editors alphabetically.
            If Not m.HasAttribute(GetType(HromadnaZmenaPovolenaAttribute)) Then Continue For
            CreateControll(ci, m)
        Next



    End Sub

    Private Sub CreateControll(ci As XPClassInfo, m As XPMemberInfo)

        If Not PovoleneVytvoritControl(ci, m) Then Return


        ' The first matching branch wins, and a member of any type not listed here gets no editor.
        ' For example, a DateTime member takes the date branch, so the check-edit branch below is
        ' reached by Boolean members.
        If m.MemberType = GetType(String) Then
            Dim hza As HromadnaZmenaPovolenaAttribute = m.GetAttributeInfo(GetType(HromadnaZmenaPovolenaAttribute))

            If hza.CheckedComboBox Then
                CreateUcZmenaCheckedComboBoxItem(ci, m, hza)
            Else
                CreateUcZmenaItem(New ucZmenaTextEdit, ci, m)
            End If
        ElseIf m.MemberType = GetType(Decimal) Or m.MemberType = GetType(Double) Or m.MemberType = GetType(Integer) Then
            CreateUcZmenaItem(New ucZmenaCalcEdit, ci, m)
        ElseIf m.MemberType = GetType(Date) Or m.MemberType = GetType(DateTime) Then
            CreateUcZmenaItem(New ucZmenaDateEdit, ci, m)
        ElseIf m.MemberType = GetType(DateTime) Or m.MemberType = GetType(Boolean) Then
            CreateUcZmenaItem(New ucZmenaCheckEdit, ci, m)


        ElseIf m.MemberType.IsSubclassOf(GetType(XPObjectObneDor)) Then
            CreateUcZmenaLookupItem(ci, m)
        ElseIf m.MemberType = GetType(Guid) Then
            CreateUcZmenaLookupItem(ci, m)
        ElseIf m.MemberType.IsEnum Then
            CreateUcZmenaEnumItem(ci, m)
        End If

    End Sub

    Private Sub CreateUcZmenaItem(ucZmena As bCheckPlusEditor, ci As XPClassInfo, m As XPMemberInfo)

        NastavUcZmena(ucZmena, ci, m)
        CreateLayoutItem(ucZmena)

    End Sub

    Private Sub CreateUcZmenaCheckedComboBoxItem(ci As XPClassInfo, m As XPMemberInfo, hza As HromadnaZmenaPovolenaAttribute)

        ' A checked combo needs a Typ derived from XPObjectObneDor plus both DisplayPole and
        ' ValuePole. Otherwise it throws, which fails the whole dialog constructor.
        If hza.Typ Is Nothing OrElse Not GetType(XPObjectObneDor).IsAssignableFrom(hza.Typ) OrElse hza.DisplayPole.IsEmpty OrElse hza.ValuePole.IsEmpty Then
            ' The message is formatted with the class name and the member name, so the failing
            ' attribute can be found.
            Throw New InvalidOperationException(String.Format(My.Resources.Pro_HromadnaZmenaData_NeplatneNastavenieHromadnejZmenyPre01CheckedComboVyzaduje, ci.ClassType.Name, m.Name))
        End If

        Dim criteria As CriteriaOperator = Nothing
        ' With no attribute criteria the value stays Nothing, and the checked combo lists every
        ' object of hza.Typ.
        If hza.Criteria.IsNotEmpty Then
            criteria = CriteriaOperator.Parse(hza.Criteria)
        End If

        Dim ucZmena = New ucZmenaCheckedComboBox


        NastavUcZmena(ucZmena, ci, m)

        ' The items come from the panel's own unit of work, so the chosen values belong to the
        ' same session as the edited objects.
        SpolFun.BindCheckedComboBox(ucZmena.bCheckedComboBoxEdit, New XPCollectionSun(Panel.Uow, hza.Typ, criteria), hza.DisplayPole, hza.ValuePole)

        CreateLayoutItem(ucZmena)

    End Sub

    Protected Sub NastavUcZmena(ucZmena As bCheckPlusEditor, ci As XPClassInfo, m As XPMemberInfo)

        ' CreateLayoutItem reuses this name to build the layout item's name, and ZmenPole reads
        ' Member to find which member to change.
        ucZmena.Name = "ucZmena" & m.Name
        ucZmena.Member = m.Name
        ucZmena.Label.Text = SpolFun.GetDispName(m.Name, ci, Panel.oAplikaciaData)

    End Sub

    Overridable Sub CreateUcZmenaEnumItem(ci As XPClassInfo, m As XPMemberInfo)
        Dim hza As HromadnaZmenaPovolenaAttribute = m.GetAttributeInfo(GetType(HromadnaZmenaPovolenaAttribute))

        Dim uc = New ucZmenaEnum

        NastavUcZmena(uc, ci, m)

        SpolFun.BindImageComboBoxEditEnum(uc.bLookUp, m.MemberType, m.Name)
        CreateLayoutItem(uc)

        ' This runs after binding and layout, so an override sees the combo already filled with
        ' the enum values.
        UpravaPoloziekEnum(uc.bLookUp, ci, m)

    End Sub

    ''' <summary>
    ''' Upraví položky enumu (locky, ...). Je overridable je naplnená enumom vo funckii CreateUcZmenaEnumItem
    ''' </summary>
    ''' <param name="comboBox"></param>
    ''' <param name="ci"></param>
    ''' <param name="m"></param>
    Overridable Sub UpravaPoloziekEnum(comboBox As bImageComboBoxEdit, ci As XPClassInfo, m As XPMemberInfo)
    End Sub

    Overridable Sub CreateUcZmenaLookupItem(ci As XPClassInfo, m As XPMemberInfo, Optional criteria As CriteriaOperator = Nothing)
        Dim hza As HromadnaZmenaPovolenaAttribute = m.GetAttributeInfo(GetType(HromadnaZmenaPovolenaAttribute))

        ' The grid variant uses hza.Typ when it is set, which a Guid member needs because its own
        ' type names no class. It also adds the attribute's Criteria to the caller's criteria. The
        ' plain lookup binds the member type with the caller's criteria only.
        If hza.GridLookup Then

            Dim ucZmena = New ucZmenaGridLookUp

            NastavUcZmena(ucZmena, ci, m)

            Dim xxx As Type = m.MemberType
            If hza.Typ IsNot Nothing Then xxx = hza.Typ

            If hza.Criteria.IsNotEmpty Then
                criteria = CriteriaOperator.And(criteria, CriteriaOperator.Parse(hza.Criteria))
            End If

            SpolFun.BindXpoGridLookup(ucZmena.bLookUp, hza.DisplayPole, New XPServerCollectionSourceSun(Panel.Uow, xxx, criteria), m.Name & "!", hza.Polia)
            CreateLayoutItem(ucZmena)
        Else
            Dim ucZmena = New ucZmenaLookUp

            NastavUcZmena(ucZmena, ci, m)

            SpolFun.BindXpoLookup(ucZmena.bLookUp, hza.DisplayPole, New XPCollectionSun(Panel.Uow, m.MemberType, criteria), m.Name & "!", hza.Polia)
            CreateLayoutItem(ucZmena)

        End If


    End Sub


    ''' <summary>
    ''' This overload takes an existing grid lookup control and binds it to a server collection of
    ''' the member type, with no criteria.
    ''' </summary>
    Private Sub CreateUcZmenaLookupItem(ucZmena As ucZmenaGridLookUp, ci As XPClassInfo, m As XPMemberInfo)

        ucZmena.Name = "ucZmena" & m.Name
        ucZmena.Member = m.Name
        ucZmena.Label.Text = SpolFun.GetDispName(m.Name, ci, Panel.oAplikaciaData)

        Dim hza As HromadnaZmenaPovolenaAttribute = m.GetAttributeInfo(GetType(HromadnaZmenaPovolenaAttribute))
        SpolFun.BindXpoGridLookup(ucZmena.bLookUp, hza.DisplayPole, New XPServerCollectionSourceSun(Panel.Uow, m.MemberType), m.Name & "!", hza.Polia)
        CreateLayoutItem(ucZmena)

    End Sub

    Protected Function CreateLayoutItem(ctrl As Control) As DevExpress.XtraLayout.LayoutControlItem
        Dim item As DevExpress.XtraLayout.LayoutControlItem
        ' InsertType.Bottom appends to LayoutControlGroup1, so the controls appear in the order
        ' they are created.
        item = BLayoutControl1.AddItem(ctrl.Name, ctrl, LayoutControlGroup1, InsertType.Bottom)
        item.TextVisible = False
        item.Name = "Lay" & ctrl.Name
        item.HideToCustomization()
        item.RestoreFromCustomization()
        item.SizeConstraintsType = SizeConstraintsType.Custom
        ' A zero width in MaximumSize means no width limit, so only the height is capped at 20.
        ' The item itself is held to 500 by 30.
        item.Control.MaximumSize = New Size(0, 20)
        item.MaxSize = New Size(500, 30)
        Return item
    End Function

    ''' <summary>
    ''' Returns False for three cases. The first is KartaSkupina on tKartaSkladova unless
    ''' NeviazaneTovaroveSkupiny is set. The second is MnozstevnaZlavaId on tKartaSkladova unless
    ''' NeviazaneMnozstevneZlavy is set. The third is HS on any class whose name contains "Doklad",
    ''' except tDokladODPFV.
    ''' </summary>
    Private Function PovoleneVytvoritControl(ci As XPClassInfo, m As XPMemberInfo) As Boolean
        If ci.ClassType = GetType(tKartaSkladova) And m.Name = "KartaSkupina" And Not CType(Panel.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.NeviazaneTovaroveSkupiny Then
            'kvoli predoslej rici nesm vytvorit UC
            Return False
        End If
        If ci.ClassType = GetType(tKartaSkladova) And m.Name = "MnozstevnaZlavaId" And Not CType(Panel.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.NeviazaneMnozstevneZlavy Then
            'kvoli predoslej rici nesm vytvorit UC
            Return False
        End If

        'menit nesmiem ani PDP
        If ci.ClassType?.Name.Contains("Doklad") And ci.ClassType <> GetType(tDokladODPFV) And m.Name = "HS" Then Return False

        Return True
    End Function

    Public Overrides Sub ZmenPole(hzPrvok As bCheckPlusEditor)
        ' The flag is set before the base class applies the change, and the name comparison with
        ' "StavOD" ignores case.
        If Me.GridObjekt.ClassInfo.ClassType = GetType(tDokladODPFV) AndAlso Me.GridObjekt.ClassInfo.GetMember(hzPrvok.Member).Name = "StavOD" Then SpustZmenuStavuObjNaClickEshop = True
        MyBase.ZmenPole(hzPrvok)
    End Sub

    Protected Overrides Sub PoDokonceniZmeny()
        ' Without the flag, finishing a bulk change does nothing more here.
        If SpustZmenuStavuObjNaClickEshop Then ZmenaStavuObjNaClickEshop()
    End Sub

    ''' <summary>
    ''' Async Sub returns to the caller at the first Await, so the dialog does not wait for the
    ''' send.
    ''' </summary>
    Private Async Sub ZmenaStavuObjNaClickEshop()
        ' Without the Daldavan setting nothing is sent and nothing is logged.
        If Not Panel.oAplikaciaData.SpolocneAppData.Daldavan Then Return
        Using logger = SunLogger.GetLogger(Panel.oAplikaciaData, "ClickEshopStavyObj", True, True, True, "txt", "")
            logger.ReportInfo($"START: Odosielanie stavov do ClickEshop po hromadnej zmene {Date.Now:dd.MM.yyyy HH:mm:ss}")
            Try
                ' Each progress message from the send goes to the log file, and the result pairs a
                ' success flag with a message.
                Dim result = Await SpolFunES.OdosliStavyObjNaClickEshopAsync(Panel.oAplikaciaData, DirectCast(Panel.Uow, UnitOfWorkEcoSun), Sub(m As String) logger.ReportInfo(m))

                logger.ReportInfo($"END: {result.Item2}")
                ' On success the message is shown with Info.Oznam. On failure it is shown with
                ' Info.Zakaz.
                If result.Item1 Then
                    Info.Oznam(result.Item2)
                Else
                    Info.Zakaz(result.Item2)
                End If

            Catch ex As Exception
                ' Exceptions are logged, and the user sees the resource message filled with
                ' ex.Message.
                logger?.ReportError(ex)
                Info.Zakaz(String.Format(My.Resources.Pro_HromadnaZmenaData_ChybaPriOdosielaniStavovDoClickEshopuPoHromadnejZmene0, ex.Message))
            End Try

        End Using

    End Sub

End Class
