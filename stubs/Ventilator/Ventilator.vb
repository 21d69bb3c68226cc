' Stand-in for the ventilator, a device that is not rebuilt here. It sits at the far end of the
' serial line (the path given as its argument), holds the seven settings, takes IS frames and
' setting lines into them, answers GS with them and prints each command that it receives.
' Commands come with no separators, so each two-letter code is followed by the fixed number of
' characters that it takes. The Cr that the program sends after RC and LC is skipped, so RC and LC
' typed as script lines, which go out without it, read the same.
Imports System.IO
Imports System.Text

Module Ventilator

    ' The settings in the order of the IS frame and of the GS reply, at the form's defaults.
    Private ReadOnly Order As String() = {"RR", "FL", "PP", "PS", "IE", "SF", "SR"}
    Private ReadOnly Settings As New Dictionary(Of String, String) From {
        {"RR", "055"}, {"FL", "0300"}, {"PP", "120"}, {"PS", "150"}, {"IE", "40"}, {"SF", "100"}, {"SR", "200"}}
    ' Characters after each code: the setting's digits and the 27-character IS frame.
    Private ReadOnly Widths As New Dictionary(Of String, Integer) From {
        {"RR", 3}, {"FL", 4}, {"PP", 3}, {"PS", 3}, {"IE", 2}, {"SF", 3}, {"SR", 3}, {"IS", 27}}

    Sub Main(args As String())
        Using port As New FileStream(args(0), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            Console.WriteLine("Ventilator stand-in on " & args(0))
            Do
                Dim code As String = ReadChars(port, 2)
                Dim key As String = code.ToUpperInvariant()
                Dim rest As String = ""
                If Widths.ContainsKey(key) Then rest = ReadChars(port, Widths(key))
                If key = "IS" Then
                    Dim fields As String() = rest.Split(","c)
                    If fields.Length = Order.Length Then
                        For i As Integer = 0 To Order.Length - 1
                            Settings(Order(i)) = fields(i)
                        Next
                    End If
                ElseIf key = "GS" Then
                    Dim frame As String = String.Join(",", Array.ConvertAll(Order, Function(name) Settings(name)))
                    Dim bytes As Byte() = Encoding.ASCII.GetBytes(frame)
                    port.Write(bytes, 0, bytes.Length)
                    port.Flush()
                    rest = " -> " & frame
                ElseIf Settings.ContainsKey(key) Then
                    Settings(key) = rest
                End If
                Console.WriteLine(code & rest)
            Loop
        End Using
    End Sub

    ' Waits for count characters from the line, Cr aside.
    Private Function ReadChars(port As Stream, count As Integer) As String
        Dim text As New StringBuilder()
        While text.Length < count
            Dim b As Integer = port.ReadByte()
            If b < 0 Then Throw New EndOfStreamException("The serial line was closed.")
            If b <> AscW(ControlChars.Cr) Then text.Append(ChrW(b))
        End While
        Return text.ToString()
    End Function

End Module
