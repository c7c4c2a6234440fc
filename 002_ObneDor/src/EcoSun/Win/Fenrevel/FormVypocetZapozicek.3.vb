' Sets up two checked combo boxes, one for organizations and one for cases (zákazky), and turns
' what the user checked into a list of case Oids. Each combo stores the Oid of every checked item
' as text, with the items separated by ';'. VratZafajknute splits that text, parses each piece as
' a Guid and loads the objects through Uow. It keeps only cases whose Dokoncene is false. The
' other helpers log rows to lInfoList and reset the generated Zoznam.
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports System.Linq.Expressions
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormVypocetZapozicek
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    '''   nastav zobrazovane pole v Checkeditcombole pre ORGANIZACIE
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NastavPolaOrganizacie()
        ' With Oid as the value member, EditValue holds Oid strings joined by the ';' separator
        ' set below, and VratZafajknute parses that form back into Guids.
        BCheckedComboBoxEditOrganizacie.Properties.ValueMember = "Oid"

        ' Clearing EditValue starts the form with nothing checked, so VratZafajknute returns an
        ' empty list until the user picks items.
        BCheckedComboBoxEditOrganizacie.EditValue = String.Empty
        BCheckedComboBoxEditOrganizacie.Properties.DisplayMember = "Nazov"
        BCheckedComboBoxEditOrganizacie.Properties.SeparatorChar = ";"c
        BCheckedComboBoxEditOrganizacie.Properties.PopupFormMinSize = New System.Drawing.Size(Me.BCheckedComboBoxEditZakazky.Width, 250)
    End Sub

    ''' <summary>
    '''   nastav zobrazovane pole v Checkeditcombole pre projektove cisla
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NastavPolaZakazky()
        BCheckedComboBoxEditZakazky.Properties.ValueMember = "Oid"

        BCheckedComboBoxEditZakazky.Properties.DisplayMember = "CisloOrganizacia"
        BCheckedComboBoxEditZakazky.EditValue = String.Empty
        BCheckedComboBoxEditZakazky.Properties.SeparatorChar = ";"c
        BCheckedComboBoxEditZakazky.Properties.PopupFormMinSize = New System.Drawing.Size(Me.BCheckedComboBoxEditZakazky.Width, 250)
    End Sub

    Private Sub NemamPolozky(itemprip As tPripad, text1 As String)
        ' The counter is raised before formatting, so the first logged case is numbered 1, the
        ' next 2, and so on.
        PocetZakaz += 1
        PridajRiadok(String.Format(" Zákazka: [{0}] popis: {1} ", PocetZakaz.ToString, itemprip.CisloPopis), String.Format("{0}", text1), EnumObrazok.Info)
    End Sub

    Private Sub PridajRiadok(v1 As String, v2 As String, info As EnumObrazok)
        lInfoList.PridajRiadok(v1, v2, info)
    End Sub

    ''' <summary>
    ''' Two checked items give text like "g1;g2", which yields at most two Oids. Guid.Parse throws
    ''' on any piece that is not a Guid.
    ''' </summary>
    Private Function VratZafajknute(pCombo As bCheckedComboBoxEdit, Optional pComboOrganizacie As Boolean = False) As List(Of Guid)
        Dim lStr As String
        Dim vysledok As List(Of Guid)
        Dim PripadOid As tPripad

        lStr = pCombo.EditValue.ToString
        vysledok = New List(Of Guid)

        If lStr.IsEmpty Then
            Return vysledok
        End If

        If pComboOrganizacie Then


            Dim lOrgArray() As String = lStr.Split(";"c)
            For Each lOrganizaciaString In lOrgArray
                Dim lOrgOid As Guid = Guid.Parse(lOrganizaciaString.Trim)

                ' For each organization, one query fetches only the Oids of its cases, and each
                ' case is then loaded by key through Uow.
                Dim qryPripad = From dok In New XPQuery(Of tPripad)(Uow)
                                Where dok.Organizacia.Oid = lOrgOid
                                Select dok.Oid

                Dim lZakazkyOid = qryPripad.ToList  'hromadny select vsetkych zakazok

                For Each pripadoid_item In lZakazkyOid 'ideme cez zaznamy a nacitame si zakazku znova do pamete
                    Dim lDok As tPripad = Uow.GetObjectByKey(Of tPripad)(pripadoid_item)
                    ' Finished cases are skipped, so an organization whose cases are all Dokoncene
                    ' adds nothing.
                    If Not lDok.Dokoncene Then
                        vysledok.Add(lDok.Oid)
                    End If
                Next

            Next


        Else
            Dim lOsobaArray() As String = lStr.Split(";"c)


            For Each lOsobaString In lOsobaArray
                Dim PripadOid_jednotlivy As Guid = Guid.Parse(lOsobaString.Trim)
                ' In this branch each checked Oid is itself a case key.
                PripadOid = CType(Uow.GetObjectByKey(Of tPripad)(PripadOid_jednotlivy), tPripad)
                If Not PripadOid.Dokoncene Then
                    vysledok.Add(PripadOid.Oid)
                End If
            Next

        End If

        Return vysledok

    End Function

    Private Sub VynulujZoznam()
        ' Zoznam may not exist yet, so it is cleared only when present.
        If Zoznam IsNot Nothing Then
            Zoznam.RemoveAll()
        End If

        ' The generate button stays disabled until a new list is produced.
        BSimpleButtonGenerovat.Enabled = False
    End Sub

End Class
End Namespace
