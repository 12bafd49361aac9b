' Turns TELUM's space-separated zone data files into CSV files next to them and loads each CSV as
' a table of TELUM2011.gdb under TELUM_SYS through the ArcGIS geoprocessor.
' cmdConvertTelumFilesToCSV chooses the files from sPart and hands each to convertFileToCSV or
' convertResidualFileToCSV. Those two first ask fileOutOfDate whether the CSV is older than its
' source and do nothing when it is not. A conversion rewrites every line with commas between its
' tokens, then ConvertCSVToGDB replaces the table of the same name. Failures are shown in a
' message box and reported to the caller as False.
Imports ESRI.ArcGIS.Catalog
Imports ESRI.ArcGIS.CatalogUI
Imports ESRI.ArcGIS.Geodatabase
Imports ESRI.ArcGIS.DataManagementTools
Imports ESRI.ArcGIS.Geoprocessor
Imports ESRI.ArcGIS.esriSystem
Imports ESRI.ArcGIS.ConversionTools
Imports System.IO
Module ConvertPrnFilesAndDBs

    ''' <summary>
    ''' Stops at the first file that fails, so files converted before it stay converted.
    ''' </summary>
    Function cmdConvertTelumFilesToCSV(ByRef sPart As String) As Boolean
        On Error GoTo ERROR_HANDLER

        Dim prnPath As String
        Dim residualFilenamePrefix As String
        Dim residualFilenameSuffix As String
        Dim csvFilename As String
        Dim header As String


        Select Case sPart
            Case "CheckData", "CheckZones", "MappingOptions"
                'In the zone data file GIS_Emp.prn, convert the employment array to csv delimited file
                '  This just moves the database info from the TELUM.MDB to a nice format so ARC can see it.

                prnPath = app_path & "\TELUM_SYS\GIS_emp"
                ' No header is passed, so the first line of the file becomes the CSV's header row
                ' and its tokens are reworked as in convertFileToCSV; here the source is
                ' GIS_emp.prn, the CSV is GIS_emp.csv and the table is GIS_EMP.
                If False = convertFileToCSV(prnPath, "prn", "GIS_EMP") Then Return False

                'Do the same thing for GIS_HH.prn
                prnPath = app_path & "\TELUM_SYS\GIS_hh"
                If False = convertFileToCSV(prnPath, "prn", "GIS_HH") Then Return False

                'Do the same thing for GIS_LU.prn
                prnPath = app_path & "\TELUM_SYS\GIS_lu"
                If False = convertFileToCSV(prnPath, "prn", "GIS_LU") Then Return False

            Case "ShowResiduals"

                'In the zone data files EMPrese*.txt (NOTE several could exist)
                Dim categoryNumber As Short
                residualFilenameSuffix = "txt"

                'Get employment and household categories and codes
                If False = LoadSettingsVars() Then Return False

                'Process Employment residuals:
                residualFilenamePrefix = app_path & "\TELUM_SYS\CALIB\emprese"
                ' File names end in the category number counted from 1, so with three employment
                ' categories the files read are emprese1.txt to emprese3.txt in TELUM_SYS\CALIB,
                ' loaded as tables emprese1 to emprese3.
                For categoryNumber = 0 To mEmpCategoryCount - 1
                    header = mEmploymentCategoryCodes(categoryNumber)
                    prnPath = residualFilenamePrefix & (categoryNumber + 1)
                    ' A header is supplied, so every line of the residual file, its first
                    ' included, is written as data under the columns Zone, Observed, Estimated,
                    ' Diff and the category code.
                    csvFilename = "Zone,Observed,Estimated,Diff," & header
                    If False = convertResidualFileToCSV(prnPath, residualFilenameSuffix, "emprese" & (categoryNumber + 1), csvFilename) Then Return False
                Next

                'Process Household residuals:
                residualFilenamePrefix = app_path & "\TELUM_SYS\CALIB\drmresh"
                For categoryNumber = 0 To mHHCategoryCount - 1
                    header = mHouseholdCategoryCodes(categoryNumber)
                    csvFilename = "Zone,Observed,Estimated,Diff," & header
                    prnPath = residualFilenamePrefix & (categoryNumber + 1)
                    ' Same as the employment loop, for drmresh1.txt onward and tables drmresh1
                    ' onward.
                    If False = convertResidualFileToCSV(prnPath, residualFilenameSuffix, "drmresh" & (categoryNumber + 1), csvFilename) Then Return False
                Next
            Case Else
                MsgBox("Error in Convert Telum Files to CSV: Unknown spart " & sPart & ".")
                Return False

        End Select 'sPart

        Return True

ERROR_HANDLER:
        ' Errors numbered 514 return False with no message; every other error is shown first.
        If Err.Number <> 514 Then
            Dim s As String
            s = "Mapping Options Click: Error " & Str(Err.Number) & " - " & Err.Description

            MsgBox(s, MsgBoxStyle.OkOnly, "Error")
        End If
        Return False

    End Function

    Private Function convertFileToCSV(ByRef baseFilename As String, ByRef inputFileExtension As String, ByRef outputTableName As String, Optional ByRef header As String = "") As Boolean
        On Error GoTo ERROR_HANDLER

        ' Both parameters are ByRef, so the trimmed names are written back into the caller's
        ' variables.
        baseFilename = Trim(baseFilename)
        inputFileExtension = Trim(inputFileExtension)
        Dim inputFile_FileNumber As Integer
        Dim outputFile_FileNumber As Integer
        Dim fileUpToDate As String = fileOutOfDate(baseFilename, inputFileExtension)

        'Check Output of Filter Out of Date.
        Select Case fileUpToDate
            ' fileOutOfDate has already shown a message for each of these statuses, so the failure
            ' is only passed on.
            Case "Empty Filename", "File does not exist", "Error"
                Return False
            ' Neither the CSV nor the geodatabase table is rebuilt in this case.
            Case "CSV up to date"
                Return True
            Case "CSV out of date"
                'Convert the prn filename to a csv filename
                Dim inputFilename As String = baseFilename & "." & inputFileExtension
                inputFile_FileNumber = FreeFile()
                FileOpen(inputFile_FileNumber, inputFilename, OpenMode.Input)
                Dim outputFilename As String = baseFilename & ".csv"
                ' FreeFile is called again only after the input file is open; two calls before
                ' opening would hand out the same number.
                outputFile_FileNumber = FreeFile()
                FileOpen(outputFile_FileNumber, outputFilename, OpenMode.Output)
                Dim f As Boolean
                ' f marks the line being read as the file's own header row: it is True only for
                ' the first line and only when the caller gave no header, since it is cleared
                ' after every line.
                If header <> "" Then
                    PrintLine(outputFile_FileNumber, header)
                    f = False
                Else
                    f = True
                End If
                Dim test As String
                Dim c As Short
                Dim lineOut As String
                Dim lineArray() As String
                While Not EOF(inputFile_FileNumber)
                    lineOut = LineInput(inputFile_FileNumber)
                    lineOut = lineOut.Trim
                    ' Splitting on a single space leaves empty tokens between runs of spaces; they
                    ' are dropped below, so "12   350" becomes "12,350".
                    lineArray = lineOut.Split(" ")
                    lineOut = ""
                    For c = LBound(lineArray) To UBound(lineArray)
                        lineArray(c) = Trim(lineArray(c))
                        If lineArray(c) <> "" Then
                            If True = f Then
                                'Remove leading digits and underscore to make row count match zone count.
                                test = Left(lineArray(c), 1)
                                ' The Boolean from Like is held in the String test as "True" or
                                ' "False" and turned back into a Boolean by the If.
                                test = test Like "[0-9]"
                                If test Then
                                    Dim s As Short
                                    Dim t As Short
                                    ' Finds the first character that is neither a digit nor an
                                    ' underscore and moves the part before it to the end:
                                    ' "2_Retail" stops at s = 3, t = 2 and becomes "Retail2_",
                                    ' while an all-digit token such as "123" runs s past its end
                                    ' and stays "123".
                                    For s = 1 To Len(lineArray(c))
                                        If Not Mid(lineArray(c), s, 1) Like "[0-9_]" Then Exit For
                                    Next s
                                    t = s - 1
                                    lineArray(c) = Mid(lineArray(c), s) & Left(lineArray(c), t)
                                End If

                                'Change Type Industrial to Basic
                                If lineArray(c) = "Industrial" Then lineArray(c) = "Basic"
                            End If
                            ' A comma follows every kept token except the last array element; the
                            ' line was trimmed, so that element is never empty and no trailing
                            ' comma is written. An empty source line gives an empty CSV line.
                            If c < UBound(lineArray) Then
                                lineOut = lineOut & lineArray(c) & ","
                            Else
                                lineOut = lineOut & lineArray(c)
                            End If
                        End If
                    Next c
                    PrintLine(outputFile_FileNumber, lineOut)
                    f = False
                End While
                ' Both files are closed before the CSV is loaded, so the table tool reads the
                ' finished file.
                FileClose(outputFile_FileNumber)
                FileClose(inputFile_FileNumber)

                'Convert the table from CSV to DBF
                Call ConvertCSVToGDB(outputFilename, outputTableName)
                Return True
            Case Else 'Unknown return result
                MsgBox("Error in Convert File To CSV: Unknown return value from File Out Of Date - " & fileUpToDate & ".")
                Return False
        End Select

ERROR_HANDLER:
        ' The file numbers stay 0 until FreeFile assigns them, so only numbers taken before the
        ' failure are closed.
        If outputFile_FileNumber <> 0 Then FileClose(outputFile_FileNumber)
        If inputFile_FileNumber <> 0 Then FileClose(inputFile_FileNumber)
        If Err.Number <> 514 Then
            Dim s As String
            s = "Convert File To CSV: Error " & Str(Err.Number) & " - " & Err.Description

            MsgBox(s, MsgBoxStyle.OkOnly, "Error")
        End If
        Return False

    End Function

    ''' <summary>
    ''' Works as convertFileToCSV except that the last token of every line is multiplied by 100
    ''' before it is written.
    ''' </summary>
    Private Function convertResidualFileToCSV(ByRef baseFilename As String, ByRef inputFileExtension As String, ByRef outputTableName As String, Optional ByRef header As String = "") As Boolean
        On Error GoTo ERROR_HANDLER

        baseFilename = Trim(baseFilename)
        inputFileExtension = Trim(inputFileExtension)
        Dim inputFile_FileNumber As Integer
        Dim outputFile_FileNumber As Integer

        Dim fileUpToDate As String = fileOutOfDate(baseFilename, inputFileExtension)

        'Check Output of Filter Out of Date.
        Select Case fileUpToDate
            Case "Empty Filename", "File does not exist", "Error"
                Return False
            Case "CSV up to date"
                Return True
            Case "CSV out of date"
                'Convert the prn filename to a csv filename
                Dim inputFilename As String = baseFilename & "." & inputFileExtension
                inputFile_FileNumber = FreeFile()
                FileOpen(inputFile_FileNumber, inputFilename, OpenMode.Input)
                Dim outputFilename As String = baseFilename & ".csv"
                outputFile_FileNumber = FreeFile()
                FileOpen(outputFile_FileNumber, outputFilename, OpenMode.Output)
                Dim f As Boolean
                If header <> "" Then
                    PrintLine(outputFile_FileNumber, header)
                    f = False
                Else
                    f = True
                End If
                Dim test As String
                Dim c As Short
                Dim lineOut As String
                Dim lineArray() As String
                While Not EOF(inputFile_FileNumber)
                    lineOut = LineInput(inputFile_FileNumber)
                    lineOut = lineOut.Trim
                    lineArray = lineOut.Split(" ")
                    lineOut = ""
                    For c = LBound(lineArray) To UBound(lineArray)
                        lineArray(c) = Trim(lineArray(c))
                        If lineArray(c) <> "" Then
                            If True = f Then
                                'Remove leading digits and underscore to make row count match zone count.
                                test = Left(lineArray(c), 1)
                                test = test Like "[0-9]"
                                If test Then
                                    Dim s As Short
                                    Dim t As Short
                                    For s = 1 To Len(lineArray(c))
                                        If Not Mid(lineArray(c), s, 1) Like "[0-9_]" Then Exit For
                                    Next s
                                    t = s - 1
                                    lineArray(c) = Mid(lineArray(c), s) & Left(lineArray(c), t)
                                End If

                                'Change Type Industrial to Basic
                                If lineArray(c) = "Industrial" Then lineArray(c) = "Basic"
                            End If
                            'Change Residuals to Percentages
                            If c < UBound(lineArray) Then
                                lineOut = lineOut & lineArray(c) & ","
                            Else
                                ' Example: "12 350 340 10 -0.25" is written as
                                ' "12,350,340,10,-25". CDbl raises on a last token that is not a
                                ' number, which fails the whole file through the handler.
                                lineOut = lineOut & CDbl(lineArray(c)) * 100
                            End If
                        End If
                    Next c
                    PrintLine(outputFile_FileNumber, lineOut)
                    f = False
                End While
                FileClose(outputFile_FileNumber)
                FileClose(inputFile_FileNumber)

                'Convert the table from CSV to DBF
                Call ConvertCSVToGDB(outputFilename, outputTableName)
                Return True
            Case Else 'Unknown return result
                MsgBox("Error in Convert Residual File To CSV: Unknown return value from File Out Of Date - " & fileUpToDate & ".")
                Return False
        End Select

ERROR_HANDLER:
        If outputFile_FileNumber <> 0 Then FileClose(outputFile_FileNumber)
        If inputFile_FileNumber <> 0 Then FileClose(inputFile_FileNumber)
        If Err.Number <> 514 Then
            Dim s As String
            s = "Convert Residual File To CSV: Error " & Str(Err.Number) & " - " & Err.Description

            MsgBox(s, MsgBoxStyle.OkOnly, "Error")

        End If
        Return False

    End Function

    ''' <summary>
    ''' Returns one of the status strings that the two converters match word for word, so a text
    ''' changed here must also change in their Select Case.
    ''' </summary>
    Private Function fileOutOfDate(ByRef prnBaseFilename As String, ByRef extension As String) As String
        On Error GoTo ERROR_HANDLER

        If prnBaseFilename = "" Then
            MessageBox.Show("Error in File Out Of Date: No filename specified.")
            Return "Empty Filename"
        End If

        Dim csvFilename As String
        Dim fileStatus As Integer
        Dim msg As String

        Dim fileDateDifference As Date
        Dim csvFileDate As Date

        Dim prnFilename As String

        ' With no extension, the base name itself is the source file; the CSV name is always the
        ' base name plus .csv.
        If extension = "" Then
            prnFilename = prnBaseFilename
        Else
            prnFilename = prnBaseFilename & "." & extension
        End If

        If Not File.Exists(prnFilename) Then
            MessageBox.Show("Error in File Out Of Date: " & prnFilename.ToString & " does not exist.")
            Return "File does not exist"
        End If

        csvFilename = prnBaseFilename & ".csv"

        ' Without a CSV the check falls through to the final return, so the caller creates one.
        If File.Exists(csvFilename) Then
            fileDateDifference = File.GetLastWriteTime(prnFilename)
            csvFileDate = File.GetLastWriteTime(csvFilename)
            ' The CSV counts as current when its write time equals or follows the source's: a
            ' source written at 10:05 against a CSV from 10:00 gives CompareTo 1 and "CSV out of
            ' date".
            fileStatus = fileDateDifference.CompareTo(csvFileDate)
            If fileStatus = 1 Then
                Return "CSV out of date"
            ElseIf fileStatus = 0 Then
                Return "CSV up to date"
            ElseIf fileStatus = -1 Then
                Return "CSV up to date"
            End If
        End If
        Return "CSV out of date"

' Any failure above returns "Error", which both converters treat as a failed file.
ERROR_HANDLER:
        msg = "File Out Of Date: Error " & Str(Err.Number) & " - " & Err.Description
        MessageBox.Show(msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return "Error"

    End Function

    ''' <summary>
    ''' Writes into TELUM2011.gdb under TELUM_SYS. Errors from either tool are shown from the
    ''' geoprocessor messages, the CSV is removed and the error is passed on to the caller.
    ''' </summary>
    Private Sub ConvertCSVToGDB(ByVal objInput As Object, ByVal strOutputTable As String)
        Dim msgs As Object
        msgs = ""
        ' One geoprocessor runs both tools, so GetMessages after a failure reports the tool that
        ' just ran.
        Dim gp As Geoprocessor = New Geoprocessor

        ' Delete output file if it already exists
        Dim DelOut As ESRI.ArcGIS.DataManagementTools.Delete = New ESRI.ArcGIS.DataManagementTools.Delete(app_path & "\TELUM_SYS\TELUM2011.gdb\" & strOutputTable)
        ' Existence is checked first, so the Delete tool only runs when there is a table to
        ' remove.
        If gp.Exists(app_path & "\TELUM_SYS\TELUM2011.gdb\" & strOutputTable, msgs) Then
            Try
                gp.Execute(DelOut, Nothing)
            Catch ex As Exception
                MessageBox.Show(gp.GetMessages(Nothing))
                ' Removing the CSV leaves fileOutOfDate no CSV to compare, so the next call
                ' reports it out of date and converts the file again.
                File.Delete(CStr(objInput))
                Throw
            End Try
        End If

        'Create a new table
        Dim TableToTable As ESRI.ArcGIS.ConversionTools.TableToTable = New ESRI.ArcGIS.ConversionTools.TableToTable( _
            objInput, app_path & "\TELUM_SYS\TELUM2011.gdb", strOutputTable)

        ' Execute the Table to Table tool
        Try
            ' objInput is the CSV path; the new table takes strOutputTable as its name inside
            ' TELUM2011.gdb.
            gp.Execute(TableToTable, Nothing)
        Catch ex As Exception
            MessageBox.Show(gp.GetMessages(Nothing))
            File.Delete(CStr(objInput))
            Throw
        End Try
    End Sub


End Module
