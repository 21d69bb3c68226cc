' Stand-in for one member of Visual Basic's run-time library: FileSystem.Input for an Integer.
' Under Mono that member reads the Lf and the Cr that end each line of a settings file as two
' line ends, so every second call reads an empty field. Compiled into the program, this module
' in the program's root namespace takes the unchanged Input(1, ...) calls of Load settings; it
' reads the file that FileOpen opened through Microsoft.VisualBasic's own EOF and InputString.
Module FileSystemInput

    Public Sub Input(FileNumber As Integer, ByRef Value As Integer)
        Dim field As String = ""
        Dim c As String
        ' Spaces and line breaks before a field are skipped; a comma or a line break ends it.
        Do Until EOF(FileNumber)
            c = InputString(FileNumber, 1)
            If c = "," Then Exit Do
            If c = vbCr OrElse c = vbLf Then
                If field <> "" Then Exit Do
            ElseIf c <> " " OrElse field <> "" Then
                field &= c
            End If
        Loop
        Value = CInt(field)
    End Sub

End Module
