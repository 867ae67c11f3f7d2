' Stand-in for the editor's script parser (LMScriptParserPrj11). The script form it reads:
'   function Text1_Main_OnMouseEnter() { RollOver("Img1"); RollOver("Img2"); }
' Each RollOver("name") call in the body of the named function rolls over the object "name".
Imports System.Text.RegularExpressions

Namespace LMScriptParserPrj11

    Public Class CLMScriptParser10
        Public Sub GetRollOverObjectsInFunction(ByVal script As String, ByVal functionName As String, ByRef objects() As String)
            Dim header As Match = Regex.Match(script, "\bfunction\s+" & Regex.Escape(functionName) & "\s*\([^)]*\)\s*\{")
            If Not header.Success Then Return
            Dim start As Integer = header.Index + header.Length
            Dim finish As Integer = start
            Dim depth As Integer = 1
            While finish < script.Length
                If script(finish) = "{"c Then depth += 1
                If script(finish) = "}"c Then depth -= 1
                If depth = 0 Then Exit While
                finish += 1
            End While
            Dim found As New List(Of String)
            For Each rollover As Match In Regex.Matches(script.Substring(start, finish - start), "\bRollOver\s*\(\s*""([^""]*)""\s*\)")
                found.Add(rollover.Groups(1).Value)
            Next
            If found.Count > 0 Then objects = found.ToArray()
        End Sub
    End Class

End Namespace
