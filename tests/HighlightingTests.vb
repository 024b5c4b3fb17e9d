''' <summary>
''' Checks HighlightWholeText, which turns plain source into one RTF string, by searching that
''' string for colour-table switches rather than by reading colours from a control. Keywords are
''' rewritten to the keyword list's spelling and marked \cf3, _STA gets \cf5 and Zero \cf2, while a
''' plain name such as DEV0 gets no colour of its own. Comments take \cf4 over their whole span, a
''' block comment across a line break included, and keywords inside them keep that colour.
''' Backslashes and braces in the source are escaped, and Nothing in gives Nothing out.
''' </summary>
Public Class HighlightingTests

    <Fact>
    Public Sub KeywordsTakeTheListsSpellingAndColour()
        Ui.Run(Sub()
                   Ui.StartMain()
                   Dim rtf As String = HighlightWholeText("device (DEV0) { name (_sta, zero) }")
                   Assert.Contains("\cf3 Device\plain", rtf)
                   Assert.Contains("\cf3 Name\plain", rtf)
                   Assert.Contains("\cf5 _STA\plain", rtf)
                   Assert.Contains("\cf2 Zero\plain", rtf)
                   Assert.DoesNotContain("DEV0\plain", rtf)
               End Sub)
    End Sub

    <Fact>
    Public Sub CommentsAreGreenWithoutKeywordColours()
        Ui.Run(Sub()
                   Ui.StartMain()
                   Dim rtf As String = HighlightWholeText("Scope (A) // Device here" & vbCrLf & "/* Method" & vbCrLf & "Name */ Store")
                   Assert.Contains("\cf4 // Device here\plain", rtf)
                   Assert.Contains("\cf4 /* Method\par Name */\plain", rtf.Replace(vbCr, ""))
                   Assert.Contains("\cf3 Scope\plain", rtf)
                   Assert.Contains("\cf3 Store\plain", rtf)
               End Sub)
    End Sub

    <Fact>
    Public Sub BackslashesAndBracesAreEscaped()
        Ui.Run(Sub()
                   Ui.StartMain()
                   Dim rtf As String = HighlightWholeText("X (\_PR.CPU0) {}")
                   Assert.Contains("X (\\", rtf)
                   Assert.Contains(".CPU0) \{\}", rtf)
                   Assert.StartsWith("{\rtf1", rtf)
                   Assert.EndsWith("}", rtf)
                   Assert.Null(HighlightWholeText(Nothing))
               End Sub)
    End Sub

End Class
