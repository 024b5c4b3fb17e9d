Imports System.Text.RegularExpressions
Module mdlHighlighting

    ''' <summary>
    ''' Input equal to Nothing, which in VB includes "", is returned as given with no RTF header;
    ''' any other text comes back as a complete RTF document.
    ''' </summary>
    Public Function HighlightWholeText(ByVal strText As String) As String
        'http://www.codeproject.com/vb/net/Highlight_Keywords.asp

        Dim RTF_Float, RTF_First, RTF_Last As String 'Generic
        Dim Alternating_Color As Integer = 1
        Dim FontstyleAt, FontstyleSt As String

        ' Setting up:

        RTF_Float = "{\rtf1\ansi\ansicpg1252\deff0\deflang1031" _
                    & "{\fonttbl{\f0\fnil\fcharset0 Lucida Console;}}" & vbNewLine _
                    & "{\colortbl ;\red0\green0\blue0;\red255\green0\blue0;\red0\green0\blue255;\red0\green128\blue0;\red255\green165\blue0;}" 'Gleitback


        'Aufbau der Liste:
        ' ColorTable:
        'Case ColorTable = 1 -> Schwarz
        'Case ColorTable = 2 -> Rot
        'Case ColorTable = 3 -> Blau
        'Case ColorTable = 4  -> Grün (Kommentare)
        'Case ColorTable = 5  -> Orange

        ' \cf1 sets black again after a keyword: Mono's \plain leaves the colour as it was.
        RTF_First = "\plain\f2\fs20\cf1 " 'Behandelte Wörter

        FontstyleSt = "\deflang1031\pard"

        FontstyleAt = "}"

        HighlightWholeText = strText

        RTF_Last = "\par "

        'Algorithmus zum Syntaxhighlighting:
        'First - Schlüsselwörter
        'Second - Kommentare

        If Not (HighlightWholeText = Nothing) Then
            ' Backslashes are doubled first so that literal ones in the source stay text, while
            ' the control words inserted afterwards keep their single backslash.
            HighlightWholeText = HighlightWholeText.Replace("\", "\\")
            'Anzahl der Einträge in der KeyWordList ermitteln und das so oft ausführen.
            'Arrayeinträge basieren auf 0.
            For keywordIndex = 0 To frmMain.KeyWordlist.Length - 1

                ' Any colour other than red, blue or orange, green included, maps to index 1,
                ' which is black.
                Select Case frmMain.KeyWordlist(keywordIndex).Color
                    Case Color.Red
                        Alternating_Color = 2
                    Case Color.Blue
                        Alternating_Color = 3
                    Case Color.Orange
                        Alternating_Color = 5
                    Case Else
                        Alternating_Color = 1
                End Select

                ' Each match becomes RTF_First, then \cfN, then the keyword as spelled in the
                ' list, then RTF_First again. Matching ignores case, so the text's own casing is
                ' replaced by the list's spelling, and the trailing RTF_First switches back to
                ' black.
                HighlightWholeText = ReplacePlus(HighlightWholeText, frmMain.KeyWordlist(keywordIndex).Keyword, RTF_First _
                                                 & "\cf" & Alternating_Color & " " & _
                                                 frmMain.KeyWordlist(keywordIndex).Keyword _
                                                     & RTF_First, True, True)

            Next

            Dim Kommentar1_Start, Kommentar1_Stopp As Integer 'Kommentare mit '/' gekennzeichnet

            Kommentar1_Start = 0
            Kommentar1_Stopp = 0
            ' Scans every "//" up to the last one, and each comment runs to the next vbNewLine;
            ' that still marks line ends here because \par is only substituted later.
            If HighlightWholeText.LastIndexOf("//") >= 0 Then
                Do Until Kommentar1_Start > HighlightWholeText.LastIndexOf("//")
                    Kommentar1_Start = HighlightWholeText.IndexOf("//", Kommentar1_Start)
                    Kommentar1_Stopp = HighlightWholeText.IndexOf(vbNewLine, Kommentar1_Start)
                    ' A comment on the last line with no trailing newline runs to the end of the
                    ' text.
                    If Kommentar1_Stopp < 0 Then Kommentar1_Stopp = HighlightWholeText.Length

                    If Kommentar1_Start < Kommentar1_Stopp Then

                        ' Removing "RTF_First\cfN " and then any remaining RTF_First undoes the
                        ' keyword wrapping, so keywords inside the comment lose their colour and
                        ' the whole span shows in \cf4.
                        HighlightWholeText = HighlightWholeText.Substring(0, Kommentar1_Start) _
                                             & RTF_First _
                                             & "\cf4 " _
                                             & HighlightWholeText.Substring(Kommentar1_Start, Kommentar1_Stopp - Kommentar1_Start). _
                                             Replace(RTF_First & "\cf2 ", "").Replace(RTF_First & "\cf3 ", ""). _
                                             Replace(RTF_First & "\cf5 ", "").Replace(RTF_First & "\cf1 ", ""). _
                                             Replace(RTF_First, "") & _
                                             RTF_First _
                                             & HighlightWholeText.Substring(Kommentar1_Stopp, HighlightWholeText.Length - Kommentar1_Stopp)
                        ' 26 is the 19 characters of RTF_First plus the 5 of "\cf4 " plus 2, so
                        ' the scan resumes just past this "//" at its new position.
                        Kommentar1_Start += 26
                    End If

                Loop
            End If

            Dim Kommentar2_Start, Kommentar2_Stopp As Integer 'Kommentare mit '/* und */' gekennzeichnet

            Kommentar2_Start = 0
            Kommentar2_Stopp = 0

            If HighlightWholeText.LastIndexOf("/*") >= 0 And HighlightWholeText.LastIndexOf("*/") >= 0 Then
                Do Until Kommentar2_Start > HighlightWholeText.LastIndexOf("/*")
                    Kommentar2_Start = HighlightWholeText.IndexOf("/*", Kommentar2_Start)
                    Kommentar2_Stopp = HighlightWholeText.IndexOf("*/", Kommentar2_Start)
                    If Kommentar2_Stopp < 0 Then Exit Do
                    If Kommentar2_Start < Kommentar2_Stopp Then
                        HighlightWholeText = HighlightWholeText.Substring(0, Kommentar2_Start) _
                                             & RTF_First _
                                             & "\cf4 " _
                                             & HighlightWholeText.Substring(Kommentar2_Start, Kommentar2_Stopp - (Kommentar2_Start - 2)). _
                                             Replace(RTF_First & "\cf2 ", ""). _
                                             Replace(RTF_First & "\cf3 ", ""). _
                                             Replace(RTF_First & "\cf5 ", "").Replace(RTF_First & "\cf1 ", ""). _
                                             Replace(RTF_First, "") & _
                                             RTF_First _
                                             & HighlightWholeText.Substring(Kommentar2_Stopp + 2, HighlightWholeText.Length - (Kommentar2_Stopp + 2))
                        Kommentar2_Start += 26
                    End If

                Loop

            End If

            'Das ist die eigentlich essentielle Sache:
            HighlightWholeText = HighlightWholeText.Replace(Environment.NewLine, "\par ")

            ' Braces are escaped after all markup has been inserted, which adds none, and before
            ' the header is prepended, so the header's own groups stay intact.
            HighlightWholeText = HighlightWholeText.Replace("{", "\{")
            HighlightWholeText = HighlightWholeText.Replace("}", "\}")
            ' Characters beyond ASCII (the umlauts of German comments) go in as \uN escapes, which
            ' every RTF reader takes; Mono turns raw ones into "?".
            HighlightWholeText = Regex.Replace(HighlightWholeText, "[^\x00-\x7F]", Function(m As Match) "\u" & AscW(m.Value) & "?")


            'Ende des Syntaxhighlighting.
            HighlightWholeText = RTF_Float _
                                 & FontstyleSt _
                                 & RTF_First _
                                 & HighlightWholeText _
                                 & FontstyleAt

            'neue für das Control valide RTF Version zurückgeben
        End If
    End Function

    ''' <summary>
    ''' Replaces every regex match of oldChar with newChar. oldChar is used as a pattern as given,
    ''' so regex metacharacters in a keyword keep their regex meaning.
    ''' </summary>
    Private Function ReplacePlus(Text As String, oldChar As String _
                         , newChar As String, _
                         Optional ByVal bIgnoreCase As Boolean = True, _
                         Optional ByVal bReplaceOnlyWholeWords As Boolean = False) As String

        Dim s As String = ""
        ' \b on both sides limits matches to whole words, so "for" is not matched inside "format".
        If bReplaceOnlyWholeWords Then s = "\b"

        If bIgnoreCase Then
            Dim regf = New Regex(s & oldChar & s, RegexOptions.IgnoreCase Or RegexOptions.Multiline)
            Return regf.Replace(Text, newChar)

        End If

        Dim reg = New Regex(s & oldChar & s, RegexOptions.Multiline)
        Return reg.Replace(Text, newChar)

    End Function

End Module
