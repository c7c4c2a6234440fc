' Prints accounting-batch reports for one batch that the user picks in a grid lookup. PoShowGroup
' creates a new unit of work and, unless JeToMojPanel is true, binds the lookup to batch records.
' Validator then requires a selection, and Tlac calls PripravMainKolekciu to wrap the selected
' object in the main collection before choosing a report template by the tree node's parent index.
' PripravMainKolekciu builds its collection on the Uow that PoShowGroup sets, so PoShowGroup has
' to run before printing.
Imports System.Data.SqlClient
Imports System.Runtime.CompilerServices
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Drawing
Imports DevExpress.Xpo
Imports DevExpress.Pdf
Imports DevExpress.XtraScheduler
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraReports.Parameters
Imports ObneDor.Fw.Win.grid

Namespace EcoSun.Win.Pam
Public Class TlacakUctovnaDavka
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Taken from oAplikaciaWin when the instance is created; the constructor reads the default
    ''' directory from it.
    ''' </summary>
    Dim AplikaciaData As AplikaciaData = oAplikaciaWin.AplikaciaData

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)         ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        TypTlacenia = eTypTlaceniaTlacak.TlacakKolekcie
        ' Temporary output goes to the standard settings directory rather than a per-report path.
        tempDirectory = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.NastaveniaU, EnumDefDir.Standard)
    End Sub
    Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
    End Sub
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, cotlacim) Then

            ' Node index 311000 skips both the panel check and the collection setup, but the
            ' report is still chosen from the parent index below.
            If oTlacakTree.Index = 311000 Then

            Else
                ' When the panel is the caller's own, printing switches to individual mode and the
                ' lookup selection is not used.
                If JeToMojPanel() Then
                    OdkialTlacim = eGroupNastavenieTlace.Individual
                Else

                    PripravMainKolekciu(odkial)

                End If

            End If

            ' Parent indices 158 to 163 each map to one report template; any other parent index
            ' prepares no report.
            Select Case oTlacakTree.ParentIndex
                Case 158
                    PripravReport("RPT_PAM_DennikDavka", oTlacakTree.NodeNazov)
                Case 159
                    PripravReport("RPT_PAM_ZuctovanieVyplatnejListiny", oTlacakTree.NodeNazov)
                Case 160
                    PripravReport("RPT_PAM_DennikDavkaHS", oTlacakTree.NodeNazov)
                Case 161
                    PripravReport("RPT_PAM_UctovneZapisy", oTlacakTree.NodeNazov)
                Case 162
                    PripravReport("RPT_PAM_UctovneZapisyZal", oTlacakTree.NodeNazov)
                Case 163
                    PripravReport("RPT_PAM_UctovneZapisyZal3", oTlacakTree.NodeNazov)
            End Select
        End If

        ' Returns True even when the base Tlac returns False and nothing was prepared.
        Return True
    End Function

    Private Sub TlacakVykazySP_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub

    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        Dim lOK As Boolean = True

        If Not JeToMojPanel() Then

            If BGridLookUpEditXno1.EditValue IsNot Nothing Then
                Dim mySunObj As XPObjectObneDor = BGridLookUpEditXno1.EditValue
                If mySunObj IsNot Nothing Then
                    Dim criteria As CriteriaOperator = CriteriaOperator.Parse("Oid = ?   ", mySunObj.Oid)
                    Select Case oTlacakTree.ParentIndex
                        ' Only these parent indices set TypCollection; for any other index the
                        ' collection is built with whatever TypCollection already holds.
                        Case 158 To 163
                            TypCollection = GetType(tPamUctovnaDavka)
                        Case Else
                    End Select

                    ' The new collection is built on the Uow from PoShowGroup and holds just the
                    ' one selected object, so the report covers a single batch.
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                    MainCollection.Add(BGridLookUpEditXno1.EditValue)

                Else
                    lOK = False
                    Return lOK
                End If

            End If
        End If

        Return lOK
    End Function

    Public Overrides Function Validator() As Boolean
        Dim lOK = True
        If Not JeToMojPanel() Then

            ' The selection is required only when the lookup is in use, which matches the case
            ' where PoShowGroup binds it.
            If Not DataSpolFun.MaHodnotu(BGridLookUpEditXno1.EditValue) Then
                Info.Vystraha("Vyberte doklad, pre ktorý sa bude generovať výstupný súbor.")
                lOK = False
            End If
        End If

        Return lOK
    End Function

    Public Overrides Sub PoShowGroup()

        MyBase.PoShowGroup()
        ' A fresh unit of work is made each time the group is shown, and later collection building
        ' uses it.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        Select Case oTlacakTree.ParentIndex
            Case 158 To 163
                Me.LayoutControlItemPuVykaz.Text = ("Výber dávky")
            Case Else

        End Select


        If Not JeToMojPanel() Then
            Dim critSpz As CriteriaOperator = Nothing
            Dim ucovcollSunDisp As XPServerCollectionSourceSun = Nothing

            Select Case oTlacakTree.ParentIndex
                Case 158 To 163
                    ' The criteria is Nothing, so the server-mode source offers every batch
                    ' record; the lookup shows Popis and lists month, year, document type, number
                    ' and date.
                    ucovcollSunDisp = New XPServerCollectionSourceSun(Uow, GetType(tPamUctovnaDavka), critSpz, False)
                    Dim msk As String = "Popis"
                    Dim podmientka As String = ""
                    SpolFun.BindXpoGridLookup(BGridLookUpEditXno1, msk, ucovcollSunDisp, String.Empty, New String() {
                                              "Mesiac", "Rok", "DruhDokladu.Druh", "CisloDokladu", "Datum"}, Nothing, 0, podmientka)
                Case Else

            End Select
        Else
            ' On the caller's own panel the lookup is hidden, since no batch needs to be picked.
            LayoutControlItemPuVykaz.ContentVisible = False
        End If
    End Sub

End Class
End Namespace
