''' <summary>
''' Packs a text file into a .res file for the Visual Basic compiler, as the Win32 resource of type
''' 101 (language neutral) that a compiled page class reads its literal text from.
''' Usage: StringResource TEXTFILE RESFILE
''' </summary>
Module StringResource
    Sub Main(ByVal args() As String)
        Dim data As Byte() = IO.File.ReadAllBytes(args(0))
        Using writer As New IO.BinaryWriter(IO.File.Create(args(1)))
            ' The empty entry that opens a .res file: DataSize 0, HeaderSize 32, type 0, name 0.
            writer.Write(0) : writer.Write(32) : writer.Write(&HFFFF) : writer.Write(&HFFFF) : writer.Write(New Byte(15) {})
            ' DataSize, HeaderSize, type 101, name 101 (Mono matches 101 against the name), then
            ' DataVersion, MemoryFlags, LanguageId, Version and Characteristics, all 0; the data
            ' follows, padded to 4 bytes.
            writer.Write(data.Length) : writer.Write(32) : writer.Write(&H65FFFF) : writer.Write(&H65FFFF) : writer.Write(New Byte(15) {})
            writer.Write(data)
            writer.Write(New Byte((4 - data.Length Mod 4) Mod 4 - 1) {})
        End Using
    End Sub
End Module
