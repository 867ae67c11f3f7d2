' Stand-in for the editor's kernel library (LMHypKernelWrp11): the site script, the branches, the
' objects and an undo list. What the real kernel redraws is written as a line on standard output.
Namespace LMHypKernelWrp11

    Public Class CLMBranch
        Public Property BranchName As String
    End Class

    Public Class CLMKernel
        Public Property LMScript As String = ""
        Public ReadOnly Property Branches As New List(Of CLMBranch)
        Public ReadOnly Property Objects As New Dictionary(Of String, Object)
        Public ReadOnly Property UndoList As New List(Of String)
        Public ReadOnly Property Reflected As New List(Of String)
        Public Property FloatingBoxsPlaced As Integer

        Public Sub PushUndoModifyObject(ByVal obj As Object, ByVal kind As Integer)
            AddUndo(obj.ObjectName)
        End Sub

        Public Sub PushUndoPropertyBoolean(ByVal objectname As String, ByVal propertyname As String, ByVal oldvalue As Boolean, ByVal flag As Boolean)
            AddUndo(objectname & "." & propertyname & "=" & oldvalue)
        End Sub

        Private Sub AddUndo(ByVal entry As String)
            UndoList.Add(entry)
            Console.WriteLine("undo: " & entry)
        End Sub

        Public Sub ReflectPropertyChange(ByVal objectname As String)
            Reflected.Add(objectname)
            Console.WriteLine("reflect: " & Objects(objectname).ToString())
        End Sub

        Public Sub PlaceFloatingBoxs()
            FloatingBoxsPlaced += 1
            Console.WriteLine("floating boxes placed")
        End Sub
    End Class

End Namespace
