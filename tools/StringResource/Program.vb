''' <summary>
''' StringResource SOURCE TARGET: writes TARGET as a Win32 resource file (.res) that holds the bytes
''' of SOURCE as one resource of numeric type 0xEBB and numeric name 101, the string resource that
''' ASP.NET's precompiled pages read their static HTML from. The file starts with the empty entry
''' that every .res file starts with.
''' </summary>
Module Program
    Sub Main(ByVal args As String())
        Dim data As Byte() = IO.File.ReadAllBytes(args(0))
        Using writer As New IO.BinaryWriter(IO.File.Create(args(1)))
            For Each entry As Integer() In {New Integer() {0, 0, 0}, New Integer() {data.Length, &HEBB, 101}}
                writer.Write(entry(0))                               ' DataSize
                writer.Write(32)                                     ' HeaderSize
                writer.Write(&HFFFFUS) : writer.Write(CUShort(entry(1))) ' TYPE, by number
                writer.Write(&HFFFFUS) : writer.Write(CUShort(entry(2))) ' NAME, by number
                writer.Write(0)                                      ' DataVersion
                writer.Write(0US)                                    ' MemoryFlags
                writer.Write(0US)                                    ' LanguageId
                writer.Write(0)                                      ' Version
                writer.Write(0)                                      ' Characteristics
            Next
            writer.Write(data)
            While writer.BaseStream.Length Mod 4 <> 0
                writer.Write(CByte(0))
            End While
        End Using
    End Sub
End Module
