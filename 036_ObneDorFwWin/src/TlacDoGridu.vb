''' <summary>
''' Builds the parameter set a generic grid needs from an enum index: the five-argument
''' DajParametreGridu fills the title, collection type, collection, shown columns, layout-file
''' postfix, layout type and the remaining flags in that fixed order, and the shorter overloads only
''' pass Nothing for what they omit. Only the VymazaneZaznamy index produces content here; every
''' other index gets an empty title, Object as collection type, an empty collection and no columns,
''' and uses its enum name as postfix and layout type. The protected steps are Overridable, so a
''' subclass can add its own cases. The private shared steps cannot be replaced. The order matters
''' because TypKolekcie feeds the collection and layout steps, and DC_Postfix feeds the layout type.
''' </summary>
Public Class TlacDoGridu

    Public Enum eIndexTlacDoGridu
        <ComponentModel.Description("Neurčené")>
        Neurcene = 0
        <ComponentModel.Description("Nepohyblivé zásoby")>
        Nepohyblive_zasoby = 1
        <ComponentModel.Description("Obchodné - odbyt po položkách")>
        Obchodne_odbytPoPolozkach = 2
        <ComponentModel.Description("Obchodné - odbyt po dokladoch")>
        Obchodne_odbytPoDokladoch = 3
        <ComponentModel.Description("Obchodné - nákup po položkách")>
        Obchodne_nakupPoPolozkach = 4
        <ComponentModel.Description("Obchodné - nákup po dokladoch")>
        Obchodne_nakupPoDokladoch = 5
        <ComponentModel.Description("Vymazané záznamy")>
        VymazaneZaznamy = 9999
        ' Further names other files use; each has a value of its own (none of the cases above).
        <Global.System.ComponentModel.Browsable(False)> NepohyblivaZasoba = 1000
        <Global.System.ComponentModel.Browsable(False)> KartaPohybyPO = 1001
        <Global.System.ComponentModel.Browsable(False)> KartaPohybyPD = 1002
        <Global.System.ComponentModel.Browsable(False)> KartaPohybyDO = 1003
        <Global.System.ComponentModel.Browsable(False)> KartaPohybyDD = 1004
        <Global.System.ComponentModel.Browsable(False)> PrehladStavULimit = 1005
        <Global.System.ComponentModel.Browsable(False)> PrehladStavULimitOPlneniPoDatumoch = 1006
        <Global.System.ComponentModel.Browsable(False)> PrehladStavKvoKopie = 1007
        <Global.System.ComponentModel.Browsable(False)> PrehladStavKvoKopieOPlneniPoDatumoch = 1008
    End Enum

#Region "public ..."

    ''' <summary>
    ''' objektTyp stays Nothing here, so this overload must not be used with VymazaneZaznamy,
    ''' because DajTypLayoutuPreGrid reads objektTyp.Name for that case.
    ''' </summary>
    Public Function DajParametreGridu(lUow As Data.UnitOfWorkSun,
                                      GridIndex As eIndexTlacDoGridu) As GridBezTypuParametre
        Return DajParametreGridu(lUow, GridIndex, Nothing, Nothing, Nothing)
    End Function


    Public Function DajParametreGridu(lUow As Data.UnitOfWorkSun,
                                      GridIndex As eIndexTlacDoGridu,
                                      parametreTlace As Object) As GridBezTypuParametre
        Return DajParametreGridu(lUow, GridIndex, Nothing, parametreTlace, Nothing)
    End Function


    Public Function DajParametreGridu(lUow As Data.UnitOfWorkSun,
                                      GridIndex As eIndexTlacDoGridu,
                                      MainCollection As Data.XPCollectionSunDisplay) As GridBezTypuParametre
        Return DajParametreGridu(lUow, GridIndex, MainCollection, Nothing, Nothing)
    End Function

    ''' <summary>
    ''' The only overload that passes objektTyp, which the deleted-records path needs both for the
    ''' collection's class and for the layout type.
    ''' </summary>
    Public Function DajParametreGriduPreVymazaneZaznamy(lUow As Data.UnitOfWorkSun,
                                                        objektTyp As Type) As GridBezTypuParametre
        Return DajParametreGridu(lUow, eIndexTlacDoGridu.VymazaneZaznamy, Nothing, Nothing, objektTyp)
    End Function


    Public Function DajParametreGridu(lUow As Data.UnitOfWorkSun,
                                      GridIndex As eIndexTlacDoGridu,
                                      MainCollection As Data.XPCollectionSunDisplay,
                                      parametreTlace As Object,
                                      objektTyp As Type) As GridBezTypuParametre
        Dim Params As GridBezTypuParametre = New GridBezTypuParametre

        Params.Nadpis = DajNadpisPreGrid(GridIndex, MainCollection, objektTyp, lUow)
        Params.TypKolekcie = DajTypKolekciePreGrid(GridIndex, objektTyp)
        ' Params is passed in already holding Nadpis and TypKolekcie, so an override can read
        ' those values or set other fields while it builds the collection.
        Params.Kolekcia = DajKolekciuPreGrid(lUow, GridIndex, Params.TypKolekcie, MainCollection, Params, parametreTlace)
        Params.ZobrazovaneStlpce = DajStlpcePreGrid(GridIndex)
        Params.DC_Postfix = DajDCPostfixPreGrid(GridIndex)
        ' For VymazaneZaznamy, TypKolekcie equals objektTyp, so the layout type becomes the class
        ' name; for any other index it becomes the postfix, which is the enum name.
        Params.TypLayoutu = DajTypLayoutuPreGrid(GridIndex, Params.DC_Postfix, Params.TypKolekcie)
        DoplnZvysneParametre(Params, GridIndex)

        Return Params
    End Function

#End Region

#Region "protected ..."
    Protected Overridable Function DajTypKolekciePreGrid(GridIndex As eIndexTlacDoGridu,
                                                         objektTyp As Type) As Type
        ' Object is the fallback type, so the collection built from it for the other indices stays
        ' empty.
        Dim tp = GetType(Object)

        Select Case GridIndex
            Case eIndexTlacDoGridu.VymazaneZaznamy
                tp = objektTyp
            Case Else
                'ostava
        End Select

        Return tp
    End Function

    Protected Overridable Function DajNadpisPreGrid(GridIndex As eIndexTlacDoGridu,
                                                    MainCollection As Data.XPCollectionSunDisplay,
                                                    objektTyp As Type,
                                                    lUow As Data.UnitOfWorkSun) As String
        Dim txt As String = String.Empty

        Select Case GridIndex
            Case eIndexTlacDoGridu.VymazaneZaznamy
                txt = "Vymazané záznamy"
                If objektTyp IsNot Nothing Then
                    ' The null-conditional calls leave tpi as Nothing when lUow or its Dictionary
                    ' is Nothing, and the title then stays without the suffix.
                    Dim tpi As DevExpress.Xpo.Metadata.XPClassInfo = lUow?.Dictionary?.GetClassInfo(objektTyp)
                    If tpi IsNot Nothing AndAlso tpi.HasAttribute(GetType(Data.NazovTabulkyAttribute)) Then
                        ' With the attribute present, the title reads "Vymazané záznamy (x)",
                        ' where x is the attribute's MnozneOriginal for that class.
                        txt &= String.Format(" ({0})", CType(tpi.GetAttributeInfo(GetType(Data.NazovTabulkyAttribute)), Data.NazovTabulkyAttribute).MnozneOriginal)
                    End If
                End If
            Case Else
                'ostava
        End Select

        Return txt
    End Function


    Protected Overridable Function DajKolekciuPreGrid(lUow As Data.UnitOfWorkSun,
                                                      GridIndex As eIndexTlacDoGridu,
                                                      GridObjectsTyp As Type,
                                                      MainCollection As Data.XPCollectionSunDisplay,
                                                      paramsGridu As GridBezTypuParametre,
                                                      parametreTlace As Object) As Data.XPCollectionSunDisplay
        ' The collection starts empty and is bound to lUow and to the given type; only the
        ' deleted-records case fills it.
        Dim Kolekcia As New Data.XPCollectionSunDisplay(lUow, GridObjectsTyp, False)
        Select Case GridIndex
            Case eIndexTlacDoGridu.VymazaneZaznamy
                ' In XPO a deferred-deleted object keeps a non-null GCRecord, so this criterion
                ' selects only deleted rows. The arguments pass no sorting and a top count of 0,
                ' meaning no limit. selectDeleted is True, without which XPO would filter those
                ' rows out, and force is True.
                Dim colDeleted As ICollection = lUow.GetObjects(lUow.GetClassInfo(GridObjectsTyp), DevExpress.Xpo.PersistentBase.Fields.GCRecord.IsNotNull, Nothing, 0, True, True)
                ' Nothing or an empty result leaves the collection empty instead of calling
                ' AddRange.
                If colDeleted IsNot Nothing AndAlso colDeleted.Count > 0 Then Kolekcia.AddRange(colDeleted)
            Case Else
                'ostava
        End Select

        Return Kolekcia
    End Function


    Protected Overridable Function DajStlpcePreGrid(GridIndex As eIndexTlacDoGridu) As String()
        Dim ret() As String = {}
        Select Case GridIndex
            Case eIndexTlacDoGridu.VymazaneZaznamy
                ' Column names are the property names of the loaded objects: the key and the
                ' creation log date and login.
                ret = {"Oid", "LogDatumVytvorenia", "LogVytvorilLogin"}
            Case Else
                'ostava
        End Select

        Return ret
    End Function
#End Region

#Region "private ..."
    Private Shared Function DajDCPostfixPreGrid(GridIndex As eIndexTlacDoGridu) As String
        Select Case GridIndex
            Case eIndexTlacDoGridu.VymazaneZaznamy
                Return String.Empty
            Case Else
                ' Example: Obchodne_nakupPoDokladoch gives "Obchodne_nakupPoDokladoch"; a value
                ' without a name would give its number as text.
                Return GridIndex.ToString
        End Select
    End Function


    Private Shared Function DajTypLayoutuPreGrid(GridIndex As eIndexTlacDoGridu, dcPostfix As String, objektTyp As Type) As String
        Select Case GridIndex
            Case eIndexTlacDoGridu.VymazaneZaznamy
                ' objektTyp here is Params.TypKolekcie, which for this case is the type passed to
                ' DajParametriGriduPreVymazaneZaznamy and must not be Nothing.
                Return objektTyp.Name

            Case Else
                Return dcPostfix
        End Select
    End Function

    Private Shared Sub DoplnZvysneParametre(params As GridBezTypuParametre, gridIndex As eIndexTlacDoGridu)
        Select Case gridIndex

            Case eIndexTlacDoGridu.VymazaneZaznamy
                params.ZobrazitButtonHistoriaZmien = True
                ' For this case the tuple is (True, "VymazaneZaznamy") and the change-history
                ' button is shown; every other index gets (False, empty string) and no button.
                params.NedavajTypObjektuDoNazvuDCSuboru = Tuple.Create(Of Boolean, String)(True, System.Enum.GetName(GetType(eIndexTlacDoGridu), gridIndex))
            Case Else
                params.ZobrazitButtonHistoriaZmien = False
                params.NedavajTypObjektuDoNazvuDCSuboru = Tuple.Create(Of Boolean, String)(False, String.Empty)
        End Select
    End Sub

#End Region

End Class
