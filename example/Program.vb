' The editor's part, which the plug-in leaves to its host: a kernel with two branches and a text
' object Text1, a window with the text tab and a property grid of the object. Usage:
'   Example [script-file] [--mobile]
' What the tab and the grid do to Text1 is written on standard output by the kernel stand-in.
Imports System.IO
Imports System.Windows.Forms
Imports LMHypKernelWrp11
Imports LMHypTxtWRP11
Imports LMWebCreatorCommon
Imports LMWebCreatorTxtRes11

Module Program
    Sub Main(ByVal args() As String)
        Context.CoreCtx.IsMobile = args.Contains("--mobile")
        Dim kernel As New CLMKernel
        Dim scriptFile As String = args.FirstOrDefault(Function(arg) arg <> "--mobile")
        If scriptFile IsNot Nothing Then kernel.LMScript = File.ReadAllText(scriptFile)
        kernel.Branches.Add(New CLMBranch With {.BranchName = "Main"})
        kernel.Branches.Add(New CLMBranch With {.BranchName = "Second"})
        Dim txt As New CLMTxt(kernel, "Text1")

        Dim window As New Form With {.Text = "Text1", .Width = 600, .Height = 340}
        Dim grid As New PropertyGrid With {.Dock = DockStyle.Fill}
        Dim tab As New TabTxt(txt, "en-US") With {.Dock = DockStyle.Left}
        window.Controls.Add(grid)
        window.Controls.Add(tab)
        tab.Init()

        Dim properties As New NETComClass
        properties.SetObject(txt)
        properties.Init(kernel, grid)
        grid.SelectedObject = properties
        Application.Run(window)
    End Sub
End Module
