Partial Module ComputeDensities

    Public Function UpdateMappingOptionDBs() As Boolean

        On Error GoTo ERROR_HANDLER

        ' Stops at the first step that returns False, so densities and gradients are computed only
        ' after neighbours succeed.
        If True <> findAdjacentNeighbors() Then Return False
        If True <> computeWeightedDensitiesAndDensityGradient() Then Return False

        Return True

ERROR_HANDLER:
        Dim s As String
        s = "UpdateMappingOptionDBs: Error " & Str(Err.Number) & " - " & Err.Description

        MsgBox(s, MsgBoxStyle.OkOnly, "Error")

        Return False

    End Function

End Module
