' Turns the compiled page's text into the Win32 resource file (.res) that the build embeds in App.dll,
' where ReadStringResource reads it: one entry of type 0xEBB, name 101, after the empty first entry.
' Arguments: the text file, the .res file to write, the size the text must have.
Imports System.IO

Module PageResource
    Function Main(ByVal args() As String) As Integer
        Dim data As Byte() = File.ReadAllBytes(args(0))
        If data.Length <> CInt(args(2)) Then
            Console.Error.WriteLine(args(0) & " : error : it must hold " & args(2) & " bytes, the page's text slices, not " & data.Length & ".")
            Return 1
        End If
        Using writer As New BinaryWriter(File.Create(args(1)))
            For Each entry As Integer() In {New Integer() {0, 0, 0}, New Integer() {data.Length, &HEBB, 101}}
                writer.Write(entry(0))                      ' DataSize
                writer.Write(32)                            ' HeaderSize
                writer.Write(&HFFFF Or (entry(1) << 16))    ' TYPE, as an id
                writer.Write(&HFFFF Or (entry(2) << 16))    ' NAME, as an id
                writer.Write(New Byte(15) {})               ' DataVersion, MemoryFlags, LanguageId, Version, Characteristics
            Next
            writer.Write(data)
            writer.Write(New Byte((4 - data.Length Mod 4) Mod 4 - 1) {})
        End Using
        Return 0
    End Function
End Module
