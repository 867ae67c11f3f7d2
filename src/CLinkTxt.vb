' Link type that lets the property grid show rollover and event data for each link of a page
' object. RollOver is rebuilt on every read: the script parser lists the objects touched by this
' object's OnMouseEnter handler for the link's branch. Event names and descriptions come from the
' object the link belongs to.
Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports LMWebCreatorKernelRes11
Imports LMScriptParserPrj11
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports LMHypKernelWrp11
Public Class CLinkTxt
    Inherits LMWebCreatorKernelRes11.CLink
    Dim m_scriptparser As CLMScriptParser10 = New CLMScriptParser10()
    <System.ComponentModel.TypeConverter(GetType(StringComboNoEditableConverter))> _
   <System.ComponentModel.Editor(GetType(CEventActionEditor), GetType(UITypeEditor))> _
   Public Overloads Property Event_Action() As String
        Get
            Return ""
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    <System.ComponentModel.TypeConverter(GetType(StringComboNoEditableConverter))> _
  <System.ComponentModel.Editor(GetType(CRollOverEditor), GetType(UITypeEditor))> _
  Public Overloads Property RollOver() As String
        Get
            Dim listofscript() As String, function_name, script
            Dim i

            ' The handler name is object_branch_OnMouseEnter. For example, object Btn on branch
            ' Main gives Btn_Main_OnMouseEnter.
            function_name = Me.m_object.objectname & "_" & Me.m_branch.BranchName & "_" & "OnMouseEnter"
            Me.m_scriptparser.GetRollOverObjectsInFunction(Me.m_kernel.LMScript, function_name, listofscript)

            script = ""
            ' A list left as Nothing gives an empty string, and a list {A, B} joins to A,B.
            If Not listofscript Is Nothing Then
                For i = 0 To UBound(listofscript)
                    If i <> 0 Then
                        script = script & ","
                    End If

                    script = script & listofscript(i)
                Next i
            End If


            Return script
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Overrides Sub GetEventsName(ByRef EventsName() As String)

        Me.Objet().GetLinkEventsName(EventsName)

    End Sub

    Public Overrides Sub GetEventsDescription(ByRef EventsDescription() As String)

        Me.Objet().GetLinkEventsDescription(EventsDescription)

    End Sub

End Class
