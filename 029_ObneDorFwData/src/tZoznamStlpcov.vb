Imports DevExpress.XtraEditors, DevExpress.Xpo, DevExpress.Xpo.Metadata, System.ComponentModel, ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.Data)>
<DeferredDeletion(False)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("Zoznam stĺpcov", "Zoznam stĺpcov")>
<KeyPropertyForImport("Oid")>
Public Class tZoznamStlpcov
    Inherits XPObjectObneDor
    ' Field names for criteria texts.
    Public Const FN_Tabulka As String = "Tabulka"
    Public Const FN_StlpcePostFix As String = "StlpcePostFix"
    Public Const FN_Prednastaveny As String = "Prednastaveny"
    ' Property
    Private _datumKonverzie As Date
    Private _tabulka As String
    Private _StlpcePostFix As String
    Private _nazov As String
    Private _defaultny As Boolean
    Private _prednastaveny As Integer

    ' Inštančné premenné
    Private _StlpceOf As XPCollection(Of tStlpec)

    ' EditForm
    <NonPersistent>
    Public Shared EditForm As Type

    ' GridForm
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' konštruktor
    ''' </summary>
    ''' <param name="session">unitofwork</param>
    ''' 
    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
        ' Column lists created through UnitOfWorkSun skip change logging.
        WriteLog = False
    End Sub

    ''' <summary>
    ''' význam záznamu
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    ' DatumKonverzie
    Public Property DatumKonverzie As Date
        Get
            Return _datumKonverzie
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumKonverzie", _datumKonverzie, value)
        End Set
    End Property

    ' Tabulka
    Public Property Tabulka As String
        Get
            Return _tabulka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Tabulka", _tabulka, value)
        End Set
    End Property

    ' StlpcePostFix
    Public Property StlpcePostFix As String
        Get
            Return _StlpcePostFix
        End Get
        Set(ByVal value As String)
            SetPropertyValue("StlpcePostFix", _StlpcePostFix, value)
        End Set
    End Property

    ' Nazov
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property

    ' Defaultny
    Public Property Defaultny As Boolean
        Get
            Return _defaultny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Defaultny", _defaultny, value)
        End Set
    End Property

    ' Prednastaveny
    Public Property Prednastaveny As Integer
        Get
            Return _prednastaveny
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Prednastaveny", _prednastaveny, value)
        End Set
    End Property

    ' Typ
    <PersistentAlias("Iif(Prednastaveny=1,'Definícia','Aktuálny')")>
    Public ReadOnly Property Typ As String
        Get
            ' Only Prednastaveny = 1 yields 'Definícia'; every other value, including 0, yields
            ' 'Aktuálny'.
            Return CStr(EvaluateAlias("Typ"))
        End Get
    End Property

    ' Stlpce
    <Association("Zoznam-Stlpec", GetType(tStlpec)), Aggregated>
    Public ReadOnly Property Stlpce As XPCollection(Of tStlpec)
        Get
            ' Aggregated, so deleting the list also deletes its tStlpec rows.
            Return GetCollection(Of tStlpec)(NameOf(Stlpce))
        End Get
    End Property

    ''' <summary>
    ''' vráti či ide o voľný záznam
    ''' </summary>
    ''' 
    Public Function JeVolnyZoznam() As Boolean
        Dim lRet As Boolean = False
        ' Only a postfix starting with "BI" marks a free list. The comparison is case-sensitive,
        ' and a Nothing postfix gives False.
        If StlpcePostFix IsNot Nothing AndAlso StlpcePostFix.StartsWith("BI") Then lRet = True
        Return lRet
    End Function

    ''' <summary>
    ''' Handle object deleting
    ''' </summary>
    ''' 
    Protected Overrides Sub OnDeleted()
        ' Base handling runs first, even when application logic is off.
        MyBase.OnDeleted()

        ' ak je APP vypnutý AplikacnaLogikaVypnuta
        If AplikacnaLogikaVypnuta Then
            Return
        End If

        Dim lKluc As String

        ' The cache key is the lower-cased table name plus the postfix, e.g. "ObneDor.Fw.Data.tX"
        ' with "A" gives "obnedor.fw.data.txa". Free lists append the Oid, so each gets its own
        ' entry.
        lKluc = Tabulka.ToString.ToLower & StlpcePostFix & String.Empty
        If JeVolnyZoznam() Then lKluc &= Oid.ToString

        ' ak sa taka položka nachádza v zozname, tak ho zmažeme
        If Uow.AplikaciaData.KolekciaStlpcov.ContainsKey(lKluc) Then
            Dim lZoznam As tZoznamStlpcov

            lZoznam = oAplikaciaData.KolekciaStlpcov.Item(lKluc)

            ' The cached copy is deleted and committed only when it lives in another unit of work;
            ' the current delete already covers it in this session. Any exception is swallowed,
            ' and then the cache entry is not removed.
            Try
                If lZoznam.Uow IsNot Session Then
                    lZoznam.Delete()
                    lZoznam.Uow.CommitChanges()
                End If

                oAplikaciaData.KolekciaStlpcov.Remove(lKluc)

            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' vráti ClassInfo
    ''' </summary>
    ''' 
    Public Function GetClassInfo() As XPClassInfo
        Dim lRes As XPClassInfo
        Dim lTabulka As String = Tabulka
        ' The last dot-separated part is the class name and the rest is the module.
        ' "ObneDor.Fw.Data.tStlpec" gives "tStlpec" and "ObneDor.Fw.Data".
        Dim lDajArray As String() = lTabulka.Split("."c)
        Dim lNazovClass As String = lDajArray(lDajArray.Length - 1)
        Dim lNazovModule As String = lTabulka.Replace("." & lNazovClass, String.Empty)

        Try
            lRes = Nothing
            ' Returns Nothing unless the module contains "ObneDor" and "Data" (case-sensitive) and
            ' contains neither "resources" nor "melvavel" (any case). Exceptions also yield Nothing.
            If (lNazovModule.Contains("ObneDor") And Not lNazovModule.ToLower.Contains("resources") And Not lNazovModule.ToLower.Contains("melvavel")) Then
                If lNazovModule.Contains("Data") Then
                    lRes = CType(Uow, Session).GetClassInfo(lNazovModule, lTabulka.Trim)
                End If
            End If
        Catch ex As Exception
            lRes = Nothing
        End Try
        Return lRes
    End Function

End Class
