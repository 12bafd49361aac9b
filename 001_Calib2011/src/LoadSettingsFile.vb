Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module LoadSettingsFile

    Private Function SetUpEmploymentCategoryCodes(ByRef categories() As String) As Boolean

        On Error GoTo ErrorHandler

        ' The upper bound is the category count, which leaves one slot past the last category for
        ' the total code.
        ReDim Preserve mEmploymentCategoryCodes(mEmpCategoryCount)

        Dim i As Integer
        For i = 0 To UBound(categories)
            mEmploymentCategoryCodes(i) = categories(i)
        Next
        ' After the loop, i is one past the last index of categories. With 3 categories, TOT_EMP
        ' goes in slot 3.
        mEmploymentCategoryCodes(i) = "TOT_EMP"

        Return True

ErrorHandler:

        Dim errMsg As String
        errMsg = "Set Up Employment Category Codes: Error #" & Str(Err.Number) & " - " & Err.Description & vbCrLf & "Map It is shutting down."
        MsgBox(errMsg, MsgBoxStyle.OkOnly, "Error")

        Return False

    End Function

    Private Function SetUpHouseholdCategoryCodes(ByRef categories() As String) As Boolean
        ' **************************************************************
        ' This function puts the last item in the array as the total of the household categories.
        ' **************************************************************
        On Error GoTo ErrorHandler

        ReDim Preserve mHouseholdCategoryCodes(mHHCategoryCount)

        Dim i As Integer
        For i = 0 To UBound(categories)
            mHouseholdCategoryCodes(i) = categories(i)
        Next
        ' With the count at 4, the categories fill slots 0 to 3 and TOTAL_HHS goes in slot 4.
        mHouseholdCategoryCodes(i) = "TOTAL_HHS"

        Return True

ErrorHandler:

        Dim errMsg As String
        errMsg = "Set Up Household Category Codes: Error #" & Str(Err.Number) & " - " & Err.Description & vbCrLf & "Map It is shutting down."
        MsgBox(errMsg, MsgBoxStyle.OkOnly, "Error")

        Return False

    End Function

    Public Function LoadSettingsVars() As Boolean

        On Error GoTo ErrorHandler

        If Not ReadSettingsFile() Then Return False

        Dim line As String

        '   Get Employment Category codes
        line = hSettingsFile.Item("The employment categories")
        ' An empty value is treated the same as a missing line.
        If line = "" Then
            MsgBox("Error in Load Settings Vars: The employment categories line was not found in settings.txt.")
            Return False
        End If

        Dim listOfCategories() As String
        listOfCategories = ParseCategoriesLine(line, mEmpCategoryCount)
        If Not SetUpEmploymentCategoryCodes(listOfCategories) Then Return False

        '   Get Household Category codes
        line = hSettingsFile.Item("The household categories")
        If line = "" Then
            MsgBox("Error in Load Settings Vars: The household categories line was not found in settings.txt.")
            Return False
        End If

        '       Parse the line for the list of household category codes
        listOfCategories = ParseCategoriesLine(line, mHHCategoryCount)
        If Not SetUpHouseholdCategoryCodes(listOfCategories) Then Return False

        Return True

ErrorHandler:

        ' Error 514 comes from ParseCategoriesLine, which has already shown its own message, so a
        ' second one is not shown here.
        If Err.Number <> 514 Then             ' Parse Categories Line errors have already been handled.
            Dim errMsg As String
            errMsg = "Load Settings Vars: Error #" & Str(Err.Number) & " - " & Err.Description & vbCrLf & "Map It is shutting down."
            MsgBox(errMsg, MsgBoxStyle.OkOnly, "Error")
        End If

        Return False

    End Function

    ''' <summary>
    ''' Returns a String array trimmed or padded to categoryCount items when categoryCount is above
    ''' 1, otherwise a String array holding only the first item. For example, "A,B,C" with a count of 2 gives
    ''' {"A","B"}; with a count of 4 it gives {"A","B","C",Nothing}.
    ''' </summary>
    Public Function ParseCategoriesLine(ByRef line As String, _
                                        ByRef categoryCount As Integer) As Object

        On Error GoTo ErrorHandler

        If line = "" Then
            MsgBox("Error in Parse Categories Line: No line was passed in.")
            Err.Raise(514)
            Exit Function
        End If

        ' Only the ends of the whole line are trimmed. Spaces after a comma stay in the item that
        ' follows.
        line = line.Trim()

        Dim listOfCategories() As String
        listOfCategories = line.Split(",")

        If categoryCount > 1 Then
            ReDim Preserve listOfCategories(categoryCount - 1)
            Return VB6.CopyArray(listOfCategories)
        Else
            Return New String() {listOfCategories(0)}
        End If

ErrorHandler:

        If Err.Number <> 514 Then
            Dim errMsg As String
            errMsg = "Parse Categories Line: Error #" & Str(Err.Number) & " - " & Err.Description & vbCrLf & "Map It is shutting down."
            MsgBox(errMsg, MsgBoxStyle.OkOnly, "Error")
        End If

        ' Every failure leaves as error 514 after at most one message, so callers can tell it was
        ' already reported.
        Err.Raise(514)

    End Function

    Private Function ReadSettingsFile() As Boolean
        ' **************************************************************
        ' Read the settings.txt file into a dictionary. Each key will be a different
        ' program variable. The first line, which contains information in a different
        ' format, will just be read and parsed. The other lines will all have the key
        ' on the left and the value on the right. When reading in a line, everything before
        ' the colon will be the key and everything after will be put at the value.
        ' It is assumed that all paths, etc. are enclosed in quotation marks.
        ' **************************************************************
        Dim i As Integer
        Dim strSplitSpace() As String
        Dim strSplitComma() As String
        Dim line, lineNoSpaces As String
        Dim value, key As String
        Dim linesRead As Integer
        Dim errMsg As String
        Dim file As System.IO.StreamReader
        Dim fullPath As String
        Dim fileName As String

        line = String.Empty
        linesRead = 0
        fullPath = app_path & "\TELUM_SYS\"
        fileName = fullPath & "settings.txt"

        If Not System.IO.File.Exists(fileName) Then
            MessageBox.Show("Error in Read Settings File: " & fileName & " does not exist.", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        End If
        On Error GoTo ErrorHandler
        file = New System.IO.StreamReader(fileName)

        Do While Not file.EndOfStream
            If linesRead = 0 Then ' If it is the first line of the settings.txt file
                line = file.ReadLine()
                line = line.Trim()
                ' Spaces are turned into commas and the result is split on commas, so the counts
                ' may be separated by spaces, commas or both. For example, "120 3, 4" becomes
                ' "120,3,,4", and the empty item is skipped.
                strSplitSpace = line.Split(" ")

                lineNoSpaces = ""

                For i = 0 To strSplitSpace.Length - 1
                    strSplitSpace(i) = strSplitSpace(i).Trim()
                    If strSplitSpace(i) <> "" Then
                        If i < strSplitSpace.Length - 1 Then
                            lineNoSpaces = lineNoSpaces & strSplitSpace(i) & ","
                        Else ' It is the last item in the list
                            lineNoSpaces = lineNoSpaces & strSplitSpace(i)
                        End If
                    End If
                Next i

                strSplitComma = lineNoSpaces.Split(",")
                Dim index As System.Int32 = 0

                For i = LBound(strSplitComma) To UBound(strSplitComma)
                    strSplitComma(i) = strSplitComma(i).Trim()
                    If strSplitComma(i) <> "" Then
                        ' Items are taken in a fixed order: zone count, then employment count,
                        ' then household count. A count that is missing keeps its earlier value.
                        Select Case index
                            Case 0  'zone count
                                mZoneCount = CInt(strSplitComma(i))
                                index += 1
                            Case 1  ' Employment category count
                                mEmpCategoryCount = CInt(strSplitComma(i))
                                index += 1
                            Case 2  ' Household category count
                                mHHCategoryCount = CInt(strSplitComma(i))
                                index += 1
                            Case Else
                                MessageBox.Show("Error in Read Settings File: Too many items in first line of settings.txt.", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                                file.Close()
                                Return False
                        End Select
                    End If
                Next i
                ' The first line is used for counts even if it is blank, so the counts must be on
                ' the very first line.
                linesRead += 1
            Else ' If it is not the first line of the settings.txt file
                line = file.ReadLine()
                line = line.Trim()
                If line = "" Then Continue Do
                ' A line must have exactly one colon. A value that contains another colon is
                ' rejected.
                strSplitComma = line.Split(":")
                If UBound(strSplitComma) <> 1 Then
                    MessageBox.Show("Error in Read Settings File: Error reading from settings.txt. Read line: " & line & ".", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    file.Close()
                    Return False
                End If
                ' The key is not trimmed, so it must match the looked-up text exactly, with no
                ' space before the colon.
                key = strSplitComma(0)
                value = strSplitComma(1)
                ' When a key appears more than once, the later line wins.
                If hSettingsFile.ContainsKey(key) Then
                    hSettingsFile.Remove(key)
                End If
                hSettingsFile.Add(key, value)
            End If
        Loop
        file.Close()

        Return True

ErrorHandler:
        errMsg = "Read Settings File: Error #" & Str(Err.Number) & " - " & Err.Description & vbCrLf & "Map It is shutting down."
        MsgBox(errMsg, MsgBoxStyle.OkOnly, "Error")
        If file IsNot Nothing Then file.Close()
        Return False

    End Function

End Module
