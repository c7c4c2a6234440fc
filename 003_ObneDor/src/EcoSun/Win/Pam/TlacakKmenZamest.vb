' Prints employee master reports. After the group is shown, it binds a server-side lookup of
' employee records. Outside the menu, it requires an employee to be selected. It narrows the main
' collection to that employee by Oid, then picks a report name from the tree node index. Each
' override calls the base class first, so state the base sets up, such as the tree item and the
' collection, is there before this code reads or replaces it.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.EcoSun.Win.Pam.Tlac
Imports ObneDor.EcoSun.Data.Pam.Hodnot
Imports ObneDor.EcoSun.Win.Pam.StatickeFunkcie

Namespace EcoSun.Win.Pam
Public Class TlacakKmenZamest


    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()


    End Sub

    'daj prvotne hodnoty
    Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Forms built with the parameterised constructor print in extended mode; the parameterless
        ' one keeps the base default.
        TypTlacenia = eTypTlaceniaTlacak.TlacRozsirene
    End Sub

    Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)

        ' Only node index 3 gets a fixed main heading; other nodes keep whatever heading the base
        ' prepared.
        Select Case oTlacakTree.Index

            Case 3
                oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = "Lubove pokusy"
            Case Else
        End Select

    End Sub

    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean

        If MyBase.Tlac(odkial, cotlacim) Then
            ' Tlac returns True even when the base print or the collection preparation fails, or
            ' when no report matches the node.
            If PripravMainKolekciu(CInt(odkial)) Then
                Select Case oTlacakTree.Index
                    Case 2
                        PripravReport("RPT_ZoznamZamestKmen", oTlacakTree.NodeNazov)
                    Case 3
                        PripravReport("RPT_VybZEvidStavu", oTlacakTree.NodeNazov)
                    Case Else
                    'neexistuje report
                End Select
            End If
        End If

        Return True

    End Function

    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean

        Dim lvysledok As Boolean = MyBase.PripravMainKolekciu(odkial)

        Dim pamKmen As ObneDor.EcoSun.Data.tPamKmen

        If lvysledok Then

            'zoznam konkretneho zamestnanca
            If BLookUpEditKmen.EditValue IsNot Nothing Then
                pamKmen = BLookUpEditKmen.EditValue
                If pamKmen IsNot Nothing Then

                    Dim lFilter As DevExpress.Data.Filtering.CriteriaOperator
                    ' The filter matches only the selected record's Oid, so the collection holds
                    ' at most one employee.
                    lFilter = DevExpress.Data.Filtering.CriteriaOperator.Parse("" & "Oid = ?   ", pamKmen.Oid)
                    TypCollection = GetType(ObneDor.EcoSun.Data.tPamKmen)
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, lFilter)

                Else 'ak nie je hodnota

                    lvysledok = False
                End If
            End If

        Else

            ' When the base preparation fails, the method still returns True and the employee
            ' filter is not applied.
            lvysledok = True


        End If

        Return lvysledok

    End Function

    Public Overrides Function Validator() As Boolean

        ' Printing from the menu skips the employee requirement and leaves validation to the base.
        If (Me.OdkialTlacim = eGroupNastavenieTlace.gMenu) Then
            Return MyBase.Validator()
        End If

        If Not MaHodnotu(Me.BLookUpEditKmen.EditValue) Then
            Vystraha("Vyberte zamestnanca zo zoznamu !")
            Return False
        End If

        Return True

    End Function

    Private Sub _tlacakPracZmluvy_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        If oTlacakParametreEcoSun.Panel Is Nothing Then
            Exit Sub
        End If

    End Sub

    Public Overrides Sub PoShowGroup()

        ' The unit of work and lookup are created once, so showing the group again keeps the same
        ' session and binding.
        If UzInitializoval Then
            Exit Sub
        End If

        MyBase.PoShowGroup()
        ' This unit of work backs both the lookup source and the filtered collection, so the
        ' selected record and its Oid come from one session.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        'Kniha osob
        Dim vdxsKmen As New XPServerCollectionSourceSun(Uow, GetType(ObneDor.EcoSun.Data.tPamKmen))
        BindXpoGridLookup(Me.BLookUpEditKmen, "CeleMeno", vdxsKmen, "OSC", New String() {"OSC", "CeleMeno"}, Nothing, 0, "")

    End Sub

End Class
End Namespace
