' Loads and rewrites vehicle description files, which are read and written as code page 1250 text.
' The constructor pulls the manufacturer and type from the two lines after a [friendlyname]
' marker, and the text between [description] and [end]. The save method writes those fields back
' into the same layout and copies every other line unchanged.
Imports System.Text

Public Class Vehicle
    Public path, manufactor, type, description As String
    Sub New(ByVal path As String)
        ' Splitting only on CR leaves a leading LF on each line after the first, so markers are
        ' found after trimming.
        Dim lines As String() = My.Computer.FileSystem.ReadAllText(path, System.Text.Encoding.GetEncoding(1250)).Split(ControlChars.Cr)
        Me.path = path
        For i = 0 To lines.Length - 1
            If lines(i).TrimStart(ControlChars.Cr, ControlChars.CrLf, ControlChars.NewLine, ControlChars.Lf).StartsWith("[friendlyname]") Then
                manufactor = lines(i + 1).Trim
                type = lines(i + 2).Trim
            ElseIf lines(i).Trim.StartsWith("[description]") Then
                ' Collects lines up to the next one starting with [end], joining them with CRLF;
                ' the [end] line itself is not kept.
                Do
                    i += 1
                    If lines(i).Trim.StartsWith("[end]") Then Exit Do
                    If description = "" Then
                        description = lines(i).Trim
                    Else
                        description &= ControlChars.CrLf & lines(i).Trim
                    End If
                Loop
            End If
        Next
    End Sub

    Sub save(Optional ByVal path As String = "")
        If path = "" Then
            path = Me.path
            ' With no path given, each sibling file named after this file's base name plus
            ' anything and ending in .dsc is rewritten by a recursive call, then this file's own
            ' path is rewritten.
            For Each f In My.Computer.FileSystem.GetFiles(path.Replace(IO.Path.GetFileName(path), ""), FileIO.SearchOption.SearchTopLevelOnly, IO.Path.GetFileNameWithoutExtension(path) & "*.dsc")
                save(f)
            Next
        End If
        Dim lines As String() = My.Computer.FileSystem.ReadAllText(path, System.Text.Encoding.GetEncoding(1250)).Split(ControlChars.Cr)
        Dim dsc As String = ""
        ' While true, the old description lines are dropped; the [end] line clears it and is
        ' itself copied.
        Dim dontcopy As Boolean = False
        For i = 0 To lines.Length - 1
            If lines(i).TrimStart(ControlChars.Cr, ControlChars.CrLf, ControlChars.NewLine, ControlChars.Lf).StartsWith("[friendlyname]") Then
                ' The replaced manufacturer and type lines are copied to the output on the next
                ' two iterations.
                lines(i + 1) = manufactor
                lines(i + 2) = type
            ElseIf lines(i).Trim.StartsWith("[description]") Then
                dsc &= ControlChars.CrLf & "[description]" & ControlChars.CrLf & description
                dontcopy = True
            ElseIf lines(i).Trim.StartsWith("[end]") And dontcopy Then
                dontcopy = False
            End If
            ' Lines are rejoined with CRLF after their leading LF is stripped.
            If dsc = "" And Not dontcopy Then
                dsc = lines(i).TrimStart(ControlChars.Cr, ControlChars.CrLf, ControlChars.NewLine, ControlChars.Lf)
            ElseIf Not dontcopy Then
                dsc &= ControlChars.CrLf & lines(i).TrimStart(ControlChars.Cr, ControlChars.CrLf, ControlChars.NewLine, ControlChars.Lf)
            End If
        Next
        My.Computer.FileSystem.WriteAllText(path, dsc, False, System.Text.Encoding.GetEncoding(1250))
    End Sub
End Class
