' Stand-in for the editor's text-object library (LMHypTxtWRP11): a text object's state, its kernel
' and the events its links offer.
Imports LMHypKernelWrp11

Namespace LMHypTxtWRP11

    Public Class CLMTxt
        Private m_kernel As CLMKernel
        Private m_red, m_green, m_blue As Integer

        Public Property ObjectName As String
        Public Property BgColorStr As String = "GlobalColor1"
        Public Property marquee As Boolean
        Public Property hyperbold As Boolean
        Public Property hyperitalic As Boolean
        Public Property hyperunderline As Boolean
        Public Property autoheight As Boolean
        Public Property padding As Integer
        Public Property padding_left As Integer
        Public Property padding_top As Integer
        Public Property padding_right As Integer
        Public Property padding_bottom As Integer

        Public Sub New(ByVal kernel As CLMKernel, ByVal name As String)
            m_kernel = kernel
            ObjectName = name
            kernel.Objects(name) = Me
        End Sub

        Public Sub GetKernel(ByRef kernel As CLMKernel)
            kernel = m_kernel
        End Sub

        Public Sub GetHyperColor(ByRef red As Integer, ByRef green As Integer, ByRef blue As Integer)
            red = m_red
            green = m_green
            blue = m_blue
        End Sub

        Public Sub SetHyperColor(ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer)
            m_red = red
            m_green = green
            m_blue = blue
        End Sub

        Public Sub GetLinkEventsName(ByRef names() As String)
            names = New String() {"OnClick", "OnMouseEnter", "OnMouseLeave"}
        End Sub

        Public Sub GetLinkEventsDescription(ByRef descriptions() As String)
            descriptions = New String() {"The link is clicked", "The mouse enters the link", "The mouse leaves the link"}
        End Sub

        Public Overrides Function ToString() As String
            Return String.Format("{0} bold={1} italic={2} underline={3} marquee={4} color={5},{6},{7} background={8} autoheight={9}",
                                 ObjectName, hyperbold, hyperitalic, hyperunderline, marquee, m_red, m_green, m_blue, BgColorStr, autoheight)
        End Function
    End Class

End Namespace
