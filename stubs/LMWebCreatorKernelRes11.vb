' Stand-in for the editor's kernel resource library (LMWebCreatorKernelRes11): the links and the
' property-grid base of an object, the grid's converters and editors, the colour combo, the name
' control and the colour dialog.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Design
Imports System.Windows.Forms
Imports System.Windows.Forms.Design

Namespace LMWebCreatorKernelRes11

    Public Class CLink
        Protected m_branch As Object
        Protected m_object As Object
        Protected m_kernel As Object
        <Browsable(False)> Public m_netobject As Object

        <Browsable(False)> Public Property branch As Object
            Get
                Return m_branch
            End Get
            Set(ByVal value As Object)
                m_branch = value
            End Set
        End Property

        <Browsable(False)> Public Property Objet As Object
            Get
                Return m_object
            End Get
            Set(ByVal value As Object)
                m_object = value
            End Set
        End Property

        <Browsable(False)> Public Property Kernel As Object
            Get
                Return m_kernel
            End Get
            Set(ByVal value As Object)
                m_kernel = value
            End Set
        End Property

        Public Property ToolTip As String = ""
        Public Property RollOver As String = ""
        Public Property Event_Action As String = ""

        Public Overridable Sub GetEventsName(ByRef EventsName() As String)
            EventsName = New String() {}
        End Sub

        Public Overridable Sub GetEventsDescription(ByRef EventsDescription() As String)
            EventsDescription = New String() {}
        End Sub
    End Class

    Public Class CLinkCollection
        Inherits CollectionBase

        Default Public Property Item(ByVal index As Integer) As CLink
            Get
                Return List(index)
            End Get
            Set(ByVal value As CLink)
                List(index) = value
            End Set
        End Property

        Public Function Add(ByVal link As CLink) As Integer
            Return List.Add(link)
        End Function
    End Class

    ''' <summary>
    ''' Property-grid object of a page object. Its type description leaves out the names that
    ''' getExcludedProperties returns.
    ''' </summary>
    Public Class ClassBasePropertiesObject
        Implements ICustomTypeDescriptor

        Protected m_object As Object
        Protected m_kernel As Object
        Protected m_propertygrid As PropertyGrid
        Protected m_Links As New CLinkCollection

        Public Sub SetObjectBase(ByVal obj As Object)
            m_object = obj
        End Sub

        Public Overridable Sub Init(ByVal _kernel As Object, ByVal _propertygrid As PropertyGrid)
            m_kernel = _kernel
            m_propertygrid = _propertygrid
            m_Links.Clear()
            For Each branch As Object In m_kernel.Branches
                Dim link As New CLink
                link.branch = branch
                link.Objet = m_object
                link.Kernel = m_kernel
                link.m_netobject = Me
                m_Links.Add(link)
            Next
        End Sub

        Public Overridable Function getExcludedProperties() As List(Of String)
            Return New List(Of String)
        End Function

        Public Overridable Property Padding As Integer
            Get
                Return m_object.padding
            End Get
            Set(ByVal value As Integer)
                m_object.padding = value
            End Set
        End Property

        Public Overridable Property Padding_Left As Integer
            Get
                Return m_object.padding_left
            End Get
            Set(ByVal value As Integer)
                m_object.padding_left = value
            End Set
        End Property

        Public Overridable Property Padding_Top As Integer
            Get
                Return m_object.padding_top
            End Get
            Set(ByVal value As Integer)
                m_object.padding_top = value
            End Set
        End Property

        Public Overridable Property Padding_Right As Integer
            Get
                Return m_object.padding_right
            End Get
            Set(ByVal value As Integer)
                m_object.padding_right = value
            End Set
        End Property

        Public Overridable Property Padding_Bottom As Integer
            Get
                Return m_object.padding_bottom
            End Get
            Set(ByVal value As Integer)
                m_object.padding_bottom = value
            End Set
        End Property

        Public ReadOnly Property Link As CLink
            Get
                Return m_Links(0)
            End Get
        End Property

        Public ReadOnly Property ToolTip As String
            Get
                Return Link.ToolTip
            End Get
        End Property

        Public ReadOnly Property RollOver As String
            Get
                Return Link.RollOver
            End Get
        End Property

        Public ReadOnly Property Event_Action As String
            Get
                Return Link.Event_Action
            End Get
        End Property

        Public Function GetProperties(ByVal attributes() As Attribute) As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
            Dim excluded As List(Of String) = getExcludedProperties()
            Dim kept As New List(Of PropertyDescriptor)
            For Each prop As PropertyDescriptor In TypeDescriptor.GetProperties(Me, attributes, True)
                If Not excluded.Contains(prop.Name) Then kept.Add(prop)
            Next
            Return New PropertyDescriptorCollection(kept.ToArray())
        End Function

        Public Function GetProperties() As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
            Return GetProperties(Nothing)
        End Function

        Public Function GetAttributes() As AttributeCollection Implements ICustomTypeDescriptor.GetAttributes
            Return TypeDescriptor.GetAttributes(Me, True)
        End Function

        Public Function GetClassName() As String Implements ICustomTypeDescriptor.GetClassName
            Return TypeDescriptor.GetClassName(Me, True)
        End Function

        Public Function GetComponentName() As String Implements ICustomTypeDescriptor.GetComponentName
            Return TypeDescriptor.GetComponentName(Me, True)
        End Function

        Public Function GetConverter() As TypeConverter Implements ICustomTypeDescriptor.GetConverter
            Return TypeDescriptor.GetConverter(Me, True)
        End Function

        Public Function GetDefaultEvent() As EventDescriptor Implements ICustomTypeDescriptor.GetDefaultEvent
            Return TypeDescriptor.GetDefaultEvent(Me, True)
        End Function

        Public Function GetDefaultProperty() As PropertyDescriptor Implements ICustomTypeDescriptor.GetDefaultProperty
            Return TypeDescriptor.GetDefaultProperty(Me, True)
        End Function

        Public Function GetEditor(ByVal editorBaseType As Type) As Object Implements ICustomTypeDescriptor.GetEditor
            Return TypeDescriptor.GetEditor(Me, editorBaseType, True)
        End Function

        Public Function GetEvents() As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
            Return TypeDescriptor.GetEvents(Me, True)
        End Function

        Public Function GetEvents(ByVal attributes() As Attribute) As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
            Return TypeDescriptor.GetEvents(Me, attributes, True)
        End Function

        Public Function GetPropertyOwner(ByVal pd As PropertyDescriptor) As Object Implements ICustomTypeDescriptor.GetPropertyOwner
            Return Me
        End Function
    End Class

    ''' <summary>A string shown in the grid that is chosen from the property's editor, not typed.</summary>
    Public Class StringComboNoEditableConverter
        Inherits StringConverter

        Public Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
            Return False
        End Function
    End Class

    ''' <summary>Drop-down of the link's events, each beside its description.</summary>
    Public Class CEventActionEditor
        Inherits UITypeEditor

        Public Overrides Function GetEditStyle(ByVal context As ITypeDescriptorContext) As UITypeEditorEditStyle
            Return UITypeEditorEditStyle.DropDown
        End Function

        Public Overrides Function EditValue(ByVal context As ITypeDescriptorContext, ByVal provider As IServiceProvider, ByVal value As Object) As Object
            Dim names() As String = Nothing, descriptions() As String = Nothing
            Dim link As CLink = context.Instance
            link.GetEventsName(names)
            link.GetEventsDescription(descriptions)
            Dim list As New ListBox
            For i As Integer = 0 To names.Length - 1
                list.Items.Add(names(i) & " - " & descriptions(i))
            Next
            Dim service As IWindowsFormsEditorService = provider.GetService(GetType(IWindowsFormsEditorService))
            AddHandler list.Click, Sub() service.CloseDropDown()
            service.DropDownControl(list)
            If list.SelectedIndex < 0 Then Return value
            Return names(list.SelectedIndex)
        End Function
    End Class

    Public Class CRollOverEditor
        Inherits UITypeEditor
    End Class

    ''' <summary>
    ''' Combo of the site palette's colour names, here always GlobalColor1 to GlobalColor8. Choosing
    ''' an entry sets Couleur and raises SettingChanged; setting Couleur from code selects it
    ''' without raising it. Init fits the combo to the control.
    ''' </summary>
    Public Class UCLibColorCombo
        Inherits UserControl

        Private WithEvents m_combo As New ComboBox
        Private m_couleur As String
        Private m_loading As Boolean

        Public Event SettingChanged()

        Public Property CheckBoxTrans As Boolean
        Public Property HideTrans As Boolean
        Public Property NoPalette As Boolean
        Public Property LabelOffsetX As Integer

        Public Sub New()
            m_combo.DropDownStyle = ComboBoxStyle.DropDownList
            For i As Integer = 1 To 8
                m_combo.Items.Add("GlobalColor" & i)
            Next
            Controls.Add(m_combo)
        End Sub

        Public Property ComboOffsetX As Integer
            Get
                Return m_combo.Left
            End Get
            Set(ByVal value As Integer)
                m_combo.Left = value
            End Set
        End Property

        Public Property Couleur As String
            Get
                Return m_couleur
            End Get
            Set(ByVal value As String)
                m_couleur = value
                m_loading = True
                m_combo.SelectedItem = value
                m_loading = False
            End Set
        End Property

        Public Sub Init(ByVal kernel As Object)
            m_combo.Width = Math.Max(20, Width - m_combo.Left)
        End Sub

        Private Sub m_combo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles m_combo.SelectedIndexChanged
            If m_loading Then Return
            m_couleur = m_combo.SelectedItem
            RaiseEvent SettingChanged()
        End Sub
    End Class

    ''' <summary>Shows the name of the object that the tab edits.</summary>
    Public Class UCManageNameAndAlt
        Inherits UserControl

        Private m_name As New TextBox With {.ReadOnly = True, .Dock = DockStyle.Top}

        Public Sub New()
            Controls.Add(m_name)
        End Sub

        Public Sub Init(ByVal kernel As Object, ByVal obj As Object, ByVal kind As String)
            m_name.Text = obj.ObjectName
        End Sub
    End Class

    Public Class Util
        ''' <summary>Opens a colour dialog on initial; True with chosen set on OK, False on Cancel.</summary>
        Public Function ChooseColor(ByVal kernel As Object, ByVal owner As IWin32Window, ByVal initial As Color, ByRef chosen As Color) As Boolean
            Using dialog As New ColorDialog
                dialog.Color = initial
                If dialog.ShowDialog(owner) <> DialogResult.OK Then Return False
                chosen = dialog.Color
                Return True
            End Using
        End Function
    End Class

End Namespace
