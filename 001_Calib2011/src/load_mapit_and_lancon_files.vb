' Loads startup settings from text files under app_path\TELUM_SYS into shared module-level arrays
' and flags. One routine reads mapit.txt as "label: value" lines into Boolean highlight switches;
' the other three read comma-separated numeric tables into residential, commercial and industrial.
' Each routine opens its file, buffers every line into a local array, closes the file, and only
' then parses. Any runtime error jumps to a shared-style handler that shows a message and returns,
' leaving whatever was already assigned in place.
Option Strict Off
Option Explicit On
Module load_mapit_and_lancon_files
    ''' <summary>
    ''' Lines are stored from index 1, so StringIn holds at most 100 lines; a 101st line raises an
    ''' out-of-range error that ends in the handler.
    ''' </summary>
    Public Sub load_mapit_text()
        Dim f As Integer
        Dim i, j As Integer
        Dim Length, Index As Integer
        Dim StringIn(100), temp(100) As String

        i = 1
        On Error GoTo ErrorHandler

        f = FreeFile()
        FileOpen(f, app_path & "\TELUM_SYS\mapit.txt", OpenMode.Input)

        Do While Not EOF(f)
            StringIn(i) = LineInput(f)
            i = i + 1
        Loop
        FileClose(f)
        For j = 1 To i
            Length = Len(StringIn(j))
            ' When a line has no colon, InStr returns 0 and Mid starts at 1, so the whole trimmed
            ' line becomes the value; "Use map: True" yields "True".
            Index = InStr(StringIn(j), ":")
            temp(j) = Trim(Mid(StringIn(j), Index + 1, Length))
        Next j

        ' Only the exact, case-sensitive text "True" sets a flag, so missing lines or any other
        ' text give False. Odd lines fill index 1 and even lines fill index 0 of each pair.
        If temp(1) = "True" Then
            usingMapit(1) = True
        Else
            usingMapit(1) = False
        End If

        If temp(2) = "True" Then
            usingMapit(0) = True
        Else
            usingMapit(0) = False
        End If

        If temp(3) = "True" Then
            hiliteLargestZone(1) = True
        Else
            hiliteLargestZone(1) = False
        End If

        If temp(4) = "True" Then
            hiliteLargestZone(0) = True
        Else
            hiliteLargestZone(0) = False
        End If

        If temp(5) = "True" Then
            hiliteTotalEmp(1) = True
        Else
            hiliteTotalEmp(1) = False
        End If

        If temp(6) = "True" Then
            hiliteTotalEmp(0) = True
        Else
            hiliteTotalEmp(0) = False
        End If

        If temp(7) = "True" Then
            hiliteTotalHH(1) = True
        Else
            hiliteTotalHH(1) = False
        End If

        If temp(8) = "True" Then
            hiliteTotalHH(0) = True
        Else
            hiliteTotalHH(0) = False
        End If

        ' boolMapItTxt ends True only when hiliteLargestZone(1), hiliteTotalEmp(1) and
        ' hiliteTotalHH(1) are all True; any False among them sets it False and returns.
        If hiliteLargestZone(1) = True Then
            boolMapItTxt = True
            If hiliteLargestZone(1) = True Then
                boolMapItTxt = True
                If hiliteTotalEmp(1) = True Then
                    boolMapItTxt = True
                    If hiliteTotalHH(1) = True Then
                        boolMapItTxt = True
                    Else
                        boolMapItTxt = False
                        Exit Sub
                    End If
                Else
                    boolMapItTxt = False
                    Exit Sub
                End If
            Else
                boolMapItTxt = False
                Exit Sub
            End If
        Else
            boolMapItTxt = False
            Exit Sub
        End If

        Exit Sub
' Reached for any runtime error, such as a missing file; flags assigned before the error keep
' their new values.
ErrorHandler:
        MsgBox("TELUM experienced an error. Please exit and restart TELUM.", 0 + 0, "TELUM")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Each line holds three comma-separated fields that fill columns 1 to 3 of the row of
    ''' residential numbered like the line. Up to 801 lines fit in X.
    ''' </summary>
    Public Sub load_lancon_residential()
        Dim ff As Integer
        Dim Index As Integer
        Dim Length As Integer
        Dim i As Integer
        Dim e As Integer
        Dim F, W, M As String

        Dim X(801) As String


        e = 1
        On Error GoTo ErrorHandler
        ff = FreeFile()
        FileOpen(ff, app_path & "\TELUM_SYS\residential.txt", OpenMode.Input)

        Do While Not EOF(ff)
            X(e) = LineInput(ff)
            e = e + 1
        Loop

        FileClose(ff)

        For i = 1 To e - 1
            Length = Len(X(i))
            ' The first empty line stops parsing, so later rows of residential keep their previous
            ' values.
            If Length = 0 Then Exit Sub
            Index = InStr(X(i), ",")
            ' A line without a comma makes Index 0, and Mid with length -1 raises an error that
            ' goes to the handler.
            residential(i, 1) = Val(Trim(Mid(X(i), 1, Index - 1)))
            M = Trim(Mid(X(i), Index + 1, Length))
            Length = Len(M)
            Index = InStr(M, ",")
            F = Trim(Mid(M, 1, Index - 1))

            ' For "12, 2.5E-02, 300", M is "2.5E-02, 300" and Index is 8, so F is "2.5E-02" and W
            ' = Mid(F, 4, 7) = "E-02", its last four characters.
            W = Mid(F, Math.Max(1, Index - 4), Index - 1)

            If W = "E-02" Then
                ' The mantissa is the text before the four-character suffix, so "2.5" times 0.01
                ' stores 0.025. Other suffixes or plain numbers go to Val(F) unscaled.
                residential(i, 2) = Val(Trim(Mid(F, 1, Index - 5))) * (0.01)
            ElseIf W = "E-03" Then
                residential(i, 2) = Val(Trim(Mid(F, 1, Index - 5))) * (0.001)
            ElseIf W = "E-04" Then
                residential(i, 2) = Val(Trim(Mid(F, 1, Index - 5))) * (0.0001)
            Else
                residential(i, 2) = Val(F)
            End If

            ' Length is the length of M, so Mid takes everything after the second comma; " 300"
            ' trims to 300.
            residential(i, 3) = Val(Trim(Mid(M, Index + 1, Length)))
        Next i

        Exit Sub
ErrorHandler:
        MsgBox("TELUM experienced an error. Please exit and restart TELUM.", 0 + 0, "TELUM")
        Exit Sub
    End Sub
    ''' <summary>
    ''' Same three-field layout and parsing as the residential loader, writing to commercial; here F
    ''' is the remainder after the first comma and M the middle field.
    ''' </summary>
    Public Sub load_lancon_commercial()
        Dim ff As Integer
        Dim Index As Integer
        Dim Length As Integer
        Dim i As Integer
        Dim e As Integer
        Dim M, W, F As String


        Dim X(801) As String

        ff = FreeFile()
        On Error GoTo ErrorHandler

        FileOpen(ff, app_path & "\TELUM_SYS\commercial.txt", OpenMode.Input)
        e = 1

        Do While Not EOF(ff)
            X(e) = LineInput(ff)
            e = e + 1
        Loop

        FileClose(ff)

        For i = 1 To e - 1
            Length = Len(X(i))
            ' An empty line ends the load early, leaving later rows of commercial unchanged.
            If Length = 0 Then Exit Sub
            Index = InStr(X(i), ",")
            commercial(i, 1) = Val(Trim(Mid(X(i), 1, Index - 1)))
            F = Trim(Mid(X(i), Index + 1, Length))
            Length = Len(F)
            Index = InStr(F, ",")
            M = Trim(Mid(F, 1, Index - 1))

            ' For example, M = "1.5E-03,20" gives Index 8 and W = "E-03", so 1.5 * 0.001 = 0.0015
            ' is stored. A middle field under four characters is read from its first character.
            W = Mid(M, Math.Max(1, Index - 4), Index - 1)

            If W = "E-02" Then
                commercial(i, 2) = Val(Trim(Mid(M, 1, Index - 5))) * (0.01)
            ElseIf W = "E-03" Then
                commercial(i, 2) = Val(Trim(Mid(M, 1, Index - 5))) * (0.001)
            ElseIf W = "E-04" Then
                commercial(i, 2) = Val(Trim(Mid(M, 1, Index - 5))) * (0.0001)
            Else
                commercial(i, 2) = Val(M)
            End If


            commercial(i, 3) = Val(Trim(Mid(F, Index + 1, Length)))
        Next i

        Exit Sub
ErrorHandler:
        MsgBox("TELUM experienced an error. Please exit and restart TELUM.", 0 + 0, "TELUM")
        Exit Sub
    End Sub
    ''' <summary>
    ''' Same parsing as the commercial loader, filling industrial from industrial.txt.
    ''' </summary>
    Public Sub load_lancon_industrial()
        Dim ff As Integer
        Dim Index As Integer
        Dim Length As Integer
        Dim i As Integer
        Dim e As Integer
        Dim M, W, F As String


        Dim X(801) As String

        ff = FreeFile()
        e = 1
        On Error GoTo ErrorHandler

        FileOpen(ff, app_path & "\TELUM_SYS\industrial.txt", OpenMode.Input)

        Do While Not EOF(ff)
            X(e) = LineInput(ff)
            e = e + 1
        Loop

        FileClose(ff)

        For i = 1 To e - 1
            Length = Len(X(i))
            If Length = 0 Then Exit Sub
            Index = InStr(X(i), ",")
            industrial(i, 1) = Val(Trim(Mid(X(i), 1, Index - 1)))
            F = Trim(Mid(X(i), Index + 1, Length))
            Length = Len(F)
            Index = InStr(F, ",")
            M = Trim(Mid(F, 1, Index - 1))


            W = Mid(M, Math.Max(1, Index - 4), Index - 1)

            If W = "E-02" Then
                industrial(i, 2) = Val(Trim(Mid(M, 1, Index - 5))) * (0.01)
            ElseIf W = "E-03" Then
                industrial(i, 2) = Val(Trim(Mid(M, 1, Index - 5))) * (0.001)
            ElseIf W = "E-04" Then
                industrial(i, 2) = Val(Trim(Mid(M, 1, Index - 5))) * (0.0001)
            Else
                industrial(i, 2) = Val(M)
            End If

            ' The third field is everything after the second comma, converted with Val after
            ' trimming.
            industrial(i, 3) = Val(Trim(Mid(F, Index + 1, Length)))
        Next i

        Exit Sub
' Rows parsed before the error stay written to industrial.
ErrorHandler:
        MsgBox("TELUM experienced an error. Please exit and restart TELUM.", 0 + 0, "TELUM")
        Exit Sub
    End Sub

End Module
