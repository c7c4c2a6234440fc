' Builds the filters for a statistics form from two checked combo boxes, one for document types
' and one for warehouses, queried through the lUow session. The filters come back either as Oid or
' object lists for querying, or as comma-joined codes and numbers for display. It also reads which
' grid records the radio group selects, and validates the form by warning about any broken rules.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Pdf
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win.dr
Imports ObneDor.EcoSun.Win.Pu
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports System.Runtime.CompilerServices
Imports TaxisDrvAPI
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win.VectorDataTransferExtensions
Imports DevExpress.XtraPrinting


Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakStatistika
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    Private Function DajZvoleneTypyOid1() As List(Of Guid)

        ' When nothing is checked, the else branch returns every type Oid, so an empty selection
        ' behaves like selecting all types.
        If DajSuNejakeTypyZvolene1() = True Then
            Return (From s As tDokladTyp In New XPQuery(Of tDokladTyp)(lUow)
                    Where (BCheckedComboBoxTypy.GetCheckedValues(True, False, False)).Cast(Of Guid).Contains(s.Oid)
                    Select s.Oid).ToList
        Else
            Return (From s As tDokladTyp In New XPQuery(Of tDokladTyp)(lUow)
                    Select s.Oid).ToList
        End If

    End Function

    Private Function DajZvoleneSklady() As (Bool As Boolean, Oids As List(Of tSklad))
        Dim eqr = DajZvoleneSkladyOid()
        Dim vsechnySklady = From s As tSklad In New XPQuery(Of tSklad)(lUow)
                            Select s
        Dim vyber = (From s As tSklad In vsechnySklady
                     Where eqr.Contains(s.Oid)
                     Select s).ToList()
        ' Bool is true only when the chosen list is as long as the full warehouse query. For
        ' example, 4 warehouses with 4 chosen gives true, while 4 with 3 chosen gives false with
        ' those 3 in Oids.
        Return (vsechnySklady.Count = vyber.Count, vyber)
    End Function

    Private Function DajSklady() As String
        Dim vystup As String = ""
        Dim eqr = (From s As tSklad In New XPQuery(Of tSklad)(lUow)
                   Where (BCheckedComboBoxSklady.GetCheckedValues(True, False, False)).Cast(Of Guid).Contains(s.Oid)
                   Order By s.Cislo
                   Select s.Cislo).ToList
        ' Numbers are appended in Cislo order, each followed by a comma. For example, warehouses 1
        ' and 3 give "1,3,", and no checked warehouse gives an empty string.
        For Each Cislo In eqr
            vystup = vystup & Cislo & ","
        Next
        DajSklady = vystup
    End Function

    ''' <summary>
    ''' Runs the same query and concatenation as DajSklady, so it returns the same string.
    ''' </summary>
    Private Function DajSklady1() As String
        Dim vystup As String = ""
        Dim eqr = (From s As tSklad In New XPQuery(Of tSklad)(lUow)
                   Where (BCheckedComboBoxSklady.GetCheckedValues(True, False, False)).Cast(Of Guid).Contains(s.Oid)
                   Order By s.Cislo
                   Select s.Cislo).ToList
        For Each Cislo In eqr
            vystup = vystup & Cislo & ","
        Next
        DajSklady1 = vystup
    End Function

    Private Function DajTypy() As String
        Dim vystup As String = ""
        Dim eqr = (From s As tDokladTyp In New XPQuery(Of tDokladTyp)(lUow)
                   Where BCheckedComboBoxTypy.GetCheckedValues(True, False, False).Cast(Of Guid).Contains(s.Oid)
                   Order By s.Kod
                   Select s.Kod).ToList
        ' Type codes are ordered by Kod and each is followed by a comma, so a trailing comma is
        ' left whenever at least one type is checked.
        For Each Cislo In eqr
            vystup = vystup & Cislo & ","
        Next
        DajTypy = vystup
    End Function

    Private Function DajTypy1() As String
        Dim vystup As String = ""
        Dim eqr = (From s As tDokladTyp In New XPQuery(Of tDokladTyp)(lUow)
                   Where (BCheckedComboBoxTypy.GetCheckedValues(True, False, False)).Cast(Of Guid).Contains(s.Oid)
                   Order By s.Kod
                   Select s.Kod).ToList
        For Each Cislo In eqr
            vystup = vystup & Cislo & ","
        Next
        DajTypy1 = vystup
    End Function

    Private Function DajZvolenyVyberZGridu() As eAkeZaznamyGridu
        ' The radio group's EditValue is cast straight to the enum, so its item values must match
        ' eAkeZaznamyGridu members.
        Return CType(BRadioGroupVyberZGridu.EditValue, eAkeZaznamyGridu)
    End Function

    Public Overrides Function Validator() As Boolean

        Dim vseVanych As List(Of String)
        vseVanych = VratPorusenePravidla()

        ' Any collected rule violation shows all messages in one warning and makes validation
        ' fail.
        If vseVanych.Count > 0 Then
            Info.Vystraha(vseVanych.ToArray)
            Return False
        End If

        Return True

    End Function

End Class

End Namespace
