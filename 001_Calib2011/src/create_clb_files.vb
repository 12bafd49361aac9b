Module create_clb_files

    ''' <summary>
    ''' Writes one file, clbe&lt;n&gt;.out, per employment category under app_path\TELUM_SYS\CALIB.
    ''' OpenMode.Output replaces any existing file of the same name.
    ''' </summary>
    Sub create_emp_crd()

        'GEtting free file no. to open Eclbe files 
        'prepare data that has to be written to each of the Eclbe files

        Dim nFile As Integer
        Dim file_name As String
        Dim top_string As String
        Dim emp_type As Integer
        Dim hh_type As Integer

        'Open files
        top_string = ""
        For emp_type = 1 To empl_cat_count

            'for employment equation
            nFile = FreeFile()
            file_name = "clbe" & emp_type & ".out"
            FileOpen(nFile, app_path + "\TELUM_SYS\CALIB\" & file_name, OpenMode.Output)
            'print region name and zone number first
            PrintLine(nFile, "Region Name: " + region_name + " ; Number of zones: " + zone_number)
            PrintLine(nFile, "Employment Type " & emp_type & " - " & employment_category(emp_type))
            ' The fields in this control row are separated by four spaces, not held in fixed
            ' columns, so a two-digit count moves every later field one place right.
            PrintLine(nFile, Space(6) & "0" & Space(4) & "1" & Space(4) & emp_type & Space(4) & hh_cat_count & Space(4) & empl_cat_count & Space(4) & e_num_lu_var & Space(4) & e_num_hh_var & Space(4) & "1")
            ' Each value is right-aligned in its width, and anything longer keeps only its
            ' leftmost characters, so a six-digit zone_number still fits in 7 but a six-character
            ' flag is cut to 5.
            PrintLine(nFile, PadRightString(zone_number, 7) & PadRightString(e_scale_imped, 5) & PadRightString(e_corr_func, 5) & PadRightString(e_travel_func, 5) & PadRightString(e_residuals, 5) & PadRightString(e_output_wktrip, 5) & PadRightString(e_print_std, 5))
            ' column heading row 6
            top_string = ""
            For hh_type = 1 To hh_cat_count
                ' The household labels head the columns, 8 characters each, so a label such as
                ' "HHINCOME1" is written as "HHINCOME".
                top_string = top_string + PadRightString(household_Category(hh_type), 8)
            Next hh_type
            PrintLine(nFile, top_string)
            PrintLine(nFile, PadRightString("ALPHA", 8) & PadRightString("BETA", 8) & PadRightString("EMPLOY", 8) & PadRightString("TOT", 8) & PadRightString("LND1-LAG", 8))
            PrintLine(nFile, PadRightString(e_tr_func, 8) & PadRightString(e_beta, 8) & PadRightString(e_emp_attr, 8) & PadRightString(e_land_attr, 8) & PadRightString(e_lag_term, 8))
            PrintLine(nFile, Space(3) & e_reg_run & Space(3) & e_num_parm_examined)
            Call FileClose(nFile)
        Next emp_type
    End Sub


    ''' <summary>
    ''' Writes one file, clbh&lt;n&gt;.out, per household category, in the same layout as the
    ''' employment files plus a conversion matrix.
    ''' </summary>
    Sub create_hh_crd()

        'GEtting free file no. to open Hhclb files 
        'prepare data that has to be written to each of the Hhclb files

        Dim nFile As Integer
        Dim file_name As String
        Dim b As Integer, i As Integer, hh_type As Integer, empl_type As Integer
        Dim hh_type1 As String
        Dim hh_type2 As String
        Dim hh_type_string As String

        For hh_type = 1 To hh_cat_count
            'Open files for household equations
            nFile = FreeFile()
            file_name = "clbh" & CStr(hh_type) & ".out"
            FileOpen(nFile, app_path + "\TELUM_SYS\CALIB\" & file_name, OpenMode.Output)
            Try
            'print region name and zone number first
            PrintLine(nFile, "Region Name: " + region_name + " ; Number of zones: " + zone_number)
            PrintLine(nFile, "Household Type " & CStr(hh_type) & "- " & household_Category(hh_type))

            ' The seventh field repeats hh_cat_count where the employment file writes its own
            ' variable count.
            PrintLine(nFile, Space(6) & "1" & Space(4) & "1" & Space(4) & hh_type & Space(4) & hh_cat_count & Space(4) & empl_cat_count & Space(4) & d_num_lu_var & Space(4) & hh_cat_count & Space(4) & d_lag_hh)
            PrintLine(nFile, PadRightString(zone_number, 7) & PadRightString(d_scale_imped, 5) & PadRightString(d_corr_func, 5) & PadRightString(d_travel_func, 5) & PadRightString(d_residuals, 5) & PadRightString(d_output_wktrip, 5) & PadRightString(d_print_std, 5))
            ' column heading row 6

            hh_type_string = ""
            For i = 1 To hh_cat_count
                hh_type_string = hh_type_string & PadRightString(household_Category(i), 8)
            Next i
            PrintLine(nFile, hh_type_string)

            'Convert matrix row
            hh_type1 = ""
            hh_type2 = ""
            ' The first four labels go on the ALPHA heading row after RESLND, and the rest go on
            ' the next row before LAMBDA. With 6 categories that gives 4 labels on one row and 2
            ' plus LAMBDA on the next.
            For i = 1 To hh_cat_count
                If i > 4 Then
                    hh_type2 = hh_type2 & PadRightString(household_Category(i), 8)
                Else
                    hh_type1 = hh_type1 & PadRightString(household_Category(i), 8)
                End If
            Next i
            'Convert Matrix
            For empl_type = 1 To empl_cat_count
                ' Writes one row per employment category, each with hh_cat_count values in
                ' 7-character columns.
                hh_type_string = ""
                For i = 1 To hh_cat_count

                    hh_type_string = hh_type_string & PadRightString(conv_matrix(empl_type, i), 7)
                Next i
                PrintLine(nFile, hh_type_string)
            Next empl_type
            PrintLine(nFile, PadRightString("ALPHA", 8) & PadRightString("BETA", 8) & PadRightString("VACDEV", 8) & PadRightString("PERDEV", 8) & PadRightString("RESLND", 8) & hh_type1)

            If hh_cat_count > 4 Then
                PrintLine(nFile, hh_type2 & PadRightString("LAMBDA", 8))
            Else
                PrintLine(nFile, PadRightString("LAMBDA", 8))
            End If

            Dim theta As String
            theta = ""
            ' Only counts from 4 to 8 have a coefficient table, and any other count leaves theta
            ' empty, so the row ends after RESLND. Each value is rounded to 4 places and
            ' right-aligned in 8, so 0.123456 is written as "  0.1235".
            If hh_cat_count = 4 Then
                For b = 1 To 4
                    theta = theta & PadRightString(Math.Round(CDbl(d_hhcat4(hh_type, b)), 4), 8)
                Next b
            ElseIf hh_cat_count = 5 Then
                For b = 1 To 5
                    theta = theta & PadRightString(Math.Round(CDbl(d_hhcat5(hh_type, b)), 4), 8)
                Next b
            ElseIf hh_cat_count = 6 Then
                For b = 1 To 6
                    theta = theta & PadRightString(Math.Round(CDbl(d_hhcat6(hh_type, b)), 4), 8)
                Next b
            ElseIf hh_cat_count = 7 Then
                For b = 1 To 7
                    theta = theta & PadRightString(Math.Round(CDbl(d_hhcat7(hh_type, b)), 4), 8)
                Next b
            ElseIf hh_cat_count = 8 Then
                For b = 1 To 8
                    theta = theta & PadRightString(Math.Round(CDbl(d_hhcat8(hh_type, b)), 4), 8)
                Next b
            End If

            PrintLine(nFile, PadRightString(d_tr_func, 8) & PadRightString(d_beta, 8) & PadRightString(d_vac_dev_land, 8) & PadRightString(d_pct_dev_land, 8) & PadRightString(d_res_attr, 8) & theta)

            PrintLine(nFile, PadRightString(d_lag_term, 8))
            PrintLine(nFile, Space(3) & d_reg_run & Space(3) & d_num_parm_examined)
            Finally
                Call FileClose(nFile)
            End Try
        Next hh_type
    End Sub

    Function PadRightString(ByVal Astring As String, ByVal width As Integer) As String

        'This function takes a string and expands it to a specified width.
        'The default is to pad the string on the _left_.

        Dim i As Integer

        ' The result is always exactly width characters. Nothing counts as length 0 and comes back
        ' as all spaces.
        PadRightString = Astring


        'If the string is too short, pad it first:

        If Len(Astring) < width Then

            For i = 1 To (width - Len(Astring))

                PadRightString = " " & PadRightString

            Next i


            'If the string is too long, shorten it first:
        ElseIf Len(Astring) > width Then

            PadRightString = SizeString(Astring, width)

        End If

    End Function

    Function PadLeftString(ByVal Astring As String, ByVal width As Integer) As String

        'This function takes a string and expands it to a specified width.
        'The string is padded on the _right_.

        Dim i As Integer

        ' This left-aligns the text, the mirror of PadRightString, and the result again has
        ' exactly width characters.
        PadLeftString = Astring


        'If the string is too short, pad it first:

        If Len(Astring) < width Then

            For i = 1 To (width - Len(Astring))

                PadLeftString += " "

            Next i


            'If the string is too long, shorten it first:
        ElseIf Len(PadLeftString) > width Then

            PadLeftString = SizeString(Astring, width)

        End If

    End Function

    Function SizeString(ByVal Astring As String, ByVal width As Integer) As String

        'This function takes a string and makes it a especific width.
        'The extra characters on the right are chopped off.

        Dim i As Integer

        SizeString = ""

        ' Mid returns "" past the end of the string, so a short input comes back unchanged, and a
        ' width of 0 or less gives "".
        For i = 1 To width

            SizeString = SizeString & Mid(Astring, i, 1)

        Next i

    End Function


End Module
