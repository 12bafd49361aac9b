Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.esriSystem

Imports TelumCustomMenus

Imports ESRI.ArcGIS.Geoprocessor
Imports ESRI.ArcGIS.DataManagementTools
Imports ESRI.ArcGIS.ConversionTools

Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Data.SqlClient

Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.StringComparer

''' <summary>
''' Converts the model's text outputs to CSV files beside their sources and reloads each one as a
''' table in TELUM2011.gdb. A file is converted only when its source is newer than its CSV.
''' </summary>
Module ConvertPrnFilesAndDBs

    ' Main function to convert input files to CSV text files, ready to be replaced 
    ' in the local GDB with the current product files. Used in CheckData, 
    ' CheckZones, MappingOptions and ShowResiduals.
    ' sPart selects which set of files is converted.
    Public Function cmdConvertTelumFilesToCSV(ByRef sPart As String) As Boolean

        On Error GoTo L3

        Dim sDataDataDir As String
        Dim sDate As String
        Dim sbaseFilename As String
        Dim sdate2k As String
        Dim sextension As String
        Dim sOutputTableName As String

        Dim sHeader As String
        Dim I As Short

        Select Case sPart

            Case "CheckData", "CheckZones", "MappingOptions"
                sDataDataDir = app_path & "\TELUM_SYS\GIS_emp"
                sbaseFilename = sDataDataDir
                sextension = "prn"
                sOutputTableName = "GIS_EMP"
                sHeader = ""
                ' The first file that fails stops the run, and the later files in this group are
                ' not converted.
                If Not convertFileToCSV(sbaseFilename, sextension, sOutputTableName, sHeader) Then
                    cmdConvertTelumFilesToCSV = False
                    Exit Function
                End If
                sDataDataDir = app_path & "\TELUM_SYS\GIS_hh"
                sbaseFilename = sDataDataDir
                sextension = "prn"
                sOutputTableName = "GIS_HH"
                sHeader = ""
                If Not convertFileToCSV(sbaseFilename, sextension, sOutputTableName, sHeader) Then
                    cmdConvertTelumFilesToCSV = False
                    Exit Function
                End If
                sDataDataDir = app_path & "\TELUM_SYS\GIS_lu"
                sbaseFilename = sDataDataDir
                sextension = "prn"
                sOutputTableName = "GIS_LU"
                sHeader = ""
                If Not convertFileToCSV(sbaseFilename, sextension, sOutputTableName, sHeader) Then
                    cmdConvertTelumFilesToCSV = False
                    Exit Function
                End If
            Case "ShowResiduals"

                sextension = "txt"
                ' Runs before the loops below read the category counts and codes. If it fails, no
                ' residual file is converted.
                If Not LoadSettingsVars() Then
                    cmdConvertTelumFilesToCSV = False
                    Exit Function
                End If
                sDataDataDir = app_path & "\TELUM_SYS\CALIB\emprese"
                ' Files and tables are numbered from 1, while the code arrays are indexed from 0.
                ' I = 0 reads CALIB\emprese1.txt, writes emprese1.csv and table emprese1, and puts
                ' mEmploymentCategoryCodes(0) in the fifth header column. A count of 0 converts no
                ' employment files.
                For I = 0 To mEmpCategoryCount - 1
                    sdate2k = mEmploymentCategoryCodes(I)
                    sbaseFilename = sDataDataDir & (I + 1)
                    sHeader = "Zone,Observed,Estimated,Diff," & sdate2k
                    sOutputTableName = "emprese" & (I + 1)
                    If Not convertResidualFileToCSV(sbaseFilename, sextension, sOutputTableName, sHeader) Then
                        cmdConvertTelumFilesToCSV = False
                        Exit Function
                    End If
                Next
                sDataDataDir = app_path & "\TELUM_SYS\CALIB\drmresh"

                ' Household residuals use the same numbering: I = 0 gives drmresh1 with
                ' mHouseholdCategoryCodes(0).
                For I = 0 To mHHCategoryCount - 1
                    sdate2k = mHouseholdCategoryCodes(I)
                    sHeader = "Zone,Observed,Estimated,Diff," & sdate2k
                    sbaseFilename = sDataDataDir & (I + 1)
                    sOutputTableName = "drmresh" & (I + 1)
                    If Not convertResidualFileToCSV(sbaseFilename, sextension, sOutputTableName, sHeader) Then
                        cmdConvertTelumFilesToCSV = False
                        Exit Function
                    End If
                Next
            Case Else
                MsgBox("Error in Convert Telum Files to CSV: Unknown spart " & sPart & ".")
                cmdConvertTelumFilesToCSV = False
                Exit Function
        End Select
        cmdConvertTelumFilesToCSV = True

        Exit Function
L3:
        ' Error 514 returns False without a message.
        If (Err.Number <> 514) Then
            sDate = ("Mapping Options Click: Error " & Str(Err.Number)) & " - " & Err.Description
            MsgBox(sDate, , "Error")
        End If
        cmdConvertTelumFilesToCSV = False
    End Function

    'Converts input prn (a text file) to an output CSV and loads it into the local GDB with the ESRI geoprocessor.
    'new filename = inputFile with prn exchanged for csv
    '        Exchange .prn for .csv
    'Parameters are prn base filename minus extension (e.g. path\emp1), output database table name  
    '           (e.g. GIS_EMP) and what their header should be.

    Private Function convertFileToCSV(ByRef baseFilename As String, ByRef inputFileExtension As String, _
                                      ByRef outputTableName As String, Optional ByRef header As String = "") _
            As Boolean

        On Error GoTo L2

        Dim sDate As String
        Dim sFileOutOfDate As String
        Dim sInputFilename As String
        Dim sInputString As String
        Dim sOutputFilename As String
        Dim sOutputString As String
        Dim iInputFile As Integer
        Dim iOutputFile As Integer

        Dim iJ As Short
        Dim nextLetter As Short
        Dim Letters As Short
        Dim vSpecialCase As Object
        Dim vYear As Object

        ' The parameter is ByRef, so the trimmed name is written back to the caller's variable.
        baseFilename = Trim(baseFilename)
        inputFileExtension = Trim(inputFileExtension)
        ' The source is read only when its CSV is missing or older. When the CSV is current the
        ' geodatabase table is not reloaded either, so a table removed from the geodatabase comes
        ' back only after the source file changes.
        sFileOutOfDate = fileOutOfDate(baseFilename, inputFileExtension)
        Select Case sFileOutOfDate
            ' fileOutOfDate has already shown a message for these, so none is shown here.
            Case "Empty Filename", "File does not exist"
                convertFileToCSV = False
            ' fileOutOfDate has already shown its message, and the return value stays at the
            ' Boolean default, False.
            Case "Error"
            Case "CSV up to date"
                convertFileToCSV = True
                Exit Function
            Case "CSV out of date"
                sInputFilename = (baseFilename & ".") + inputFileExtension ' file to be converted, e.g. zones65.prn
                iInputFile = FreeFile()
                ' Opening for Output replaces any existing CSV. Writing it leaves the CSV newer
                ' than the source, so the next fileOutOfDate check reports it current.
                FileOpen(iInputFile, sInputFilename, OpenMode.Input)
                sOutputFilename = (baseFilename & ".") + "csv" ' file to be created, e.g. zones65.csv
                iOutputFile = FreeFile()
                FileOpen(iOutputFile, sOutputFilename, OpenMode.Output)
                ' A supplied header becomes the first CSV line and turns off the first-line
                ' rewrites, so the first input line is then copied as ordinary data.
                If (header <> "") Then
                    PrintLine(iOutputFile, header)
                    vYear = False ' Don't increase year by 2k
                Else
                    vYear = True ' increase year by 2k (start of new line / file)
                End If
                While Not EOF(iInputFile)

                    sInputString = LineInput(iInputFile)
                    sInputString = sInputString.Trim()
                    ' Splitting on a single space gives an empty entry for each extra space
                    ' between fields. Those entries are skipped below, so a run of spaces becomes
                    ' one comma. An empty input line gives an empty CSV line.
                    Dim sInputArray() As String = sInputString.Split(" ")
                    sOutputString = ""
                    For iJ = LBound(sInputArray) To UBound(sInputArray)
                        sInputArray(iJ) = Trim(sInputArray(iJ))
                        If (sInputArray(iJ) <> "") Then
                            If vYear Then
                                ' if first data element in string contains a year, convert year to CSV format (e.g. 005 --> 2005)
                                ' if I encounter an error here run a find and replace in notepad with " 005"
                                '' newly added if clause to handle dates ending at 2000
                                vSpecialCase = Left(sInputArray(iJ), 1) Like "[0-9]" ' special case where year = # (seems to be bug in TELUM software)
                                ' Only the first line of a file with no supplied header reaches
                                ' here, and every non-empty field on that line is checked. A field
                                ' that starts with a digit has its leading run of digits and
                                ' underscores moved to the end, so "12_ab" becomes "ab12_". A
                                ' field of digits only, such as "123", stays unchanged, because
                                ' the loop ends with Letters one past its length.
                                If vSpecialCase Then
                                    ' loop through array until a letter is found
                                    For Letters = 1 To Len(sInputArray(iJ))
                                        If Mid(sInputArray(iJ), Letters, 1) Like "[0-9_]" Then
                                        Else
                                            Exit For
                                        End If
                                    Next
                                    nextLetter = Letters - 1
                                    sInputArray(iJ) = Mid(sInputArray(iJ), Letters) & Left(sInputArray(iJ), nextLetter)
                                    ''End newly added if clause

                                End If

                                'newly added to fix bug in earlier versions
                                If sInputArray(iJ) = "Industrial" Then
                                    sInputArray(iJ) = "Basic"
                                End If
                            End If


                            ' simply insert a comma after each element of the array if not last one in array; else insert an extra line at the end of the string  
                            If iJ < (UBound(sInputArray)) Then
                                sOutputString = (sOutputString & (sInputArray(iJ) & ","))
                            Else
                                sOutputString = sOutputString & sInputArray(iJ)
                            End If
                        End If ' if space then skip it
                    Next

                    PrintLine(iOutputFile, sOutputString)
                    ' Reset after the first line, so only that line gets the field rewrites above.
                    vYear = False ' increase year by 2k only at the beginning of a new line (database record)
                End While
                FileClose(iOutputFile)
                FileClose(iInputFile)
                convertFileToCSV = True

                ' Runs only after both files are closed, so the geoprocessor reads the finished
                ' CSV. Load errors are shown and raised by ConvertCSVToGDB, so this function then
                ' returns False.
                ConvertCSVToGDB(sOutputFilename, outputTableName)

            Case Else
                MsgBox("Error in Convert File To CSV: Unknown return value from File Out Of Date - " & sFileOutOfDate & ".")
                convertFileToCSV = False
        End Select

        Exit Function
L2:

        If (Err.Number <> 514) Then
            sDate = "Convert File To CSV: Error " & Str(Err.Number) & " - "
            sDate = sDate + Err.Description
            MsgBox(sDate, , "Error")
        End If
        If iOutputFile <> 0 Then FileClose(iOutputFile)
        If iInputFile <> 0 Then FileClose(iInputFile)
        convertFileToCSV = False
    End Function

    'Converts input residual file (a text file) to an output CSV and loads it into the local GDB with the ESRI geoprocessor.
    'new filename = inputFile with prn exchanged for csv
    'Exchange .prn for .csv
    'Parameters are prn base filename minus extension (e.g. path\emp1), output database table name  
    '          (e.g. GIS_EMP) and what their header should be.
    Private Function convertResidualFileToCSV(ByRef baseFilename As String, ByRef inputFileExtension As String, _
                                      ByRef outputTableName As String, Optional ByRef header As String = "") _
            As Boolean

        On Error GoTo L2

        Dim sDate As String
        Dim sFileOutOfDate As String
        Dim sInputFilename As String
        Dim sInputString As String
        Dim sOutputFilename As String
        Dim sOutputString As String
        Dim iInputFile As Integer
        Dim iOutputFile As Integer

        Dim iJ As Short
        Dim nextLetter As Short
        Dim Letters As Short
        Dim vSpecialCase As Object
        Dim vYear As Object

        baseFilename = Trim(baseFilename)
        inputFileExtension = Trim(inputFileExtension)
        sFileOutOfDate = fileOutOfDate(baseFilename, inputFileExtension)
        Select Case sFileOutOfDate
            Case "Empty Filename", "File does not exist"
                convertResidualFileToCSV = False
            Case "Error"
            Case "CSV up to date"
                convertResidualFileToCSV = True
                Exit Function
            Case "CSV out of date"
                sInputFilename = (baseFilename & ".") + inputFileExtension ' file to be converted, e.g. zones65.prn
                iInputFile = FreeFile()
                FileOpen(iInputFile, sInputFilename, OpenMode.Input)
                sOutputFilename = (baseFilename & ".") + "csv" ' file to be created, e.g. zones65.csv
                iOutputFile = FreeFile()
                FileOpen(iOutputFile, sOutputFilename, OpenMode.Output)
                If (header <> "") Then
                    PrintLine(iOutputFile, header)
                    vYear = False ' Don't increase year by 2k
                Else
                    vYear = True ' increase year by 2k (start of new line / file)
                End If
                While Not EOF(iInputFile)

                    sInputString = LineInput(iInputFile)
                    sInputString = sInputString.Trim()
                    Dim sInputArray() As String = sInputString.Split(" ")
                    sOutputString = ""
                    For iJ = LBound(sInputArray) To UBound(sInputArray)
                        sInputArray(iJ) = Trim(sInputArray(iJ))
                        If (sInputArray(iJ) <> "") Then
                            If vYear Then
                                ' if first data element in string contains a year, convert year to CSV format (e.g. 005 --> 2005)
                                ' if I encounter an error here run a find and replace in notepad with " 005"
                                '' newly added if clause to handle dates ending at 2000
                                vSpecialCase = Left(sInputArray(iJ), 1) Like "[0-9]" ' special case where year = # (seems to be bug in TELUM software)
                                If vSpecialCase Then
                                    ' loop through array until a letter is found
                                    For Letters = 1 To Len(sInputArray(iJ))
                                        If Mid(sInputArray(iJ), Letters, 1) Like "[0-9_]" Then
                                        Else
                                            Exit For
                                        End If
                                    Next
                                    nextLetter = Letters - 1
                                    sInputArray(iJ) = Mid(sInputArray(iJ), Letters) & Left(sInputArray(iJ), nextLetter)
                                    ''End newly added if clause

                                End If

                                'newly added to fix bug in earlier versions
                                If sInputArray(iJ) = "Industrial" Then
                                    sInputArray(iJ) = "Basic"
                                End If
                            End If


                            ' simply insert a comma after each element of the array if not last one in array; else insert an extra line at the end of the string  
                            If iJ < (UBound(sInputArray)) Then
                                sOutputString = (sOutputString & (sInputArray(iJ) & ","))
                            Else
                                ' The last field of every input line, the first line included, is
                                ' multiplied by 100, so "0.25" is written as 25. A non-numeric
                                ' last field raises an error that jumps to L2, and the function
                                ' returns False.
                                sOutputString = sOutputString & (sInputArray(iJ) * 100)
                            End If
                        End If ' if space then skip it

                    Next
                    PrintLine(iOutputFile, sOutputString)
                    vYear = False ' increase year by 2k only at the beginning of a new line (database record)
                End While
                FileClose(iOutputFile)
                FileClose(iInputFile)
                convertResidualFileToCSV = True

                ConvertCSVToGDB(sOutputFilename, outputTableName)

            Case Else
                MsgBox("Error in Convert Residual File To CSV: Unknown return value from File Out Of Date - " & sFileOutOfDate & ".")
                convertResidualFileToCSV = False
        End Select

        Exit Function
L2:

        If (Err.Number <> 514) Then
            sDate = "Convert Residual File To CSV: Error " & Str(Err.Number) & " - "
            sDate = sDate + Err.Description
            MsgBox(sDate, , "Error")
        End If
        If iOutputFile <> 0 Then FileClose(iOutputFile)
        If iInputFile <> 0 Then FileClose(iInputFile)
        convertResidualFileToCSV = False
    End Function

    Private Function fileOutOfDate(ByRef prnBaseFilename As String, _
                                         ByRef extension As String) As String

        'Test to see if prn file is newer than corresponding maps csv file.
        'If the prn file is newer than the csv file or no csv file exists, returns "CSV out of date", otherwise "CSV up to date"
        'prnBaseFilename = filename without extension

        On Error GoTo L0

        Dim dPrnFilenameModTime As Date
        Dim dCsvFilenameModTime As Date
        Dim compareResult As Integer
        Dim csvFilename As String
        Dim sDate As String
        Dim prnFilename As String ' filename with extension

        If (prnBaseFilename = "") Then
            MessageBox.Show("Error in File Out Of Date: No filename specified.")
            Return "Empty Filename"
        End If
        ' With an empty extension the base name is the whole source path, while the CSV name is
        ' still the base name plus ".csv".
        If (extension = "") Then
            prnFilename = prnBaseFilename
        Else
            prnFilename = (prnBaseFilename & ".") + extension
        End If
        If Not System.IO.File.Exists(prnFilename) Then
            MessageBox.Show("Error in File Out Of Date: " & (prnFilename.ToString() & " does not exist."))
            Return "File does not exist"
        Else
            csvFilename = prnBaseFilename & ".csv"
            If System.IO.File.Exists(csvFilename) Then
                dPrnFilenameModTime = System.IO.File.GetLastWriteTime(prnFilename)
                dCsvFilenameModTime = System.IO.File.GetLastWriteTime(csvFilename)
                compareResult = dPrnFilenameModTime.CompareTo(dCsvFilenameModTime)
                ' A CSV written at the same time as the source, or later, counts as current. A
                ' source written at 10:05 with a CSV from 10:00 gives "CSV out of date". Any other
                ' compare result falls through to the return below.
                If (compareResult = 1) Then
                    Return "CSV out of date"
                ElseIf (compareResult = 0) Then
                    Return "CSV up to date"
                ElseIf (compareResult = -1) Then
                    Return "CSV up to date"
                End If
            End If
            ' Reached when no CSV exists yet, so the first run always converts.
            Return "CSV out of date"
        End If

        Exit Function
L0:
        sDate = "File Out Of Date: Error " & Str(Err.Number) & " - "
        sDate = sDate + Err.Description
        MessageBox.Show(sDate, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return "Error"
    End Function

    ''' <summary>
    ''' objInput is the CSV path. Table names match the CSV base names, such as GIS_EMP or emprese1.
    ''' </summary>
    Private Sub ConvertCSVToGDB(ByVal objInput As Object, ByVal strOutputTable As String)

        ' Set the geoprocessor object.
        Dim gp As New Geoprocessor()
        ' Set the error message variable.
        Dim message As Object = ""
        Dim nullValue As Object = Nothing

        ' see if table exists
        Dim DelProcess As Delete
        ' The existing table is deleted first so TableToTable can write the new one under the same
        ' name. For GIS_EMP the path is the application folder plus
        ' \TELUM_SYS\TELUM2011.gdb\GIS_EMP.
        DelProcess = New Delete(app_path & "\TELUM_SYS\TELUM2011.gdb\" & strOutputTable)
        Dim bExists As Boolean
        bExists = gp.Exists(app_path & "\TELUM_SYS\TELUM2011.gdb\" & strOutputTable, message)
        If (bExists = True) Then
            Try
                gp.Execute(DelProcess, Nothing)
            Catch ex As Exception
                MessageBox.Show(gp.GetMessages(nullValue))
                System.IO.File.Delete(CStr(objInput))
                Throw
            End Try
        End If
        ' Set up and run the Table To Table conversion tool.
        Dim ttaProcess As New TableToTable(objInput, app_path & "\TELUM_SYS\TELUM2011.gdb", strOutputTable)
        ' A failure here shows the geoprocessor messages, removes the CSV so the next run converts
        ' again, and raises the error to the caller. The old table has already been deleted.
        Try
            gp.Execute(ttaProcess, Nothing)
        Catch ex As Exception
            MessageBox.Show(gp.GetMessages(nullValue))
            System.IO.File.Delete(CStr(objInput))
            Throw
        End Try
    End Sub
End Module
