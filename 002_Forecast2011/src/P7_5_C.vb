Public Class P7_5_C

    Private Sub P7_5_C_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Type II constraints are by zone only, so they have no type column.
        colType.Visible = (lblColno.Text <> "2")
        Dim rs As DAO.Recordset = bl_forecast_in.OpenRecordset("const", DAO.RecordsetTypeEnum.dbOpenDynaset)
        Do While Not rs.EOF
            If IsShownConstraint(rs) Then dgvConstraints.Rows.Add(rs.Fields("zone").Value, rs.Fields("type").Value, rs.Fields("value").Value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        TELUMFORMReturnValue = TELUMExit
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        TELUMFORMReturnValue = TELUMBack
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim rs As DAO.Recordset
        Dim r, c As Integer

        ' Every cell of a row must hold a number before anything is saved.
        For r = 0 To dgvConstraints.Rows.Count - 1
            If Not dgvConstraints.Rows(r).IsNewRow Then
                For c = 0 To 2
                    If dgvConstraints.Columns(c).Visible And Not IsNumeric(dgvConstraints.Rows(r).Cells(c).Value) Then
                        MsgBox("Please enter a number for the zone, type and value of every constraint.", MsgBoxStyle.OkOnly, "TELUM")
                        Exit Sub
                    End If
                Next c
            End If
        Next r

        ' The rows shown replace the stored rows of this type, year and kind.
        rs = bl_forecast_in.OpenRecordset("const", DAO.RecordsetTypeEnum.dbOpenDynaset)
        Do While Not rs.EOF
            If IsShownConstraint(rs) Then rs.Delete()
            rs.MoveNext()
        Loop
        For r = 0 To dgvConstraints.Rows.Count - 1
            If Not dgvConstraints.Rows(r).IsNewRow Then
                rs.AddNew()
                rs.Fields("year").Value = lblYear.Text
                rs.Fields("conType").Value = lblColno.Text
                rs.Fields("EMPHH").Value = lblEMPHH.Text
                rs.Fields("zone").Value = dgvConstraints.Rows(r).Cells(0).Value
                If colType.Visible Then
                    rs.Fields("type").Value = dgvConstraints.Rows(r).Cells(1).Value
                    If lblEMPHH.Text = "Employees" Then
                        rs.Fields("typename").Value = employment_category(CInt(dgvConstraints.Rows(r).Cells(1).Value))
                    Else
                        rs.Fields("typename").Value = household_Category(CInt(dgvConstraints.Rows(r).Cells(1).Value))
                    End If
                End If
                rs.Fields("value").Value = dgvConstraints.Rows(r).Cells(2).Value
                rs.Update()
            End If
        Next r
        rs.Close()

        TELUMFORMReturnValue = TELUMNext
        Me.Close()
    End Sub

    ' True for a const row of the type, year and kind that this editor shows.
    Private Function IsShownConstraint(ByVal rs As DAO.Recordset) As Boolean
        Return CStr(rs.Fields("year").Value) = lblYear.Text And CStr(rs.Fields("conType").Value) = lblColno.Text And LCase(CStr(rs.Fields("EMPHH").Value)) = LCase(lblEMPHH.Text)
    End Function

End Class
