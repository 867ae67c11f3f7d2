Imports System.Windows.Forms
Imports LMHypKernelWrp11
Imports LMHypTxtWRP11
Imports LMWebCreatorCommon
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The editor's part, as the example does it: a kernel with the branches Main and Second, a text
''' object Text1 and a window for the plug-in's controls, on the desktop unless a test says so.
''' </summary>
Public MustInherit Class EditorHost
    Implements IDisposable

    Protected ReadOnly kernel As New CLMKernel
    Protected ReadOnly txt As CLMTxt
    Protected ReadOnly window As New Form

    Protected Sub New()
        Context.CoreCtx.IsMobile = False
        kernel.Branches.Add(New CLMBranch With {.BranchName = "Main"})
        kernel.Branches.Add(New CLMBranch With {.BranchName = "Second"})
        txt = New CLMTxt(kernel, "Text1")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        window.Dispose()
        Context.CoreCtx.IsMobile = False
    End Sub
End Class
