' Prints a report of payroll calculation rows (tPamMzdyVypocet) that have a positive Zaloha for
' the period and year held in AplikaciaData.ROT. PoShowGroup binds the filter and sort lookups
' once and creates the unit of work. Tlac later reads those lookups through
' PripravMainKolekciuPodlaTypu, which builds MainCollection in that same Uow before the
' RPT_ZalohovaListina report is prepared. The lookups must therefore be bound before printing, so
' their EditValue is meaningful.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Office.Utils
Imports DevExpress.Utils.Extensions
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI
Imports ObneDor.SelneRix.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace SelneRix.Win.Pam
Public Class TlacakZalohovaListina
    Inherits TlacakSelneRix

    ''' <summary>
    ''' Cached from oAplikaciaWin; its ROT supplies the period and year used both in the record
    ''' criteria and in the report subtitle.
    ''' </summary>
    Private AplikaciaData As ObneDor.Fw.Data.AplikaciaData

    Public Sub New()
        MyBase.New()
        ' CType throws InvalidCastException if oAplikaciaWin is not an AplikaciaWin, so this form
        ' needs that application type.
        AplikaciaData = CType(oAplikaciaWin, ObneDor.Fw.Win.AplikaciaWin).AplikaciaData
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(lParamParSelneRix As TlacakParametreSelneRix, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinSelneRix As AplikaciaWinSelneRix)
        MyBase.New(lParamParSelneRix, lstruTlacakTree, lAplikaciaWinSelneRix)
        AplikaciaData = CType(oAplikaciaWin, ObneDor.Fw.Win.AplikaciaWin).AplikaciaData
        InitializeComponent()
        TypTlacenia = eTypTlaceniaTlacak.eTTT_ControlInFrameGridVybrane
        ' This unit of work is replaced on the first PoShowGroup, so later queries run in the one
        ' created there.
        Uow = New UnitOfWorkSelneRix(CType(oAplikaciaWin, ObneDor.Fw.Win.AplikaciaWin).AplikaciaData)
    End Sub

    Public Overrides Function Validator() As Boolean
        ' Base validation runs only when OdkialTlacim is 0; any other value passes unchecked.
        If OdkialTlacim = 0 Then
            Return MyBase.Validator()
        End If
        Return True
    End Function

    Public Overrides Sub PoShowGroup()
        Dim xpCollection As XPServerCollectionSourceSun
        ' Binding happens only while UzInitializoval is false, so the lookups and Uow are not
        ' rebuilt on every show.
        If Not UzInitializoval Then
            MyBase.PoShowGroup()
            ' Both lookup sources and the later main collection share this unit of work.
            Uow = New UnitOfWorkSelneRix(CType(oAplikaciaWin, ObneDor.Fw.Win.AplikaciaWin).AplikaciaData)
            xpCollection = New XPServerCollectionSourceSun(Uow, GetType(tHS))
            SpolFun.BindXpoGridLookup(BGridLookUpEditHS,tHS.Fields.Nazov.PropertyName,xpCollection, tHS.Fields.Nazov.PropertyName, New String() {tHS.Fields.Cislo.PropertyName, tHS.Fields.Nazov.PropertyName},Nothing , 0)

            xpCollection = New XPServerCollectionSourceSun(Uow, GetType(tPamPracovnyPomer))
            ' The lookup shows the work relation's Cislo and the employee's CeleMeno, reached
            ' through the Zamestnanec property path.
            SpolFun.BindXpoGridLookup(BLookUpEditPracovnyPomer, tPamPracovnyPomer.Fields.CelyNazovPP.PropertyName, xpCollection, tPamPracovnyPomer.Fields.Cislo.PropertyName, New String() {tPamPracovnyPomer.Fields.Cislo.PropertyName, tPamPracovnyPomer.Fields.Zamestnanec.PropertyName + "." + tZamestnanec.Fields.CeleMeno.PropertyName},Nothing , 0)
            BEnumGridLookUpEditTriedenie.SetParams(Nothing,nothing,GetType(enumTriedenieCisloZamestnanec))
            ' Čísla_PP is the default, and PripravMainKolekciuPodlaTypu maps it to sorting by the
            ' work relation's Cislo.
            BEnumGridLookUpEditTriedenie.EditValue = enumTriedenieCisloZamestnanec.Čísla_PP
        End If
    End Sub
    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
        oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = "Zálohová výplatná listina"
        ' Obdobie is converted to text and trimmed, then placed before the year from AppRok.Rok.
        oMemoryParametreRpt.otPrametreRPT.Nadpis1 = String.Format("Účtovné obdobie {0} / {1}", AplikaciaData.ROT.Obdobie.ToString.Trim, AplikaciaData.ROT.AppRok.Rok)
    End Sub
    Public Overrides Function PripravMainKolekciuPodlaTypu(odkial As Integer, lTypCollection As Type) As Boolean
        Dim lSorting As New SortingCollection
        Dim lCriteriab As CriteriaOperator
        Dim lCriteriac As CriteriaOperator
        Dim lCriteriad As CriteriaOperator
        Dim lOK As Boolean
        Dim xpCollection As XPCollection
        ' The function returns True on every path. When the base fails, or when the period or year
        ' is zero, MainCollection is left as it was.
        lOK = MyBase.PripravMainKolekciuPodlaTypu(odkial, lTypCollection)
        If lOK Then
            If AplikaciaData.ROT.Obdobie <> 0 AndAlso CInt(AplikaciaData.ROT.AppRok.Rok) <> 0 Then        'mam zadane obdobie
                ' This condition matches Mesiac to Obdobie and Rok to the year, and keeps only
                ' rows whose Zaloha is greater than 0.
                lCriteriab = CriteriaOperator.Parse(tPamMzdyVypocet.Fields.Mesiac.PropertyName + " = ? And " + tPamMzdyVypocet.Fields.Rok.PropertyName + " = ? And " + tPamMzdyVypocet.Fields.Zaloha.PropertyName + " > ?", AplikaciaData.ROT.Obdobie, AplikaciaData.ROT.AppRok.Rok, 0)

                ' The optional filter on HS is reached through PracPomer.Parametre.HS and is
                ' And-combined, so it only narrows the period filter.
                If DataSpolFun.MaHodnotu(BGridLookUpEditHS.EditValue) Then
                    lCriteriac = CriteriaOperator.Parse(tPamMzdyVypocet.Fields.PracPomer.PropertyName + "." + tPamPracovnyPomer.Fields.Parametre.PropertyName + "." + tPamParPracPomer.Fields.HS.PropertyName + " = ?", BGridLookUpEditHS.EditValue)
                    lCriteriab = CriteriaOperator.And(lCriteriab, lCriteriac)
                End If

                ' When a work relation is chosen, the result is limited to that one relation.
                If DataSpolFun.MaHodnotu(BLookUpEditPracovnyPomer.EditValue) Then
                    lCriteriad = CriteriaOperator.Parse(tPamMzdyVypocet.Fields.PracPomer.PropertyName + " = ?", BLookUpEditPracovnyPomer.EditValue)
                    lCriteriab = CriteriaOperator.And(lCriteriab, lCriteriad)
                End If

                ' Rows are grouped by the HS Cislo first, then by VyplatneMiesto, and only then by
                ' the user's chosen key.
                lSorting.Add(New SortProperty(tPamMzdyVypocet.Fields.PracPomer.PropertyName + "." + tPamPracovnyPomer.Fields.Parametre.PropertyName + "." + tPamParPracPomer.Fields.HS.PropertyName + "." + tHS.Fields.Cislo.PropertyName, SortingDirection.Ascending))
                lSorting.Add(New SortProperty(tPamMzdyVypocet.Fields.PracPomer.PropertyName + "." + tPamPracovnyPomer.Fields.Parametre.PropertyName + "." + tPamParPracPomer.Fields.VyplatneMiesto.PropertyName, SortingDirection.Ascending))
                If CInt(BEnumGridLookUpEditTriedenie.EditValue) = enumTriedenieCisloZamestnanec.Čísla_PP Then
                    lSorting.Add(new SortProperty(tPamMzdyVypocet.Fields.PracPomer.PropertyName + "." + tPamPracovnyPomer.Fields.Cislo.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
                Else
                    ' Any choice other than Čísla_PP, including an empty value that CInt turns
                    ' into 0 when it differs from Čísla_PP, sorts by the employee's Priezvisko.
                    lSorting.Add(New SortProperty(tPamMzdyVypocet.Fields.PracPomer.PropertyName + "." + tPamPracovnyPomer.Fields.Zamestnanec.PropertyName + "." + tZamestnanec.Fields.Priezvisko.PropertyName, SortingDirection.Ascending))
                End If
                ' The collection is created in the current Uow for the requested type and becomes
                ' the report's data source through MainCollection.
                xpCollection = New XPCollectionSunDisplay(Uow, lTypCollection)
                xpCollection.Criteria = lCriteriab
                xpCollection.Sorting = lSorting
                MainCollection = xpCollection
            End If
        Else
            lOK = True
        End If
        Return lOK
    End Function

    Private Sub TlacakVykazySP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If oTlacakParametreSelneRix.Panel Is Nothing Then
            Return
        End If
    End Sub
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        ' The collection and report are prepared only if the base Tlac succeeds. The result of
        ' PripravMainKolekciuPodlaTypu is not checked, and Tlac itself always returns True.
        If MyBase.Tlac(odkial, cotlacim) Then
            PripravMainKolekciuPodlaTypu(odkial, GetType(tPamMzdyVypocet))
            PripravReport("RPT_ZalohovaListina", oTlacakTree.NodeNazov )
        End If
        Return True
    End Function
End Class
End Namespace
