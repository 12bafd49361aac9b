' Stand-in help viewer: the programs' help file (TelumHelp.chm) and a viewer for it are not to be had here.
' Mono's Windows Forms runs the program that MONO_HELP_VIEWER names (the helpviewer script beside this exe) with
' one argument, "file" or "file::/topic"; this window shows which file and topic were asked for.
Module Program
    Sub Main(args As String())
        Dim request = String.Join(" ", args)
        Dim parts = request.Split({"::"}, 2, StringSplitOptions.None)
        Dim topic = If(parts.Length > 1, parts(1).TrimStart("/"c), "(contents)")
        Dim viewer As New Form With {.Text = "TELUM Help", .ClientSize = New Drawing.Size(460, 130), .StartPosition = FormStartPosition.CenterScreen}
        viewer.Controls.Add(New Label With {.Name = "lblRequest", .AutoSize = False, .Bounds = New Drawing.Rectangle(12, 12, 436, 70),
            .Text = "Help file: " & parts(0) & vbCrLf & "Topic: " & topic & vbCrLf & vbCrLf & "The help file itself is not installed."})
        Dim close As New Button With {.Text = "Close", .Bounds = New Drawing.Rectangle(373, 92, 75, 26), .DialogResult = DialogResult.OK}
        viewer.Controls.Add(close)
        viewer.AcceptButton = close
        Console.WriteLine("Help file: " & parts(0) & "; topic: " & topic)
        viewer.ShowDialog()
    End Sub
End Module
