' Supplies an XpoDataSource subclass that swaps its filter for a security-adjusted one, and a
' template that fills a grid's edit form with a user control. For the data source, the TypeName
' setter splits the type name into class and namespace parts, which iObjectClassInfo uses later.
' GetSecuritiCriteria saves the current Criteria in iFixCriteria, asks GlobalData for security
' criteria and writes the rewritten string back to Criteria. It runs from the Session setter when
' TypeName is already set, otherwise from DataBinding once a session exists; JeNaCombe records the
' first path so DataBinding skips it.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Web.ASPxScheduler
Imports System.Web.UI

Namespace EcoSun.Web

#If Not DotNet_4 Then
    ''' <summary>
    ''' Compiled only when the DotNet_4 symbol is not defined.
    ''' </summary>
    <CLSCompliant(False)> _
    Public Class bXpoDataSource
        Inherits XpoDataSource
        Implements iXpoCollection

        Private _propertyName As String

        Public DisplayablePropertiesSun As String = ""
        Public TypZobrazenejAgendy As String = ""

        Dim _AssemblyName As String = ""
        Dim _ClasName As String = ""
        Dim JeNaCombe As Boolean = False

        Public Property TypeName() As String
            Get
                Return MyBase.TypeName
            End Get
            Set(ByVal value As String)
                MyBase.TypeName = value
                ' For 'A.B.Customer', _ClasName becomes 'Customer' and _AssemblyName 'A.B'.
                Dim spData() As String = Split(value, ".")
                _ClasName = spData(spData.Length - 1)
                _AssemblyName = value.Replace("." & _ClasName, "")
            End Set
        End Property

        Public Property Session() As Session
            Get
                Return MyBase.Session
            End Get
            Set(ByVal value As Session)
                MyBase.Session = value
                ' TypeName must be set before Session for the security criteria to be applied here
                ' rather than at data binding.
                If Not String.IsNullOrEmpty(TypeName) Then
                    GetSecuritiCriteria()
                    JeNaCombe = True
                End If
            End Set
        End Property

        Public Property iSecurityOn As Boolean Implements iXpoCollection.iSecurityOn

        Public Property iFixCriteria As CriteriaOperator Implements iXpoCollection.iFixCriteria

        Public Property iNoSecurity As Boolean Implements iXpoCollection.iNoSecurity

        Public Property iCriteria() As CriteriaOperator Implements iXpoCollection.iCriteria
            Get
                ' Parses the base Criteria string on every read; the setter stores the operator's
                ' string form.
                Return CriteriaOperator.Parse(MyBase.Criteria)
            End Get
            Set(ByVal Value As CriteriaOperator)
                Criteria = Value.ToString
            End Set
        End Property

        Public ReadOnly Property iObjectClassInfo() As XPClassInfo Implements iXpoCollection.iObjectClassInfo
            Get
                ' Relies on _AssemblyName, which is filled only by the TypeName setter.
                Return Me.Session.GetClassInfo(_AssemblyName, TypeName)
            End Get
        End Property

        Public ReadOnly Property iSession() As Session Implements iXpoCollection.iSession
            Get
                Return MyBase.Session
            End Get
        End Property

        Public Sub New()
            MyBase.New()
            iSecurityOn = False
            iNoSecurity = False
        End Sub

        Private Sub bXpoDataSource_DataBinding(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataBinding
            ' Applies the security criteria only if the Session setter has not already done so.
            If JeNaCombe = False Then
                If Not IsNothing(MyBase.Session) Then
                    GetSecuritiCriteria()
                End If
            End If
        End Sub

        Public Sub GetSecuritiCriteria() Implements iXpoCollection.GetSecuritiCriteria
            ' The original filter is saved before Criteria is overwritten, so the else branch can
            ' restore it.
            iFixCriteria = CriteriaOperator.Parse(MyBase.Criteria)
            ' A Nothing result becomes '?', and any '? And' text is stripped from the string.
            Dim SecuritiCriteria As String = If(GlobalData.GetSecurityCriteria(Me, CriteriaOperator.Parse(MyBase.Criteria))?.ToString, "?").Replace("? And", "")
            ' Turns the quoted Kalendar text into a real condition.
            SecuritiCriteria = SecuritiCriteria.Replace("'[Kalendar] = True'", "[Kalendar] = True")
            ' Unquotes a Typ condition: '[Typ] = 3' And B becomes [Typ] = 3 And B. Only one value
            ' character is kept, because the closing quote is expected right after it. Text before
            ' the match loses its last character.
            Dim Nas As Integer = SecuritiCriteria.IndexOf("'[Typ] = ")
            If Nas > -1 Then
                Dim NovySecCrit As String = ""
                If Nas > 0 Then NovySecCrit = SecuritiCriteria.Substring(0, Nas - 1)
                NovySecCrit += "[Typ] = " + SecuritiCriteria.Substring(Nas + 9, 1) + SecuritiCriteria.Substring(Nas + 11)
                SecuritiCriteria = NovySecCrit
            End If

            If Not IsNothing(SecuritiCriteria) Then
                ' A lone '?' means no criteria, so the filter is cleared.
                If SecuritiCriteria.Equals("?") Then SecuritiCriteria = ""
                Me.Criteria = SecuritiCriteria
            Else
                Dim FIX As String = iFixCriteria.ToString
                If FIX.Equals("?") Then FIX = ""
                MyBase.Criteria = FIX
            End If
        End Sub

        Public Property iTypZobrazenejAgendy As String Implements iXpoCollection.iTypZobrazenejAgendy
            Get
                Return TypZobrazenejAgendy
            End Get
            Set(ByVal Value As String)
                TypZobrazenejAgendy = Value.ToString
            End Set
        End Property

    End Class

#End If

    ''' <summary>
    ''' Edit-form template that loads a user control from ~/Containers/ by name and hands it the
    ''' ucEdit given to the constructor.
    ''' </summary>
    Public Class EditFormTemplate
        Implements ITemplate
        Private EditTemplateName As String
        Public WithEvents tpControl As tpEdit
        Public ucControl
        Public Nadpis As String

        Public Sub New(ByVal TemplateName As String, ByVal lucControl As ucEdit)
            Me.ucControl = lucControl
            EditTemplateName = TemplateName
        End Sub

        Public Sub InstantiateIn(ByVal container As System.Web.UI.Control) Implements System.Web.UI.ITemplate.InstantiateIn
            ' The container must be a grid edit-form container, because its grid's page loads the
            ' control.
            Dim ec As DevExpress.Web.ASPxGridView.GridViewEditFormTemplateContainer = TryCast(container, DevExpress.Web.ASPxGridView.GridViewEditFormTemplateContainer)
            Dim page As System.Web.UI.Page = ec.Grid.Page
            Dim uc As System.Web.UI.Control = page.LoadControl(String.Format("~/Containers/{0}", Me.EditTemplateName))

            ' CType throws if the loaded control is not a tpEdit. EditControl is set before
            ' InitData runs.
            tpControl = CType(uc, tpEdit)
            tpControl.EditControl = ucControl
            tpControl.InitData()
            ' The ID is built from the container's, e.g. container 'ef1' gives
            ' 'EditUserControlef1'.
            uc.ID = "EditUserControl" + container.ID

            container.Controls.Add(uc)
        End Sub
    End Class


End Namespace
