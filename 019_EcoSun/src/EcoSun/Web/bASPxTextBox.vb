' Text box that implements IWebValidatorSun by passing ErrorTextSun, ValueSun, IsValidSun and
' EnabledSun through to its own ErrorText, Value, IsValid and ClientEnabled. Outside design mode
' the constructor sets image-with-tooltip error display and a skin font size. On each Load,
' RefreshValue finds the enclosing grid edit-form container and fills the box from its data item,
' following the path in XpoPole. XpoPole must therefore be set before Load whenever the box sits
' in an edit form.
Imports DevExpress.Web.ASPxEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports System.Web.UI
Namespace EcoSun.Web
''' <summary>
''' Textbox S podporou validátorov
''' </summary>
''' <remarks></remarks>
Public Class bASPxTextBox
    Inherits ASPxTextBox
    Implements IWebValidatorSun

    Public Sub New()
        If Not Systemove.IsDesignMode Then
            Me.ValidationSettings.ErrorDisplayMode = ErrorDisplayMode.ImageWithTooltip
            Me.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
        End If
    End Sub

    ''' <summary>
    ''' Naviazanie ovladacu na XPO-Pole - cez Databinder
    ''' </summary>
    ''' <remarks></remarks>
    Public Property XpoPole As String Implements IWebValidatorSun.XpoPole
    ''' <summary>
    ''' Nastavuje RefreshValue pri importe dátových súborov, ked chceme aby sa pri tom databindovali aj ovládacie prvky
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RefreshValue()
        ' In design mode, or outside a grid edit form, nothing happens and the current value
        ' stays.
        If Global_asax.IsDesignModeWeb = False Then
            Dim GridContainer As DevExpress.Web.ASPxGridView.GridViewEditFormTemplateContainer
            GridContainer = Spolfun.GetEditContainer(Me)

            If Not GridContainer Is Nothing Then
                Dim DataItemName As String
                Dim XpoPoznamka As Object   'Objekt, ktory sa nachadza v banovanom pomocou xpopole, napr Skupinapoznamok
                Dim XpoObjekt As Object
                If Not GridContainer Is Nothing Then
                    ' A dotted XpoPole is a path: data item name, then a member on that item, then
                    ' an optional member of that member's value.
                    If Me.XpoPole.Contains(".") = True Then 'TitleLinkEditControl.xpObjekt.Poznamka
                        ' For the path TitleLinkEditControl.xpObjekt.Poznamka this gives the item
                        ' TitleLinkEditControl!, the attribute xpObjekt and the property Poznamka.
                        DataItemName = String.Format("{0}!", Me.XpoPole.Split(".")(0))
                        Dim CastiPola As String() = Me.XpoPole.Replace("!", "").Split(".")
                        Dim AttributeName As String = CastiPola(1)
                        Dim PropertyName As String = Nothing
                        ' PropertyName is set only when there are exactly three segments. With
                        ' four or more, it stays Nothing.
                        If CastiPola.Length = 3 Then PropertyName = CastiPola(2)

                        ' If the item, the member or its value is Nothing, Text is cleared rather
                        ' than left holding an old value.
                        Dim asd As Object = GridContainer.DataItem(DataItemName)

                        If asd Is Nothing = False Then
                            XpoPoznamka = GridContainer.DataItem(DataItemName).GetMemberValue(AttributeName)
                            If Not XpoPoznamka Is Nothing Then
                                XpoObjekt = DataBinder.Eval(GridContainer.DataItem, DataItemName).GetMemberValue(AttributeName)
                                If Not XpoObjekt Is Nothing Then
                                    If Not IsNothing(PropertyName) Then
                                        ' With a third segment, the box shows that property of the
                                        ' referenced object. Otherwise it shows the object itself.
                                        Me.Value = XpoObjekt.GetMemberValue(PropertyName)
                                    Else
                                        Me.Value = XpoObjekt
                                    End If
                                Else
                                    Me.Text = Nothing
                                End If
                            Else
                                Me.Text = Nothing
                            End If
                        Else
                            Me.Text = Nothing
                        End If
                    Else
                        ' A new row has no record to read, so this branch neither fills nor clears
                        ' the box.
                        If GridContainer.Grid.IsNewRowEditing = False Then   'Nahodou vyuzivame data z GridViewu - dolezite hlavne pri tvorbe zaznamu
                            If GridContainer.DataItem Is Nothing = False Then
                                ' DataBinder.Eval reads XpoPole as a property path on the row's
                                ' data item.
                                Me.Value = DataBinder.Eval(GridContainer.DataItem, Me.XpoPole)
                            Else
                                Me.Text = Nothing
                            End If
                        End If
                    End If
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs on every Load, postbacks included.
    ''' </summary>
    Private Sub bASPxTextBox_Load(sender As Object, e As EventArgs) Handles Me.Load
        RefreshValue()
    End Sub

    Public Property ErrorTextSun As String Implements IWebValidatorSun.ErrorTextSun
        Get
            Return Me.ErrorText
        End Get
        Set(value As String)
            Me.ErrorText = value
        End Set
    End Property
    Public Property ValueSun As Object Implements IWebValidatorSun.ValueSun
        Get
            Return Me.Value
        End Get
        Set(value As Object)
            Me.Value = value
        End Set
    End Property
    Public Property IsValidSun As Boolean Implements IWebValidatorSun.IsValidSun
        Get
            Return Me.IsValid
        End Get
        Set(value As Boolean)
            Me.IsValid = value
        End Set
    End Property
    ''' <summary>
    ''' Disabling only turns the editor off on the client, through ClientEnabled.
    ''' </summary>
    Public Property EnabledSun As Boolean Implements IWebValidatorSun.EnabledSun
        Get
            Return Me.ClientEnabled
        End Get
        Set(value As Boolean)
            Me.ClientEnabled = value
        End Set
    End Property
End Class
End Namespace
