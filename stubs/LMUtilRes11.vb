' Stand-in for the editor's utility library (LMUtilRes11): a separator line, the walk over a
' tab's controls, a grid category named by its key and a Boolean converter.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace LMUtilRes11

    Public Class LMShadowLine
        Inherits Control

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, 0, Width, 0)
            e.Graphics.DrawLine(SystemPens.ControlLightLight, 0, 1, Width, 1)
        End Sub
    End Class

    Public Module LMControls
        Public Sub LMInitControls(ByVal controls As Control.ControlCollection)
            For Each child As Control In controls
                LMInitControls(child.Controls)
            Next
        End Sub
    End Module

    Public Class GlobalizedCategoryAttribute
        Inherits CategoryAttribute

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class TrueFalseConverter
        Inherits BooleanConverter
    End Class

End Namespace
