' Loads three fixed-width text tables (employment, households and land use) from the TELUM_SYS
' folder under app_path and reduces each to column totals held in module-level variables. Each
' reader follows the same order: reset its totals, read every line of its file into an array,
' parse each line after the first into a row of ten-character fields, then add the needed columns
' into the totals. The employment and household readers use empl_cat_count and hh_cat_count to
' decide how many category fields a line holds, so those counts must be set before either reader
' is called.
Option Strict Off
Option Explicit On
Module read_prn_files
        ''' <summary>
        ''' The file may hold at most 801 lines, header included, because lines() and empl() are
        ''' indexed by line number up to 801.
        ''' </summary>
        Sub read_emp_prn()

        Dim i As Short
        Dim file_no, x, y, length As Object
        Dim lines(801) As String
        Dim empl(801, 10) As Single

        i = 0

        ' The totals are cleared first so that calling the reader again replaces the earlier
        ' totals instead of adding to them.
        emp1tot = 0
        emp2tot = 0
        emp3tot = 0
        emp4tot = 0
        emp5tot = 0
        emp6tot = 0
        emp7tot = 0
        emp8tot = 0
        totemp = 0

        'Open the file. The file number is retrieved from the
        'FreeFile function and is assigned to the variable file_no.
        'This is then used to refer to the open file in all further
        'code until the file is closed:

        'Read the file one line at a time and store each line of text
        'in a different element of the lines() array.
        file_no = FreeFile()
        FileOpen(file_no, app_path & "\TELUM_SYS\GIS_emp.prn", OpenMode.Input)
        ' An empty file leaves i at 0, so both loops below are skipped and every total stays 0.
        Do Until EOF(file_no)
            i = i + 1
            lines(i) = LineInput(file_no)
        Loop


        'Close the file
        FileClose(file_no)

        For x = 2 To i
            length = Len(lines(x))

            ' Field k occupies characters 1+10*(k-1) to 10*k. Val of a blank or non-numeric field
            ' gives 0, and the first field is stored but never added to any total.
            empl(x - 1, 1) = Val(Trim(Mid(lines(x), 1, 10)))
            empl(x - 1, 2) = Val(Trim(Mid(lines(x), 11, 10)))
            empl(x - 1, 3) = Val(Trim(Mid(lines(x), 21, 10)))
            empl(x - 1, 4) = Val(Trim(Mid(lines(x), 31, 10)))
            empl(x - 1, 5) = Val(Trim(Mid(lines(x), 41, 10)))
            ' The total column always follows the last category field, at position
            ' 51+10*(count-4). For example, a count of 6 puts categories in fields 2 to 7 and the
            ' total at 71. Unused category slots are zeroed, and a count outside 4 to 8 leaves
            ' columns 6 to 10 at zero.
            If empl_cat_count = 4 Then
                empl(x - 1, 6) = 0
                empl(x - 1, 7) = 0
                empl(x - 1, 8) = 0
                empl(x - 1, 9) = 0
                empl(x - 1, 10) = Val(Trim(Mid(lines(x), 51, 10)))
            ElseIf empl_cat_count = 5 Then
                empl(x - 1, 6) = Val(Trim(Mid(lines(x), 51, 10)))
                empl(x - 1, 7) = 0
                empl(x - 1, 8) = 0
                empl(x - 1, 9) = 0
                empl(x - 1, 10) = Val(Trim(Mid(lines(x), 61, 10)))
            ElseIf empl_cat_count = 6 Then
                empl(x - 1, 6) = Val(Trim(Mid(lines(x), 51, 10)))
                empl(x - 1, 7) = Val(Trim(Mid(lines(x), 61, 10)))
                empl(x - 1, 8) = 0
                empl(x - 1, 9) = 0
                empl(x - 1, 10) = Val(Trim(Mid(lines(x), 71, 10)))
            ElseIf empl_cat_count = 7 Then
                empl(x - 1, 6) = Val(Trim(Mid(lines(x), 51, 10)))
                empl(x - 1, 7) = Val(Trim(Mid(lines(x), 61, 10)))
                empl(x - 1, 8) = Val(Trim(Mid(lines(x), 71, 10)))
                empl(x - 1, 9) = 0
                empl(x - 1, 10) = Val(Trim(Mid(lines(x), 81, 10)))
            ElseIf empl_cat_count = 8 Then
                empl(x - 1, 6) = Val(Trim(Mid(lines(x), 51, 10)))
                empl(x - 1, 7) = Val(Trim(Mid(lines(x), 61, 10)))
                empl(x - 1, 8) = Val(Trim(Mid(lines(x), 71, 10)))
                empl(x - 1, 9) = Val(Trim(Mid(lines(x), 81, 10)))
                empl(x - 1, 10) = Val(Trim(Mid(lines(x), 91, 10)))
            End If


        Next

        ' Rows 1 to i-1 hold data; row i was never filled and still holds zero, so it adds
        ' nothing. For example, two data rows with 100 and 250 in column 2 give emp1tot = 350.
        For y = 1 To i
            emp1tot = (emp1tot + empl(y, 2))
            emp2tot = (emp2tot + empl(y, 3))
            emp3tot = (emp3tot + empl(y, 4))
            emp4tot = (emp4tot + empl(y, 5))
            emp5tot = (emp5tot + empl(y, 6))
            emp6tot = (emp6tot + empl(y, 7))
            emp7tot = (emp7tot + empl(y, 8))
            emp8tot = (emp8tot + empl(y, 9))
            totemp = (totemp + empl(y, 10))

        Next
 End Sub
    ''' <summary>
    ''' Same read-and-sum pattern as read_emp_prn, but each line ends with two trailing fields
    ''' instead of one, so the array has eleven columns.
    ''' </summary>
    Sub read_hh_prn()
        Dim i As Short
        Dim file_no, x, y, length As Object
        Dim lines(801) As String
        Dim hhsa(801, 11) As Single

        i = 0

        ' Reset so that repeated calls do not accumulate onto earlier results.
        hh1tot = 0
        hh2tot = 0
        hh3tot = 0
        hh4tot = 0
        hh5tot = 0
        hh6tot = 0
        hh7tot = 0
        hh8tot = 0
        tothh = 0
        totpop = 0

        'Open the file. The file number is retrieved from the
        'FreeFile function and is assigned to the variable file_no.
        'This is then used to refer to the open file in all further
        'code until the file is closed:

        'Read the file one line at a time and store each line of text
        'in a different element of the lines() array.
        file_no = FreeFile()
        FileOpen(file_no, app_path & "\TELUM_SYS\GIS_hh.prn", OpenMode.Input)
        Do Until EOF(file_no)
            i = i + 1
            lines(i) = LineInput(file_no)
        Loop


        'Close the file
        FileClose(file_no)

        For x = 2 To i
            length = Len(lines(x))

            hhsa(x - 1, 1) = Val(Trim(Mid(lines(x), 1, 10)))
            hhsa(x - 1, 2) = Val(Trim(Mid(lines(x), 11, 10)))
            hhsa(x - 1, 3) = Val(Trim(Mid(lines(x), 21, 10)))
            hhsa(x - 1, 4) = Val(Trim(Mid(lines(x), 31, 10)))
            hhsa(x - 1, 5) = Val(Trim(Mid(lines(x), 41, 10)))
            ' The two trailing fields sit right after the last category. For a count of 5 they
            ' start at 61 and 71, and for a count of 8 at 91 and 101.
            If hh_cat_count = 4 Then
                hhsa(x - 1, 6) = 0
                hhsa(x - 1, 7) = 0
                hhsa(x - 1, 8) = 0
                hhsa(x - 1, 9) = 0
                hhsa(x - 1, 10) = Val(Trim(Mid(lines(x), 51, 10)))
                hhsa(x - 1, 11) = Val(Trim(Mid(lines(x), 61, 10)))
            ElseIf hh_cat_count = 5 Then
                hhsa(x - 1, 6) = Val(Trim(Mid(lines(x), 51, 10)))
                hhsa(x - 1, 7) = 0
                hhsa(x - 1, 8) = 0
                hhsa(x - 1, 9) = 0
                hhsa(x - 1, 10) = Val(Trim(Mid(lines(x), 61, 10)))
                hhsa(x - 1, 11) = Val(Trim(Mid(lines(x), 71, 10)))
            ElseIf hh_cat_count = 6 Then
                hhsa(x - 1, 6) = Val(Trim(Mid(lines(x), 51, 10)))
                hhsa(x - 1, 7) = Val(Trim(Mid(lines(x), 61, 10)))
                hhsa(x - 1, 8) = 0
                hhsa(x - 1, 9) = 0
                hhsa(x - 1, 10) = Val(Trim(Mid(lines(x), 71, 10)))
                hhsa(x - 1, 11) = Val(Trim(Mid(lines(x), 81, 10)))
            ElseIf hh_cat_count = 7 Then
                hhsa(x - 1, 6) = Val(Trim(Mid(lines(x), 51, 10)))
                hhsa(x - 1, 7) = Val(Trim(Mid(lines(x), 61, 10)))
                hhsa(x - 1, 8) = Val(Trim(Mid(lines(x), 71, 10)))
                hhsa(x - 1, 9) = 0
                hhsa(x - 1, 10) = Val(Trim(Mid(lines(x), 81, 10)))
                hhsa(x - 1, 11) = Val(Trim(Mid(lines(x), 91, 10)))
            ElseIf hh_cat_count = 8 Then
                hhsa(x - 1, 6) = Val(Trim(Mid(lines(x), 51, 10)))
                hhsa(x - 1, 7) = Val(Trim(Mid(lines(x), 61, 10)))
                hhsa(x - 1, 8) = Val(Trim(Mid(lines(x), 71, 10)))
                hhsa(x - 1, 9) = Val(Trim(Mid(lines(x), 81, 10)))
                hhsa(x - 1, 10) = Val(Trim(Mid(lines(x), 91, 10)))
                hhsa(x - 1, 11) = Val(Trim(Mid(lines(x), 101, 10)))
            End If


        Next

        ' Columns 2 to 9 feed the eight category totals, and columns 10 and 11 feed tothh and
        ' totpop.
        For y = 1 To i
            hh1tot = (hh1tot + hhsa(y, 2))
            hh2tot = (hh2tot + hhsa(y, 3))
            hh3tot = (hh3tot + hhsa(y, 4))
            hh4tot = (hh4tot + hhsa(y, 5))
            hh5tot = (hh5tot + hhsa(y, 6))
            hh6tot = (hh6tot + hhsa(y, 7))
            hh7tot = (hh7tot + hhsa(y, 8))
            hh8tot = (hh8tot + hhsa(y, 9))

            tothh = (tothh + hhsa(y, 10))
            totpop = (totpop + hhsa(y, 11))
        Next
    End Sub
    ''' <summary>
    ''' Reads the land-use table and sums its eight value columns, then derives devtot from four of
    ''' those sums.
    ''' </summary>
    Sub read_lu_prn()
        Dim i As Short
        Dim file_no, x, y, length As Object
        Dim lines(801) As String
        Dim lusa(801, 11) As Single

        i = 0
        ' All totals start at zero because the loop below only adds to them.
        restot = 0
        indtot = 0
        comtot = 0
        strtot = 0
        vactot = 0
        unutot = 0
        ustot = 0
        areatot = 0
        file_no = FreeFile()
        ' Unlike the other two readers, this one always reads exactly nine columns, whatever the
        ' category settings.
        FileOpen(file_no, app_path & "\TELUM_SYS\GIS_lu.prn", OpenMode.Input)
        Do Until EOF(file_no)
            i = i + 1
            lines(i) = LineInput(file_no)
        Loop

        'Close the file
        FileClose(file_no)

        ' As in the other readers, the header line is skipped and line x goes into row x-1.
        For x = 2 To i

            length = Len(lines(x))

            lusa(x - 1, 1) = Val(Trim(Mid(lines(x), 1, 10)))
            lusa(x - 1, 2) = Val(Trim(Mid(lines(x), 11, 10)))
            lusa(x - 1, 3) = Val(Trim(Mid(lines(x), 21, 10)))
            lusa(x - 1, 4) = Val(Trim(Mid(lines(x), 31, 10)))
            lusa(x - 1, 5) = Val(Trim(Mid(lines(x), 41, 10)))
            lusa(x - 1, 6) = Val(Trim(Mid(lines(x), 51, 10)))
            lusa(x - 1, 7) = Val(Trim(Mid(lines(x), 61, 10)))
            lusa(x - 1, 8) = Val(Trim(Mid(lines(x), 71, 10)))
            lusa(x - 1, 9) = Val(Trim(Mid(lines(x), 81, 10)))

        Next
        ' Column 2 feeds restot and column 9 feeds areatot, with the columns between them mapped
        ' in order to the remaining totals.
        For y = 1 To i
            restot = (restot + lusa(y, 2))
            indtot = (indtot + lusa(y, 3))
            comtot = (comtot + lusa(y, 4))
            strtot = (strtot + lusa(y, 5))
            vactot = (vactot + lusa(y, 6))
            unutot = (unutot + lusa(y, 7))
            ustot = (ustot + lusa(y, 8))
            areatot = (areatot + lusa(y, 9))
        Next

        ' devtot adds only the residential, commercial, industrial and street totals. It excludes
        ' vactot, unutot, ustot and areatot, so with 10, 5, 3 and 2 it is 20 whatever the other
        ' columns hold.
        devtot = restot + comtot + indtot + strtot


    End Sub
End Module
