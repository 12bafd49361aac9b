' Stand-in for the suite's outside programs that are not part of this repository: the Fortran model engines
' DATACONVERT, CALIBTEL, ATRMODT, EMPALT, DRAMT, FCSTCNVT and IMPD, and the suite's main menu Telum2011.exe.
' One assembly, copied by the build under each name where the programs start it; it acts by the name it was
' started under. Each engine reads the files the programs put in its working folder and writes, computed from
' them, the files the programs read back. Exit code 0 on success, 1 when an input is missing or unreadable.
Module Program

    Function Main() As Integer
        ' The programs may start it by a Windows path, so the name follows the last slash or backslash.
        Dim location As String = Reflection.Assembly.GetEntryAssembly().Location
        Dim name As String = Path.GetFileNameWithoutExtension(location.Substring(location.LastIndexOfAny(New Char() {"/"c, "\"c}) + 1)).ToUpperInvariant()
        Try
            Select Case name
                Case "DATACONVERT" : Calibration.DataConvert()
                Case "CALIBTEL" : Calibration.Calibtel()
                Case "ATRMODT" : Forecasting.Atrmodt()
                Case "EMPALT" : Forecasting.Empalt()
                Case "DRAMT" : Forecasting.Dramt()
                Case "FCSTCNVT" : Forecasting.Fcstcnvt()
                Case "IMPD" : Impedance.Impd()
                Case "TELUM2011"
                    ' The suite's main menu: this stand-in starts and ends. It checks nothing and grants nothing.
                Case Else
                    Console.Error.WriteLine("Unknown engine: " & name)
                    Return 1
            End Select
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine(name & ": " & ex.Message)
            Return 1
        End Try
    End Function

End Module
