' Prints a document report on the shared rptData base, adding a RptHelperFenrevel that resolves
' image paths, prepares groups and connects the common collections. ConectSession filters the
' print-parameter collection by parameter type and current user, then binds it to the unit of
' work. RptParDoklad later reads the first record of that collection, so ConectSession must run
' before image paths are requested.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class rptOV
    Inherits ObneDor.Fw.Win.rptData

    Public Helper As RptHelperFenrevel


    Private _RptParDoklad As tParTlacDokladOVPFD
    Private _RptNastaveniaOasisGlobal As tNastaveniaOasisGlobal
    Public Sub New()
        InitializeComponent()

        InitRep()
    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lUnitOfWorkEcoSun As UnitOfWorkSun, lMemoryParametreRptEcoSun As MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)

        InitializeComponent()

        InitRep()
    End Sub

    Private Sub InitRep()
        ' The helper is created before the design-mode check, so it exists in the designer as
        ' well.
        Helper = New RptHelperFenrevel(Me)

        If Me.DesignMode Then Return


        ' GroupsDict is created only at run time, never in design mode.
        GroupsDict = New Dictionary(Of String, ObneDor.Fw.Win.GroupsReports)

    End Sub

    Public ReadOnly Property RptParDoklad As tParTlacDokladOVPFD
        Get
            ' The first record found is cached and never reloaded, so later changes to the
            ' collection's criteria do not affect it.
            If _RptParDoklad Is Nothing Then
                If XpCollectionParamTlacOPF.Count > 0 Then
                    _RptParDoklad = CType(XpCollectionParamTlacOPF.[Object](0), tParTlacDokladOVPFD)
                End If
            End If
            Return _RptParDoklad
        End Get

    End Property

    Public ReadOnly Property RptNastaveniaOasisGlobal As tNastaveniaOasisGlobal
        Get
            Return CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        End Get

    End Property
    Public Function VratObrazok(ByVal nazovObraz As String, Optional subdir As String = "") As String

        ' The image path combines the requested name and subdirectory with the file extension and
        ' postfix stored in the print-parameter record.
        Return Helper.VratObrazokCesta(nazovObraz, subdir, RptParDoklad.KoncovkaObrazkuSuboru, RptParDoklad.PostfixObrazku)
    End Function
    Public Overrides Sub SetReportParameter(param1 As String, NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)


    End Sub

    Public Overrides Sub PripravGroupu(lobject As ObneDor.Fw.Data.XPObjectObneDor, lIdcislo As String)

        Helper.PripravGrupu(lobject, PomenovanieReportu, lIdcislo)
    End Sub
    Public Overrides Sub ConectSession()
        MyBase.ConectSession()

        Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)


        Dim TypParamLoadOPF As eTypParamOPF


        ' For example, idTlace 173 selects eTypePV; any id other than 171 to 175 leaves the
        ' variable at the enum's default value.
        If oMemoryParametreRpt.oReportParObj.idTlace = 171 Then
            TypParamLoadOPF = eTypParamOPF.eTypeOV
        ElseIf oMemoryParametreRpt.oReportParObj.idTlace = 172 Or oMemoryParametreRpt.oReportParObj.idTlace = 173 Or oMemoryParametreRpt.oReportParObj.idTlace = 174 Or oMemoryParametreRpt.oReportParObj.idTlace = 175 Then
            TypParamLoadOPF = eTypParamOPF.eTypePV
        End If

        ' The two ? placeholders are filled in order, first with the chosen parameter type and
        ' then with the current user's Oid.
        XpCollectionParamTlacOPF.Criteria = CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?)", "TypParametrov", "Uzivatel"), TypParamLoadOPF, oAplikaciaData.AktualnyUzivatel.Oid)
        XpCollectionParamTlacOPF.Session = uow
    End Sub
End Class
End Namespace
