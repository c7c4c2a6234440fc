' Edit form for a technical parameter that belongs to a device. The constructor binds the device
' lookup, row order, name, text and numeric value and unit editors, and remembers an auxiliary
' device item passed in the parameters. On Load, in emLubovolny mode the device is copied from the
' parent object. After that, the auxiliary item, if it was given, is reloaded into the form's unit
' of work and assigned as the device. Because it runs second, it overrides the parent's device,
' and either path can lock the lookup.
Imports System.Windows.Forms

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


Namespace EcoSun.Win.Vtz
Public Class EditTechnickyParameter
    Inherits _frmEditDetail

    ''' <summary>
    ''' Typed view of EditObject; the implicit conversion fails at run time if EditObject is not a
    ''' tTechnickyParameter.
    ''' </summary>
    Public ReadOnly Property EditObjectTechnickyParameter As tTechnickyParameter
        Get
            Return EditObject
        End Get
    End Property
#Region "Public konštruktory"
    Public Sub New()
        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()
    End Sub
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()
        ' Pridajte akúkoľvek inicializáciu po volaní InitializeComponent().
        If ObneDor.Fw.Base.Systemove.IsDesignMode = False Then
            ' Bindings and data access are skipped in design mode, so the designer opens without
            ' touching data.
            InitProperties()
            If EDP.PomocnyObjekt IsNot Nothing Then
                ' Any other auxiliary object type is silently ignored.
                If TypeOf EDP.PomocnyObjekt Is tVtzPolozkaZariadenia Then
                    lPomocnyObjektPolozkyZariadenia = EDP.PomocnyObjekt
                End If
            End If

        End If
    End Sub
#End Region
    ''' <summary>
    ''' Holds the caller's object, which may live in another session. Load re-finds it by Oid in
    ''' EditUnitOfWork because XPO does not allow assigning objects across sessions.
    ''' </summary>
    Dim lPomocnyObjektPolozkyZariadenia As tVtzPolozkaZariadenia
#Region "Inicializácia"
    Private Sub InitProperties()
        Dim XPCS As XPCollectionSun = Nothing
        Dim lZariadenie As tZariadenie = Nothing
        Dim XPCSAll As XPCollectionSun = Nothing

        ValidujLenKonkretnyZaznam = True
        If ParentObject IsNot Nothing Then
            ' Exact type comparison, so a subclass of tZariadenie falls through to the
            ' unrestricted lookup.
            If ParentObject.GetType Is GetType(tZariadenie) Then
                lZariadenie = CType(ParentObject, tZariadenie)

                ' The list starts with just the parent device, found by Oid, and its Polozky are
                ' added to it. For example, a parent with 3 items offers 4 devices.
                XPCS = New XPCollectionSun(EditUnitOfWork, GetType(tZariadenie), CriteriaOperator.Parse("Oid = ?", lZariadenie.Oid))
                If XPCS IsNot Nothing Then
                    XPCSAll = lZariadenie.Polozky
                    If XPCSAll IsNot Nothing AndAlso XPCSAll.Count > 0 Then
                        For Each xpok As tZariadenie In XPCSAll
                            XPCS.Add(xpok)
                        Next
                    End If
                End If
            End If
        End If
        If lZariadenie Is Nothing Then
            ' Without a tZariadenie parent, the lookup offers every device in the unit of work.
            BindXpoGridLookup(BGridLookUpEditXnoZariadenie, "CelyNazov", New XPCollectionSun(EditUnitOfWork, GetType(tZariadenie)), "Zariadenie!", {"EvidencneCislo", "Nazov", tZariadenie.Fields.Organizacia.Nazov.PropertyName}, 0)
        Else
            BindXpoGridLookup(BGridLookUpEditXnoZariadenie, "CelyNazov", XPCS, "Zariadenie!", {"EvidencneCislo", tZariadenie.Fields.Nazov.PropertyName, tZariadenie.Fields.Organizacia.Nazov.PropertyName}, 0)
        End If
        BindXpoTextEdit(BCalcEditPoradie, "PoradieRiadku")

        BindXpoTextEdit(BTextEditNazov, "Nazov")

        BindXpoTextEdit(BTextEditHodnota, "HodnotaText")
        BindXpoTextEdit(BCalcEditHodnota, "Hodnota")
        BindXpoLookup(BLookUpEditXnoMernaJednotka, "Kod", New XPCollectionSun(EditUnitOfWork, GetType(tMernaJednotka)), "MernaJednotka!", {"Kod", "Nazov"})

    End Sub
    Private Sub FieldsFromParent()

        If ParentObject IsNot Nothing Then
            ' Exact type checks as well, so a device subclass that is not listed keeps its device
            ' editable.
            If ParentObject.GetType Is GetType(tVtzZariadenieDraha) Or
                ParentObject.GetType Is GetType(tVtzZariadenieElektricke) Or
                ParentObject.GetType Is GetType(tVtzZariadeniePHP) Or
                ParentObject.GetType Is GetType(tVtzZariadeniePlynove) Or
                ParentObject.GetType Is GetType(tVtzZariadenieTlakove) Or
                ParentObject.GetType Is GetType(tVtzZariadenieZdvihacie) Or
                ParentObject.GetType Is GetType(tVtzPoziarnyUzaver) Or
                ParentObject.GetType Is GetType(tVtzZariadenieHydrant) Or
                ParentObject.GetType Is GetType(tVtzZariadenieNezaradene) Or
                ParentObject.GetType Is GetType(tVtzZariadenieKalibracia) Or
                ParentObject.GetType Is GetType(tVtzPolozkaZariadenia) Or
                ParentObject.GetType Is GetType(tZariadenie) Then


                EditObjectTechnickyParameter.Zariadenie = ParentObject
                ' The lookup is locked only when the assignment actually produced a value in the
                ' editor.
                If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BGridLookUpEditXnoZariadenie.EditValue) Then
                    BGridLookUpEditXnoZariadenie.Enabled = False
                End If
            End If
        End If
    End Sub
#End Region
#Region "Eventy formu editačného"

    Private Sub EditTechnickyParameter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lPOK As tVtzPolozkaZariadenia = Nothing

        If EditMod = Fw.Win.EditMod.emLubovolny Then
            UcStyriEditTlacitka1.NovyKopia = True
            FieldsFromParent()
        End If
        If lPomocnyObjektPolozkyZariadenia IsNot Nothing Then
            ' If FindObject finds nothing, lPOK stays Nothing and the device is left unchanged.
            lPOK = EditUnitOfWork.FindObject(Of tVtzPolozkaZariadenia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPolozkyZariadenia.Oid))
        End If

        If lPOK IsNot Nothing Then
            EditObjectTechnickyParameter.Zariadenie = lPOK

            If EditObjectTechnickyParameter.Zariadenie IsNot Nothing Then
                BGridLookUpEditXnoZariadenie.Enabled = False
            End If
        End If


    End Sub

    ''' <summary>
    ''' Layout upgrades are handed to the shared reset routine.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
#End Region
End Class
End Namespace
