' COM-visible property-grid object that edits one page object through its base class. Init must
' run after the base Init has filled m_Links, because it swaps each plain link for a CLinkTxt that
' points back here. The overrides region mostly passes through to the base. It hides the
' single-link ToolTip, RollOver and Event_Action from the grid and shows the Links collection.
' AutoHeight records an undo entry before it changes the object, then refreshes the grid and the
' layout.
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports LMWebCreatorKernelRes11
Imports LMUtilRes11
Imports LMWebCreatorCommon

''' <summary>
''' The three GUIDs are the class, interface and event IDs that COM registration uses for this type.
''' </summary>
<ComClass("54B203D0-C945-47DE-BE3B-2954DABD1597", "D7CAB1D0-8D8C-466E-8FED-657C3A61CA51", "964E2693-5540-4A11-A0CB-E5B8270DA66F")> _
Public Class NETComClass
    Inherits LMWebCreatorKernelRes11.ClassBasePropertiesObject
    ''' <summary>
    ''' Always returns True, because the object is only handed to the base setter.
    ''' </summary>
    Public Function SetObject(ByRef obj As Object) As Boolean

        MyBase.SetObjectBase(obj)
        Return True

    End Function


    Public Overrides Sub Init(ByVal _kernel As Object, ByVal _propertygrid As PropertyGrid)

        MyBase.Init(_kernel, _propertygrid)
        Dim i
        For i = 0 To Me.m_Links.Count - 1
            Dim cLink As New CLinkTxt
            Dim link As CLink
            link = Me.m_Links(i)
            ' The back-reference lets the new link reach this object. Only branch, object and
            ' kernel are copied from the old link, which is then replaced in the same slot.
            cLink.m_netobject = Me
            cLink.branch = link.branch
            cLink.Objet = link.Objet
            cLink.Kernel = link.Kernel
            Me.m_Links(i) = cLink
        Next i

    End Sub

    Public Overrides Function getExcludedProperties() As List(Of String)
        Dim list As List(Of String) = MyBase.getExcludedProperties()
        ' AutoHeight stays hidden from the grid unless the context is mobile.
        If Not Context.CoreCtx.IsMobile Then
            list.Add("AutoHeight")
        End If
        Return list
    End Function

#Region "override"

    Public Overrides Property Padding() As Integer
        Get
            Return MyBase.Padding
        End Get
        Set(ByVal Value As Integer)
            MyBase.Padding = Value
        End Set
    End Property

    Public Overrides Property Padding_Left() As Integer
        Get
            Return MyBase.Padding_Left
        End Get
        Set(ByVal Value As Integer)
            MyBase.Padding_Left = Value
        End Set
    End Property

    Public Overrides Property Padding_Top() As Integer
        Get
            Return MyBase.Padding_Top
        End Get
        Set(ByVal Value As Integer)
            MyBase.Padding_Top = Value
        End Set
    End Property

    Public Overrides Property Padding_Right() As Integer
        Get
            Return MyBase.Padding_Right
        End Get
        Set(ByVal Value As Integer)
            MyBase.Padding_Right = Value
        End Set
    End Property

    Public Overrides Property Padding_Bottom() As Integer
        Get
            Return MyBase.Padding_Bottom
        End Get
        Set(ByVal Value As Integer)
            MyBase.Padding_Bottom = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Link() As CLink
        Get
            Return MyBase.Link
        End Get
    End Property
    <System.ComponentModel.Browsable(True)> _
        Public ReadOnly Property Links() As CLinkCollection
        Get
            Return Me.m_Links
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Shadows ReadOnly Property ToolTip() As String
        Get
            Return MyBase.ToolTip
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
  Public Shadows ReadOnly Property RollOver() As String
        Get
            Return MyBase.RollOver
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
Public Shadows ReadOnly Property Event_Action() As String
        Get
            Return MyBase.Event_Action
        End Get
    End Property
#End Region

#Region "image"


    <GlobalizedCategoryAttribute("CAT_DIMENSIONS"), _
    System.ComponentModel.TypeConverter(GetType(TrueFalseConverter))> _
    Property AutoHeight() As Boolean
        Get
            Return Me.m_object.autoheight
        End Get
        Set(ByVal Value As Boolean)
            Dim objectname As String
            objectname = Me.m_object.objectname
            ' The undo entry holds the value from before the assignment. If the assignment,
            ' refresh or layout throws, the exception is dropped and that entry remains.
            Me.m_kernel.PushUndoPropertyBoolean(objectname, "autoheight", Me.m_object.autoheight, True)
            Try
                Me.m_object.autoheight = Value
                ' The grid refresh and the floating-box placement run after the assignment, so
                ' both use the new setting.
                Me.m_propertygrid.Refresh()
                Me.m_kernel.PlaceFloatingBoxs()
            Catch ex As Exception
            End Try
        End Set
    End Property

#End Region

End Class
