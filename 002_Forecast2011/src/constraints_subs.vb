''' <summary>
''' Runs the constraint dialogs for the forecast and tracks which forecast periods carry
''' constraints. Each dialog function fills labels on a form, shows it modally, then returns
''' whatever TELUMFORMReturnValue holds once the dialog closes. DisplayConstraint scans the
''' ifConstraint flags to list the forecast years that have constraints and steps the user through
''' their summary forms, going back on request. calculateifcon turns the four per-type flags of one
''' year into one code, and CopyConstraints copies database rows from the year one lag step earlier.
''' They share curr_year, lag_year, ifConstraint and TELUMFORMReturnValue.
''' </summary>
Module constraints_subs
    ''' <summary>
    ''' Holds forecast years in slots 1 to numSummaryForms; slot 0 is not used, so at most ten years
    ''' fit.
    ''' </summary>
    Public SummaryForms(10) As Short
    Public numSummaryForms As Short
    Public Function EditConstraint(ByVal ConstraintType As Short) As Short
        Dim lblConstraintType As String
        Dim RomanType As String
        Dim P7_5_BoxC As New P7_5_BC
        ' The type passes through the label as text; with Option Strict Off the Select compares
        ' that text to the integer cases.
        P7_5_BoxC.lblConstraintType.Text = CStr(ConstraintType)
        lblConstraintType = P7_5_BoxC.lblConstraintType.Text
        Select Case lblConstraintType
            Case 1
                RomanType = "I"
            Case 2
                RomanType = "II"
            Case 3
                RomanType = "III"
            Case 4
                RomanType = "IV"
        End Select
        ' A type outside 1 to 4 leaves RomanType unassigned, so the text ends without a numeral.
        P7_5_BoxC.lblConstraintTypeDesc.Text = "Select Constraints for" & " Constraint Type " & RomanType

        P7_5_BoxC.ShowDialog()
        EditConstraint = TELUMFORMReturnValue
        P7_5_BoxC.Dispose()
    End Function

    Public Function TELUM_FORM(ByVal ConstraintType As Short, ByVal emphh As String, ByVal Period As Short, ByVal buttons As Short) As Short
        'Set the Constraint Type
        P7_5_C.lblColno.Text = CStr(ConstraintType)
        ' Only the exact values Employee and Household get a plural label; any other value leaves
        ' lblEMPHH as it was.
        If emphh = "Employee" Then
            P7_5_C.lblEMPHH.Text = "Employees"
        ElseIf emphh = "Household" Then
            P7_5_C.lblEMPHH.Text = "Households"
        End If
        'Set the Period
        P7_5_C.lblYear.Text = CStr(Period)
        ' The description starts with the period. For example, type 3 for Household in 2020 gives
        ' "2020 Absolute Maximum Household Constraint By Type and Zone".
        Select Case ConstraintType
            Case 1
                P7_5_C.lblConstraintDescription.Text = Period & " Absolute " & emphh & " Constraint By Type and Zone"
            Case 2
                P7_5_C.lblConstraintDescription.Text = Period & " Absolute Total " & emphh & " Constraint By Zone"
            Case 3
                P7_5_C.lblConstraintDescription.Text = Period & " Absolute Maximum " & emphh & " Constraint By Type and Zone"
            Case 4
                P7_5_C.lblConstraintDescription.Text = Period & " Absolute Minimum " & emphh & " Constraint By Type and Zone"
            Case Else
        End Select

        P7_5_C.ShowDialog()
        TELUM_FORM = TELUMFORMReturnValue

        P7_5_C.Dispose()
    End Function

    Public Function CopyConstraints(ByRef aYear As String, ByRef aConstraintType As String, ByRef emphh As String)
        Dim CurrYr, BYear As Short
        CurrYr = CInt(curr_year)
        ' BYear is the step between forecast years. For example, curr_year 2010 and lag_year 2005
        ' give 5.
        BYear = CurrYr - CInt(lag_year)
        Dim theConn As New ADODB.Connection
        Dim rs As New ADODB.Recordset

        ' Copying happens only for years after the current year; for other years nothing is opened
        ' or written.
        If CInt(aYear) > CurrYr Then
            theConn.Open("Provider=Microsoft.Jet.OLEDB.4.0; Data Source= " & app_path & "\TELUM_SYS\BL_FORCST_IN2.mdb")
            Try
            ' Reads the rows of the source year, one step earlier, that have the same contype and
            ' emphh. For example, aYear 2020 with a step of 5 reads 2015.
            rs.Open("select * from const where [year] = " & CInt(aYear) - BYear & " and [contype] = " & CInt(aConstraintType) & " and [emphh] = '" & Replace(emphh, "'", "''") & "'", theConn)
            Do While Not rs.EOF
                ' Each source row is inserted again under the target year. Text fields have their
                ' single quotes doubled so they fit inside the SQL literal, and numeric fields are
                ' written as they are.
                theConn.Execute("insert into const([year], [conType], [EMPHH], [zone], [type], [typename], [value]) values (" & CInt(aYear) & "," & rs.Fields("conType").Value & ",'" & Replace(rs.Fields("emphh").Value & "", "'", "''") & "'," & rs.Fields("zone").Value & "," & rs.Fields("type").Value & ",'" & Replace(rs.Fields("typename").Value & "", "'", "''") & "'," & rs.Fields("value").Value & ")")
                rs.MoveNext()
            Loop
            Finally
                ' The recordset is closed only when it actually opened, so a failed Open still
                ' reaches the connection Close.
                If (rs.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then rs.Close()
                theConn.Close()
            End Try
        End If
    End Function

    Public Function DisplayConstraint() As Short

        Dim FirstForecastYr As Short = CShort(Int(CDbl(curr_year)))
        Dim LagYr As Short = CShort(FirstForecastYr - Int(CDbl(lag_year)))
        Dim LastForecastYr As Integer
        Dim NumberOfConstraints As Short = CShort((LastForecastYr - FirstForecastYr) / LagYr)
        Dim i, j, k As Integer

        numSummaryForms = 0

        ' For each forecast period, the first set flag found (any type 1 to 4, either index 1 or
        ' 2) adds that period's year once, then both loops are left.
        For j = 1 To Int(CDbl(forecast_time_pds))
            Dim Found As Boolean = False
            For i = 1 To 4
                For k = 1 To 2
                    If ifConstraint(i, j, k) = True Then
                        numSummaryForms = numSummaryForms + 1
                        ' Period j maps to year FirstForecastYr + LagYr*j. For example, 2010 with
                        ' a step of 5 and j = 2 gives 2020.
                        SummaryForms(numSummaryForms) = FirstForecastYr + LagYr * j
                        Found = True
                        Exit For
                    End If

                Next k
                If Found = True Then Exit For
            Next i
        Next j

        Dim ReturnValue
        For i = 1 To numSummaryForms
            ReturnValue = ConstraintSummaryForm(SummaryForms(i))

            ' A return of 4 moves on to the next year, and 1 stops with TELUMFORMReturnValue 1. A
            ' return of 2 steps back one year, or at the first year stops with 2.
            Select Case ReturnValue
                Case 4
                Case 2
                    If i > 1 Then
                        ' Subtracting 2 before Next adds 1 gives a net step back. For example, i =
                        ' 3 becomes 1, then 2, so the previous year's form shows again.
                        i = i - 2
                    Else
                        TELUMFORMReturnValue = 2
                        Exit Function
                    End If
                Case 1
                    TELUMFORMReturnValue = 1
                    Exit Function

            End Select

        Next i

        ' Reached only after every summary form has been passed with a return that is not 1 or 2.
        P7_3.Show()
    End Function

    Public Function ConstraintSummaryForm(ByRef aYear As Short)

        Dim x
        Dim theConstraintSummaryForm As New P7_5_5
        theConstraintSummaryForm.lblYear.Text = CStr(aYear)
        ' The year label is set before Form_LoadData, so the form loads with that year available.
        theConstraintSummaryForm.Form_LoadData()
        theConstraintSummaryForm.ShowDialog()
        x = TELUMFORMReturnValue
        theConstraintSummaryForm.Dispose()
        theConstraintSummaryForm = Nothing
        ConstraintSummaryForm = x
    End Function

    Public Function calculateifcon(ByRef fyear As Short, ByRef emphh As String) As Integer
        Dim BaseYr As Short = CShort(Int(curr_year))
        Dim LagYr As Short = BaseYr - Int(lag_year)
        Dim i As Short
        ' Converts the year into a period index. For example, 2020 with base 2010 and a step of 5
        ' gives 2; CShort rounds when the division is not exact.
        Dim ConstraintPeriod As Short = CShort((fyear - BaseYr) / LagYr)
        Dim ifCon(4) As Boolean

        For i = 1 To 4
            ' Index 1 of ifConstraint is read for Employee and index 2 for any other value.
            If emphh = "Employee" Then
                ifCon(i) = ifConstraint(i, ConstraintPeriod, 1)
            Else
                ifCon(i) = ifConstraint(i, ConstraintPeriod, 2)
            End If
        Next i

        ' Types 1 to 3 map to codes 0 to 7 in the order none, 1, 2, 3, 1+2, 1+3, 2+3, 1+2+3, and
        ' type 4 adds 8. For example, types 1, 3 and 4 give 5 + 8 = 13.
        If ifCon(1) = False Then
            If ifCon(2) = False Then
                If ifCon(3) = False Then
                    If ifCon(4) = False Then
                        calculateifcon = 0
                    Else
                        calculateifcon = 8
                    End If
                Else
                    If ifCon(4) = False Then
                        calculateifcon = 3
                    Else
                        calculateifcon = 11
                    End If
                End If
            Else
                If ifCon(3) = False Then
                    If ifCon(4) = False Then
                        calculateifcon = 2
                    Else
                        calculateifcon = 10
                    End If
                Else
                    If ifCon(4) = False Then
                        calculateifcon = 6
                    Else
                        calculateifcon = 14
                    End If
                End If
            End If
        Else
            If ifCon(2) = False Then
                If ifCon(3) = False Then
                    If ifCon(4) = False Then
                        calculateifcon = 1
                    Else
                        calculateifcon = 9
                    End If
                Else
                    If ifCon(4) = False Then
                        calculateifcon = 5
                    Else
                        calculateifcon = 13
                    End If
                End If
            Else
                If ifCon(3) = False Then
                    If ifCon(4) = False Then
                        calculateifcon = 4
                    Else
                        calculateifcon = 12
                    End If
                Else
                    If ifCon(4) = False Then
                        calculateifcon = 7
                    Else
                        calculateifcon = 15
                    End If
                End If
            End If
        End If
    End Function

    Public Function RemoveConstraint(ByVal ConstraintType As Short, ByVal fyear As Short, ByVal emphh As String) As Boolean
    End Function

    ''' <summary>
    ''' Clears the flags of one constraint type for periods 1 to 10 and both indexes, whatever the
    ''' forecast length is.
    ''' </summary>
    Public Function RemoveAllConstraint(ByVal ConstraintType As Short) As Boolean
        Dim i As Integer
        Dim p As Integer

        For i = 1 To 10
            For p = 1 To 2
                ifConstraint(ConstraintType, i, p) = False
            Next p
        Next i
    End Function
End Module
