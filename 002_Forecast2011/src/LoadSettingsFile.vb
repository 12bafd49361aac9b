' Loads model settings from settings.txt in the application's TELUM_SYS folder into module-level
' state. LoadSettingsVars is the entry point. ReadSettingsFile first sets the zone and category
' counts from the first line and fills hSettingsFile with key/value pairs from the later lines.
' Each categories line is then looked up, cut to its counted length by ParseCategoriesLine, and
' copied by a SetUp function into a code array that ends with a total code. Failures show a
' message box and return False; error 514 marks a failure that has already been reported.
Imports ADODB
Imports System.IO
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic

Module LoadSettingsFile

    ''' <summary>
    ''' Fills mEmploymentCategoryCodes with the parsed codes and puts TOT_EMP in the slot after
    ''' them. The array's upper bound is mEmpCategoryCount, so a count of 3 gives slots 0..3, with
    ''' codes in 0..2 and TOT_EMP in 3.
    ''' </summary>
    Private Function SetUpEmploymentCategoryCodes(ByRef categories() As String) As Boolean
        Dim i As Integer
        Dim msg As String

        On Error GoTo ErrorHandler

        ReDim Preserve mEmploymentCategoryCodes(mEmpCategoryCount)

        For i = 0 To UBound(categories)
            mEmploymentCategoryCodes(i) = categories(i)
        Next
        ' After the loop, i is UBound(categories)+1, so this writes to the first slot past the
        ' copied codes.
        mEmploymentCategoryCodes(i) = "TOT_EMP"

        SetUpEmploymentCategoryCodes = True
        Exit Function

ErrorHandler:
        msg = "Set Up Employment Category Codes: Error #" & Str(Err.Number) & " - " & Err.Description & vbNewLine & "Map It is shutting down."
        MsgBox(msg, MsgBoxStyle.OkOnly, "Error")
        SetUpEmploymentCategoryCodes = False

    End Function

    ''' <summary>
    ''' Mirrors the employment version for households, adding TOTAL_HHS after the mHHCategoryCount
    ''' codes.
    ''' </summary>
    Private Function SetUpHouseholdCategoryCodes(ByRef categories() As String) As Boolean
        Dim i As Integer
        Dim msg As String

        On Error GoTo ErrorHandler

        ReDim Preserve mHouseholdCategoryCodes(mHHCategoryCount)

        For i = 0 To UBound(categories)
            mHouseholdCategoryCodes(i) = categories(i)
        Next
        mHouseholdCategoryCodes(i) = "TOTAL_HHS"

        SetUpHouseholdCategoryCodes = True
        Exit Function

ErrorHandler:
        msg = "Set Up Household Category Codes: Error #" & Str(Err.Number) & " - " & Err.Description & vbNewLine & "Map It is shutting down."
        MsgBox(msg, MsgBoxStyle.OkOnly, "Error")
        SetUpHouseholdCategoryCodes = False

    End Function

    ''' <summary>
    ''' Returns True only when the file was read and both code arrays were built; each failing step
    ''' has already shown its own message.
    ''' </summary>
    Public Function LoadSettingsVars() As Boolean
        Dim msg As String, categoryCodes(), categoryLine As String

        On Error GoTo ErrorHandler

        LoadSettingsVars = False

        ' This must run first, because it sets the two category counts that ParseCategoriesLine
        ' and the SetUp functions use for sizing.
        If Not ReadSettingsFile() Then Exit Function

        'Get the employment categories line from the settings file
        categoryLine = hSettingsFile("The employment categories")
        ' The key must match the text before the colon exactly, since ReadSettingsFile stores keys
        ' untrimmed.
        If (categoryLine = "") Then
            MsgBox("Error in Load Settings Vars: The employment categories line was not found in settings.txt.")
            Exit Function
        End If

        ' categoryLine is passed ByRef, so ParseCategoriesLine trims it in place.
        categoryCodes = ParseCategoriesLine(categoryLine, mEmpCategoryCount)
        If Not SetUpEmploymentCategoryCodes(categoryCodes) Then Exit Function

        'Get the household categories line from the settings file
        categoryLine = hSettingsFile("The household categories")
        If (categoryLine = "") Then
            MsgBox("Error in Load Settings Vars: The household categories line was not found in settings.txt.")
            Exit Function
        End If

        categoryCodes = ParseCategoriesLine(categoryLine, mHHCategoryCount)
        If Not SetUpHouseholdCategoryCodes(categoryCodes) Then Exit Function

        LoadSettingsVars = True
        Exit Function

ErrorHandler:
        ' Error 514 comes from ParseCategoriesLine after it has shown its own message, so it is
        ' not reported a second time.
        If (Err.Number <> 514) Then
            msg = "Load Settings Vars: Error #" & Str(Err.Number) & " - " & Err.Description & vbNewLine & "Map It is shutting down."
            MsgBox(msg, MsgBoxStyle.OkOnly, "Error")
        End If
        LoadSettingsVars = False

    End Function

    ''' <summary>
    ''' Splits a comma-separated codes line and resizes the result to categoryCount entries,
    ''' dropping extra codes and padding a short line with Nothing. For example, "A,B,C,D" with a
    ''' count of 3 gives A, B, C. The function declares no return type, so it returns an Object
    ''' holding the String array.
    ''' </summary>
    Public Function ParseCategoriesLine(ByRef line As String, ByRef categoryCount As Integer)

        Dim msg As String, arrCategories() As String

        On Error GoTo ErrorHandler

        'Trim leading and trailing spaces
        If line = "" Then
            MsgBox("Error in Parse Categories Line: No line was passed in.")
            ' Raising 514 jumps to the handler below, which raises 514 again to the caller, so the
            ' Exit Function is never reached.
            Err.Raise(514)
            Exit Function
        End If
        line = line.Trim
        ' Individual codes are not trimmed, so a space after a comma stays part of the next code.
        arrCategories = line.Split(",")

        If categoryCount > 1 Then
            ReDim Preserve arrCategories(categoryCount - 1)
            ParseCategoriesLine = VB6.CopyArray(arrCategories)
        Else
            ' With a count of 0 or 1 this returns an array holding only the first code.
            ReDim Preserve arrCategories(0)
            ParseCategoriesLine = VB6.CopyArray(arrCategories)
        End If

        Exit Function
ErrorHandler:
        If (Err.Number <> 514) Then
            msg = "Parse Categories Line: Error #" & Str(Err.Number) & " - " & Err.Description & vbNewLine & "Map It is shutting down."
            MsgBox(msg, MsgBoxStyle.OkOnly, "Error")
        End If
        Err.Raise(514)

    End Function


    ''' <summary>
    ''' Parses settings.txt, where the first line holds up to three counts and each later non-blank
    ''' line is a key:value pair. Returns False with a message when the file is missing or a line is
    ''' malformed.
    ''' </summary>
    Private Function ReadSettingsFile() As Boolean
        Dim i As Integer, msg As String, sReadLine As String, bFirstLine As Boolean
        Dim at As Integer, sKey As String, sValue As String, arrLine() As String, modArrLine As String
        Dim arrFirst As String, splitFirst() As String, firstReadLine As Boolean, j As Integer, arrParts() As String
        Dim settingsPath As String, settingsFileName As String, hReadFile As StreamReader

        sReadLine = String.Empty : bFirstLine = True
        settingsPath = app_path & "\TELUM_SYS\"
        settingsFileName = settingsPath & "settings.txt"

        If Not File.Exists(settingsFileName) Then
            MessageBox.Show("Error in Read Settings File: " & settingsFileName & " does not exist.", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        End If
        ' The handler is set after the existence check, so a missing file returns through the
        ' branch above instead of the handler.
        On Error GoTo ErrorHandler
        hReadFile = New StreamReader(settingsFileName)
        While Not hReadFile.EndOfStream
            If bFirstLine Then
                sReadLine = hReadFile.ReadLine
                sReadLine = sReadLine.Trim()
                arrFirst = sReadLine
                ' Splitting on spaces and rejoining with commas, while skipping the empty pieces
                ' left by repeated spaces, lets the counts be separated by spaces, commas or both.
                ' For example, "120  5,3" becomes the parts 120, 5 and 3.
                splitFirst = arrFirst.Split(" ")
                modArrLine = ""
                For i = 0 To splitFirst.Length - 1
                    splitFirst(i) = splitFirst(i).Trim()
                    If splitFirst(i) <> "" Then
                        If i < splitFirst.Length - 1 Then
                            modArrLine = modArrLine & splitFirst(i) & ","
                        Else
                            modArrLine = modArrLine & splitFirst(i)
                        End If
                    End If
                Next
                arrParts = modArrLine.Split(",")
                j = 0
                For i = LBound(arrParts) To UBound(arrParts)
                    arrParts(i) = arrParts(i).Trim()
                    If arrParts(i) <> "" Then
                        ' j counts the non-empty parts in order: zones, then employment
                        ' categories, then household categories. Each string part is assigned
                        ' straight to its count field, and a fourth part rejects the file.
                        Select Case j
                            Case 0
                                mZoneCount = arrParts(i)
                                j = j + 1
                            Case 1
                                mEmpCategoryCount = arrParts(i)
                                j = j + 1
                            Case 2
                                mHHCategoryCount = arrParts(i)
                                j = j + 1
                            Case Else
                                MessageBox.Show("Error in Read Settings File: Too many items in first line of settings.txt.", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                                hReadFile.Close()
                                Return False
                        End Select
                    End If
                Next
                bFirstLine = False
            Else
                sReadLine = hReadFile.ReadLine()
                sReadLine = sReadLine.Trim()
                If sReadLine <> "" Then
                    ' A line must split into exactly two parts, so a value containing a colon is
                    ' rejected. Neither key nor value is trimmed, which leaves any space after the
                    ' colon in the value.
                    arrLine = sReadLine.Split(":")
                    If UBound(arrLine) <> 1 Then
                        MessageBox.Show("Error in Read Settings File: Error reading from settings.txt. Read line: " & sReadLine & ".", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        hReadFile.Close()
                        Return False
                    End If
                    sKey = arrLine(0)
                    sValue = arrLine(1)
                    ' When a key repeats, the value from its last occurrence is kept.
                    If hSettingsFile.ContainsKey(sKey) Then
                        hSettingsFile.Remove(sKey)
                    End If
                    hSettingsFile.Add(sKey, sValue)
                End If
            End If
        End While

        hReadFile.Close()
        ReadSettingsFile = True
        Exit Function

ErrorHandler:
        msg = "Read Settings File: Error #" & Str(Err.Number) & " - " & Err.Description & vbNewLine & "Map It is shutting down."
        MsgBox(msg, MsgBoxStyle.OkOnly, "Error")
        ' The reader is unset if the StreamReader constructor itself failed.
        If hReadFile IsNot Nothing Then hReadFile.Close()
        ReadSettingsFile = False

    End Function

End Module
