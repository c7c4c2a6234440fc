' Supports a BI overview entity with a small data holder, a post-processing hook, a validator with
' nested rules, and a persisted link record. The validator registers its rules in Init and gives a
' new record its number before the base handling runs. Each rule casts the business object to
' tBiPrehlad and returns False on failure. A rule signals the cause by setting Sprava, either to
' its default message or to a more specific one. The post-processing hook and the link record each
' hold a reference to a tBiPrehlad and read from it or point at it.
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.IO
Imports DevExpress.Map
Imports System.Web.Security.AntiXss
Imports DevExpress.XtraPrinting.Shape.Native

''' <summary>
''' Plain holder for a chosen overview's type, table name and column list, with no logic of its own.
''' </summary>
Public Class VybranyBiPrehlad
    Public Typ As eBiPrehladTyp
    Public Tabulka As String
    Public ZoznamStlpcov As String
End Class


Public Class BiPostProcess
    Public Prehlad As tBiPrehlad
    ''' <summary>
    ''' By default it returns the overview's raw table unchanged, so a subclass overrides this to
    ''' reshape the data while the caller keeps using the same entry point.
    ''' </summary>
    Public Overridable Function ProcessDataTable() As DataTable
        Return Prehlad.RawDataTable
    End Function

    Public Sub New(lPrehlad As tBiPrehlad)
        MyBase.New
        Prehlad = lPrehlad
    End Sub

End Class

Public Class tBiPrehladValidator
    Inherits ValidatorBase
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaCislo, Me)
        PridajPravidlo(New ValidaciaCommitDoklad, Me)
        PridajPravidlo(New ValidaciaDatumOd, Me)
        PridajPravidlo(New ValidaciaDatumDo, Me)
    End Sub
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New
        oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' The number is filled in from the current maximum before the base runs, so the base call
    ''' already sees a populated Cislo.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim oBiPrehlad = DirectCast(BussinessObjekt, tBiPrehlad)
        oBiPrehlad.NastavMaxCislo()
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Class ValidaciaCislo
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New
            PropertyName = "Cislo"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.BiCisloMusiBytKladne
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim Validne = True
            Dim oBiPrehlad = DirectCast(BussinessObjekt, tBiPrehlad)

            ' A zero or negative number fails at once with the default message, and the duplicity
            ' check is skipped. For example, Cislo = 0 returns False here.
            If oBiPrehlad.Cislo <= 0 Then
                Return False
            End If

            ' The duplicity check replaces the default message with its own.
            Validne = MyBase.ValidaciaDuplicity(BussinessObjekt, My.Resources.BiDuplicitneCislo)

            Return Validne
        End Function

    End Class

    Public Class ValidaciaExcelSubor
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New
            PropertyName = "ExcelSubor"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.BiExcelSuborNeexistuje
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim Validne = True
            Dim oBiPrehlad = DirectCast(BussinessObjekt, tBiPrehlad)

            ' Only a non-empty path is checked, and only its folder must exist. A new file name
            ' such as exports\new.xlsx passes when the exports folder exists.
            If Not oBiPrehlad.ExcelSubor.IsEmpty Then
                Dim SuborInfo As New FileInfo(oBiPrehlad.ExcelSubor)
                If Not SuborInfo.Directory.Exists Then
                    Sprava = My.Resources.BiNeplatnaCestaExcel
                    Return False
                End If
            End If

            Return Validne
        End Function

    End Class

    Public Class ValidaciaCommitDoklad
        Inherits ObneDor.Fw.Data.ValidaciaCommit

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim oBiPrehlad = DirectCast(BussinessObjekt, tBiPrehlad)


            ' An overview without a column collection has nothing to compare, so it passes.
            If oBiPrehlad.Stlpce Is Nothing Then
                Return True
            End If

            Dim stlpce = oBiPrehlad.Stlpce
            ' Columns are grouped by Nazov and counted, and any name with a count above one is
            ' reported in a comma-separated message. For columns A, B, A the message lists "A".
            Dim duplikat = stlpce.GroupBy(Function(s) s.Nazov, Function(nazov, a) New With {.nazov = nazov, .Group = a}).Select(Function(a) New With {.nazov = a.nazov, .pocet = a.Group.Count}).ToList
            Dim Duplikaty = From x In duplikat Where x.pocet > 1 Select x.nazov
            Dim Duplicity As List(Of String) = Duplikaty.ToList
            Dim lDuplicity As String = String.Join(", ", Duplicity)

            If Duplicity.Count > 0 Then
                Sprava = String.Format(My.Resources.BiDuplicitneNazvyStlpcov, lDuplicity)
                Return False
            End If

            Return True

        End Function

    End Class

    Public Class ValidaciaDatumOd
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New
            PropertyName = "ParDatum2"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oBiPrehlad = DirectCast(BussinessObjekt, tBiPrehlad)
            ' The range is checked only when ParCheck3 is set. Comparing .Date ignores the time,
            ' so a start of 10:00 and an end of 08:00 on the same day still pass.
            If oBiPrehlad.ParCheck3 Then
                If (Not DataSpolFun.MaHodnotu(oBiPrehlad.ParDatum2)) Or (oBiPrehlad.ParDatum2 = Nothing) Then
                    Sprava = My.Resources.BiPociatocnyDatumPrazdny
                    Return False
                ElseIf oBiPrehlad.ParDatum2.Date > oBiPrehlad.ParDatum3.Date Then
                    Sprava = My.Resources.BiPociatocnyDatumPoKonecnom
                    Return False
                End If
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaDatumDo
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New
            PropertyName = "ParDatum3"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oBiPrehlad = DirectCast(BussinessObjekt, tBiPrehlad)
            If oBiPrehlad.ParCheck3 Then
                ' This mirrors the start-date rule on ParDatum3, so one bad range marks both date
                ' fields with their own messages.
                If (Not DataSpolFun.MaHodnotu(oBiPrehlad.ParDatum3)) Or (oBiPrehlad.ParDatum3 = Nothing) Then
                    Sprava = My.Resources.BiKonecnyDatumPrazdny
                    Return False
                ElseIf oBiPrehlad.ParDatum3.Date < oBiPrehlad.ParDatum2.Date Then
                    Sprava = My.Resources.BiKonecnyDatumPredPociatocnym
                    Return False
                End If
            End If
            Return True
        End Function
    End Class

End Class

''' <summary>
''' A persisted link that ties a joined overview (BiPrehlad) to its parent overview. ParentBiPrehlad
''' is the many side of the "Bi-BiZdruzeny" association, while BiPrehlad is a plain reference
''' without an association.
''' </summary>
<Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.BusinessIntelligence)>
<NazovTabulky("BI združený prehľad", "BI združené prehľady")>
Public Class tBiZdruzenyPrehlad
    Inherits XpoEcoSun
    Private _ParentBiPrehlad As tBiPrehlad
    <Association("Bi-BiZdruzeny"), DXDisplayName(GetType(tBiZdruzenyPrehlad), "EcoSunDataRes", "BiParentPrehlad", "Združený prehľad")>
    Public Property ParentBiPrehlad As tBiPrehlad
        Get
            Return _ParentBiPrehlad
        End Get
        Set
            ' SetPropertyValue stores the value and raises XPO's change notification, which keeps
            ' the association collection on the parent side in step.
            SetPropertyValue(Of tBiPrehlad)(NameOf(ParentBiPrehlad), _ParentBiPrehlad, Value)
        End Set
    End Property

    Private _biPrehlad As tBiPrehlad
    <DXDisplayName(GetType(tBiZdruzenyPrehlad), "EcoSunDataRes", "BiPripojenyPrehlad", "BI prehľad")>
    Public Property BiPrehlad As tBiPrehlad
        Get
            Return _biPrehlad
        End Get
        Set
            SetPropertyValue(NameOf(BiPrehlad), _biPrehlad, Value)
        End Set
    End Property

    ''' <summary>
    ''' An empty log string means these link records add no text of their own to the log.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
End Class
