' Turns a free-text label into display lines. It splits the text on spaces, uppercases the first
' letter of each word and follows each word with one space, so runs of spaces collapse. Text of up
' to 30 characters comes back as a single line. Longer text is read in 30-character windows. Each
' word goes to the window where its closing space, or the end of the text, falls, so a word is
' never split across lines. The lines are joined with vbCrLf.
Namespace Common
Public Class mainFunctions

    ''' <summary>
    ''' VB string comparison treats Nothing as empty, so both Nothing and "" fall through to the
    ''' final Return and give "". Only the first letter of each word changes and the rest keeps its
    ''' case, so "hot CHIPS" becomes "Hot CHIPS ".
    ''' </summary>
    Public Shared Function shrinkLabel(ByVal initialText As String) As String
        Dim wholeText As String = ""
        If initialText <> "" Then
            ' Longer text is read in seven fixed windows of 30 characters, at indexes 0-29, 30-59
            ' and so on up to 180-209. Characters from index 210 on are never read, and a word
            ' still open at index 209 is not added.
            If initialText.Length > 30 Then
                Dim line1 As String = ""
                Dim line As String = ""
                ' No end-of-text check is needed in this loop, because this branch only runs for
                ' more than 30 characters, so index 29 always exists. The word in progress at
                ' index 29 stays in line, and the next loop finishes it, which is why line is
                ' never reset between loops.
                For i As Integer = 0 To 29
                    If initialText.Substring(i, 1) = " " Then
                        If Trim(line) <> "" Then
                            ' Rebuilds the word with its first character uppercased and adds the
                            ' single separating space. This only runs when a space closes a
                            ' non-empty word, so leading and repeated spaces add nothing.
                            line1 += UCase(line.Substring(0, 1)) & line.Substring(1, line.Length - 1) & " "
                        End If
                        line = ""
                    Else
                        line += initialText.Substring(i, 1)
                    End If
                Next

                ' Example: "chicken schnitzel with chips and gravy extra" is 44 characters. "and"
                ' spans indexes 29 to 31, so line1 is "Chicken Schnitzel With Chips " and line2 is
                ' "And Gravy Extra ".
                Dim line2 As String = ""
                For i As Integer = 30 To 59
                    ' Each later window stops once the index passes the end of the text, so
                    ' windows after the text has ended add nothing.
                    If i > initialText.Length - 1 Then Exit For
                    If initialText.Substring(i, 1) = " " Then
                        If Trim(line) <> "" Then
                            line2 += UCase(line.Substring(0, 1)) & line.Substring(1, line.Length - 1) & " "
                        End If
                        line = ""
                    Else
                        line += initialText.Substring(i, 1)
                    End If
                    ' On the last character, the open word is flushed, because no closing space
                    ' will follow it. If the last character is itself a space, line is already
                    ' empty here and nothing more is added.
                    If i = initialText.Length - 1 Then
                        If Trim(line) <> "" Then
                            line2 += UCase(line.Substring(0, 1)) & line.Substring(1, line.Length - 1) & " "
                        End If
                        Exit For
                    End If
                Next

                Dim line3 As String = ""
                For i As Integer = 60 To 89
                    If i > initialText.Length - 1 Then Exit For
                    If initialText.Substring(i, 1) = " " Then
                        If Trim(line) <> "" Then
                            line3 += UCase(line.Substring(0, 1)) & line.Substring(1, line.Length - 1) & " "
                        End If
                        line = ""
                    Else
                        line += initialText.Substring(i, 1)
                    End If
                    If i = initialText.Length - 1 Then
                        If Trim(line) <> "" Then
                            line3 += UCase(line.Substring(0, 1)) & line.Substring(1, line.Length - 1) & " "
                        End If
                        Exit For
                    End If
                Next

                Dim line4 As String = ""
                For i As Integer = 90 To 119
                    If i > initialText.Length - 1 Then Exit For
                    If initialText.Substring(i, 1) = " " Then
                        If Trim(line) <> "" Then
                            line4 += UCase(line.Substring(0, 1)) & line.Substring(1, line.Length - 1) & " "
                        End If
                        line = ""
                    Else
                        line += initialText.Substring(i, 1)
                    End If
                    If i = initialText.Length - 1 Then
                        If Trim(line) <> "" Then
                            line4 += UCase(line.Substring(0, 1)) & line.Substring(1, line.Length - 1) & " "
                        End If
                        Exit For
                    End If
                Next

                Dim line5 As String = ""
                For i As Integer = 120 To 149
                    If i > initialText.Length - 1 Then Exit For
                    If initialText.Substring(i, 1) = " " Then
                        If Trim(line) <> "" Then
                            line5 += UCase(line.Substring(0, 1)) & line.Substring(1, line.Length - 1) & " "
                        End If
                        line = ""
                    Else
                        line += initialText.Substring(i, 1)
                    End If
                    If i = initialText.Length - 1 Then
                        If Trim(line) <> "" Then
                            line5 += UCase(line.Substring(0, 1)) & line.Substring(1, line.Length - 1) & " "
                        End If
                        Exit For
                    End If
                Next

                Dim line6 As String = ""
                For i As Integer = 150 To 179
                    If i > initialText.Length - 1 Then Exit For
                    If initialText.Substring(i, 1) = " " Then
                        If Trim(line) <> "" Then
                            line6 += UCase(line.Substring(0, 1)) & line.Substring(1, line.Length - 1) & " "
                        End If
                        line = ""
                    Else
                        line += initialText.Substring(i, 1)
                    End If
                    If i = initialText.Length - 1 Then
                        If Trim(line) <> "" Then
                            line6 += UCase(line.Substring(0, 1)) & line.Substring(1, line.Length - 1) & " "
                        End If
                        Exit For
                    End If
                Next

                Dim line7 As String = ""
                For i As Integer = 180 To 209
                    If i > initialText.Length - 1 Then Exit For
                    If initialText.Substring(i, 1) = " " Then
                        If Trim(line) <> "" Then
                            line7 += UCase(line.Substring(0, 1)) & line.Substring(1, line.Length - 1) & " "
                        End If
                        line = ""
                    Else
                        line += initialText.Substring(i, 1)
                    End If
                    If i = initialText.Length - 1 Then
                        If Trim(line) <> "" Then
                            line7 += UCase(line.Substring(0, 1)) & line.Substring(1, line.Length - 1) & " "
                        End If
                        Exit For
                    End If
                Next

                ' line1 is used even when it is empty, so text whose first 30 characters hold no
                ' space starts with a line break. Later lines are added only when non-empty, so a
                ' window taken up entirely by one long word produces no blank line.
                wholeText = line1
                If line2.Length > 0 Then
                    wholeText += vbCrLf & line2
                End If
                If line3.Length > 0 Then
                    wholeText += vbCrLf & line3
                End If
                If line4.Length > 0 Then
                    wholeText += vbCrLf & line4
                End If
                If line5.Length > 0 Then
                    wholeText += vbCrLf & line5
                End If
                If line6.Length > 0 Then
                    wholeText += vbCrLf & line6
                End If
                If line7.Length > 0 Then
                    wholeText += vbCrLf & line7
                End If
            Else
                Dim wholeTextFixed As String = ""
                Dim line As String = ""
                ' Same word pass over the whole text, with the last-index check flushing the final
                ' word. For example, "  fish  cakes" gives "Fish Cakes ".
                For i As Integer = 0 To initialText.Length - 1
                    If initialText.Substring(i, 1) = " " Then
                        If Trim(line) <> "" Then
                            wholeTextFixed += UCase(line.Substring(0, 1)) & line.Substring(1, line.Length - 1) & " "
                        End If
                        line = ""
                    Else
                        line += initialText.Substring(i, 1)
                    End If
                    If i = initialText.Length - 1 Then
                        If Trim(line) <> "" Then
                            wholeTextFixed += UCase(line.Substring(0, 1)) & line.Substring(1, line.Length - 1) & " "
                        End If
                        Exit For
                    End If
                Next
                Return wholeTextFixed
            End If
        End If
        Return wholeText
    End Function

End Class
End Namespace
