' Builds window forms at run time from registered Okno entries, found by form id, by bar name or
' by form name. Each Create method creates the entry's FormType through reflection, passing either
' the caller's whole parameter array or a two-element array of the caller's first argument and the
' entry's FormParam. Every created object then goes through NastavModulovyZamok, which copies a
' defined ModulLock onto bXtraForm instances. DictionaryOkna keeps the first value added for a
' key, and FormParam carries extra values for a form's constructor.
#Region "Imports"
Imports System.Data.SqlClient
Imports System.Linq.Expressions
Imports DevExpress.Map
Imports DevExpress.Pdf
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.API.Word
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraVerticalGrid.Columns
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.Sql
#End Region

Partial Public Class bMDIMain
    Inherits bXtraForm

    Partial Public Class Okno

        ''' <summary>
        ''' Returns Nothing when the Okna lookup yields Nothing. When the entry has a FormParam,
        ''' lParam must hold at least one element, because lParam(0) is read.
        ''' </summary>
        Public Shared Function CreateFormByFormId(lFormId As String, ByRef lParam() As Object) As Object
            Dim lOkno As Okno

            lOkno = Okna.Item(lFormId)
            If IsNothing(lOkno) = True Then
                Return Nothing
            End If

            Dim lTmp As Object = Nothing
            If lOkno.FormParam IsNot Nothing Then
                ' The bound 1 gives two slots. For example, lParam = {owner, x} with FormParam set
                ' calls the constructor with (owner, FormParam), and x is dropped, so FormType
                ' needs a matching two-argument constructor.
                Dim lFormParameters(1) As Object
                lFormParameters(0) = lParam(0)
                lFormParameters(1) = lOkno.FormParam

                lTmp = Activator.CreateInstance(lOkno.FormType, lFormParameters)
            Else
                ' Without a FormParam the whole lParam array is passed, so a constructor must
                ' match its length and types.
                lTmp = Activator.CreateInstance(lOkno.FormType, lParam)
            End If

            Return NastavModulovyZamok(lOkno, lTmp)
        End Function
        ''' <summary>
        ''' Funkcia na dynamicke vyvolanie formularu - okna. Napriklad button navigacie v Group je zaroven go document
        ''' Toto metoda vytvara konkretny formular a vracia ho spat.
        ''' </summary>
        Public Shared Function CreateForm(lBarName As String, ByRef lParam() As Object) As Object
            Dim lOkno As Okno
            Dim lTmp As Object = Nothing

            lOkno = GetFormByBarName(lBarName)
            If IsNothing(lOkno) = True Then
                Return Nothing
            End If

            If lOkno.FormParam IsNot Nothing Then
                Dim lFormParameters(1) As Object

                lFormParameters(0) = lParam(0)
                lFormParameters(1) = lOkno.FormParam
                lTmp = Activator.CreateInstance(lOkno.FormType, lFormParameters)
            Else
                ' A Nothing FormType leaves lTmp as Nothing, which skips the caption step and
                ' returns Nothing.
                If lOkno.FormType IsNot Nothing Then
                    lTmp = Activator.CreateInstance(lOkno.FormType, lParam)
                End If
            End If

            ' The return value is not needed here, because the method hands back the same object
            ' it received.
            NastavModulovyZamok(lOkno, lTmp)

            If IsNothing(lTmp) = False Then
                ' CType throws InvalidCastException if the created object is not a bXtraForm.
                ' FormCaption is applied only when the form's own Text is empty.
                If CType(lTmp, bXtraForm).Text = String.Empty Then
                    CType(lTmp, bXtraForm).Text = lOkno.FormCaption
                End If
            End If

            Return lTmp
        End Function

        ''' <summary>
        ''' TryCast lets Nothing and non-bXtraForm objects pass through unchanged. NEDEF means no
        ''' lock, so in that case the form keeps its own ModulLock value.
        ''' </summary>
        Private Shared Function NastavModulovyZamok(lOkno As Okno, lForm As Object) As Object
            Dim lBXtraFormTyp As bXtraForm

            lBXtraFormTyp = TryCast(lForm, bXtraForm)
            If lBXtraFormTyp IsNot Nothing Then
                If lOkno.ModulLock <> eAplikaciaTyp.NEDEF Then
                    lBXtraFormTyp.ModulLock = lOkno.ModulLock
                End If
            End If

            Return lForm
        End Function

        ''' <summary>
        ''' Funkcia na dynamicke vyvolanie formularu - okna. Napriklad button navigacie v Group je zaroven go document
        ''' Toto metoda vytvara konkretny formular a vracia ho spat.
        ''' </summary>
        Public Shared Function CreateFormByFormName(lFormName As String, ByRef lParam() As Object, Optional FormId2 As String = Nothing) As Object
            Dim lTmp As Object = Nothing
            Dim lOkno As Okno

            ' FormId2 is passed straight to GetFormByFormName and is Nothing when the caller omits
            ' it.
            lOkno = GetFormByFormName(lFormName, FormId2)
            If IsNothing(lOkno) = True Then
                Return Nothing
            End If

            If lOkno.FormParam IsNot Nothing Then
                Dim lFormParameters(1) As Object

                lFormParameters(0) = lParam(0)
                lFormParameters(1) = lOkno.FormParam
                lTmp = Activator.CreateInstance(lOkno.FormType, lFormParameters)
            Else
                lTmp = Activator.CreateInstance(lOkno.FormType, lParam)
            End If

            Return NastavModulovyZamok(lOkno, lTmp)
        End Function

        ''' <summary>
        ''' FormImageBW is derived from the image passed in, before the None_clip placeholder
        ''' replaces a Nothing image, so the placeholder never feeds the black-and-white copy.
        ''' </summary>
        Private Sub SetProperties(lFormType As Type, lFormCaption As String, lFormImage As Image, lNavBar As String, lParentGroup As String, lParentGroupLink As String, Optional lFormParam As FormParam = Nothing)
            Me.FormParam = lFormParam
            FormType = lFormType
            FormCaption = lFormCaption
            FormImage = lFormImage
            FormImageBW = SpolFun.VratCiernoBielyObrazok(lFormImage)
            NavBar = lNavBar
            ParentGroup = lParentGroup
            ParentGroupLink = lParentGroupLink

            If lFormImage Is Nothing Then
                Me.FormImage = My.Resources.None_clip
            End If
        End Sub

        ''' <summary>
        ''' Maps a navigation bar code to an application type. For example, "PAM" gives PAMAG and
        ''' "DU" gives REM_DMA. Any unlisted code, including Nothing, falls through to NEDEF.
        ''' </summary>
        Private Function dajTypApp(lNavBar As String) As eAplikaciaTyp
            Dim lRc As eAplikaciaTyp = eAplikaciaTyp.NEDEF

            Select Case lNavBar
                Case "FENREVEL"
                    lRc = eAplikaciaTyp.FENREVEL
                Case "PAM"
                    lRc = eAplikaciaTyp.PAMAG
                Case "ESW"
                    lRc = eAplikaciaTyp.ESW
                Case "CRM"
                    lRc = eAplikaciaTyp.CRM
                Case "PRO"
                    lRc = eAplikaciaTyp.PROF
                Case "PU"
                    lRc = eAplikaciaTyp.VYROB_PU
                Case "JU"
                    lRc = eAplikaciaTyp.JUZ
                Case "CMMS"
                    lRc = eAplikaciaTyp.CMMS
                Case "VTZ"
                    lRc = eAplikaciaTyp.TOVAR_VTZ
                Case "UTZ"
                    lRc = eAplikaciaTyp.TOVAR_UTZ
                Case "SHOP"
                    lRc = eAplikaciaTyp.TOVO
                Case "ESC"
                    lRc = eAplikaciaTyp.ESC
                Case "DU"
                    lRc = eAplikaciaTyp.REM_DMA
                Case "MELVAVEL"
                    lRc = eAplikaciaTyp.MELVAVEL
                Case Else
            End Select

            Return lRc
        End Function

    End Class

    Public Delegate Sub InvokeDelegateSpustiRozlozenie(lLinkClick As TreeStruct)

End Class

Public Class DictionaryOkna(Of TKey, TValue)
    Inherits Dictionary(Of TKey, TValue)
    Public Sub New()
        MyBase.New

    End Sub

    ''' <summary>
    '''  Add do Dictionary iba v pripade ze tam nie je zaznam.
    '''  Obsahuje okna a ID formuarov.
    ''' </summary>
    Public Shadows Sub Add(key As TKey, value As TValue)
        ' A duplicate key is ignored silently and the first value stays, where Dictionary.Add
        ' would throw ArgumentException. Because the method uses Shadows, a call through a
        ' Dictionary-typed reference still reaches the throwing base Add, and indexer assignment
        ' still overwrites.
        If ContainsKey(key) = False Then
            MyBase.Add(key, value)
        End If
    End Sub
End Class

#Region "OknoParam"
''' <summary>
''' Parametre pri vytvarani formularu (okna)
''' </summary>
Public Class FormParam
    ''' <summary>
    ''' Each constructor sets only some fields. The others keep their defaults: Nothing, Guid.Empty,
    ''' 0 or the first enum value.
    ''' </summary>
    Public AplikaciaTyp As eAplikaciaTyp
    Public PomParam As String
    Public PomGuid As System.Guid
    Public PomTyp As Type
    Public PomParamInt As Integer

    Public Sub New(lAplikaciaTyp As eAplikaciaTyp, lPomParam As String)
        AplikaciaTyp = lAplikaciaTyp
        PomParam = lPomParam
    End Sub

    Public Sub New(lAplikaciaTyp As eAplikaciaTyp, lPomParamInt As Integer)
        AplikaciaTyp = lAplikaciaTyp
        PomParamInt = lPomParamInt
    End Sub

    ''' <summary>
    ''' This overload leaves AplikaciaTyp at its default enum value and PomParam at Nothing.
    ''' </summary>
    Public Sub New(lPomGuid As Guid, lPomTyp As Type)
        Me.PomGuid = lPomGuid
        Me.PomTyp = lPomTyp
    End Sub

End Class
#End Region
