''' <summary>
''' Splits one line of an equipment file into arguments separated by spaces or tabs. Text in square
''' brackets counts as one argument, keeping its spaces and dropping the brackets. A caller sets
''' zeile, then calls isComment or extractArg; each call rescans zeile from the start and keeps no
''' other state.
''' </summary>
Public Class Class_LineParser
    Public zeile As String

    ''' <summary>
    ''' Skips leading spaces only, not tabs, then tests for #. An empty line matches no branch and
    ''' so returns the Boolean default, False.
    ''' </summary>
    Public Function isComment() As Boolean
        Dim pos As Integer = 1
        Do While (Mid(zeile, pos, 1) = " ") And pos < Len(zeile)
            pos += 1
        Loop
        If pos <= Len(zeile) Then
            If Mid(zeile, pos, 1) = "#" Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Arguments are numbered from 1; 0 returns the whole line, as does any comment line. For
    ''' "MODEL [Big Scope 8]", argument 1 is "MODEL" and argument 2 is "Big Scope 8".
    ''' </summary>
    Public Function extractArg(ByVal welchesArg As Integer) As String
        Dim result As String = ""
        Dim pos As Integer = 0
        Dim currentchar As String = ""
        Dim currentArg As Integer = 0
        Dim enclosure As String = "["

        If isComment() = False Then
            'Kommentar beachten!!!
            If welchesArg = 0 Then
                Return zeile
            Else
                pos = 1
                Do While pos <= Len(zeile)
                    currentchar = Mid(zeile, pos, 1)
                    If currentchar = "[" Then
                        enclosure = "]"
                    ElseIf currentchar = "]" Then
                        enclosure = "["
                        currentArg += 1
                        If welchesArg = currentArg Then
                            Exit Do
                        Else
                            result = ""
                        End If
                    Else
                        If (currentchar = " " Or currentchar = vbTab) _
                                And enclosure = "[" And result = "" Then
                            'throw away
                        ElseIf (currentchar = " " Or currentchar = vbTab) _
                               And enclosure = "[" And result <> "" Then
                            currentArg += 1
                            If welchesArg = currentArg Then
                                Exit Do
                            Else
                                result = ""
                            End If
                        Else
                            result = result & currentchar
                        End If
                    End If
                    pos += 1
                Loop
                ' The last token has no terminator, so it counts as argument currentArg + 1, and
                ' asking beyond that gives "". With "A B", argument 2 is "B" and argument 3 is
                ' empty.
                If welchesArg >= (currentArg + 2) Then
                    Return ""
                End If
                If result <> "" AndAlso Mid(result, Len(result), 1) = vbCr Then
                    result = Left(result, Len(result) - 1)
                End If
                Return result
            End If
        Else
            Return zeile
        End If
    End Function

End Class
