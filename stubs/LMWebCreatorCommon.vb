' Stand-in for the editor's common library (LMWebCreatorCommon): its mobile-context switch, which
' the editor sets and which is False until it does.
Namespace LMWebCreatorCommon.Context

    Public Class CoreCtx
        Public Shared Property IsMobile As Boolean
    End Class

End Namespace
