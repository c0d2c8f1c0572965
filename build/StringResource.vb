Module StringResource

    ''' <summary>
    ''' Writes the file named first as the data of the resource of type 0xEBB and name 101, which
    ''' ReadStringResource() reads, into the .res file named second. A .res file starts with an
    ''' empty entry; each entry is its header, then its data padded to a multiple of 4 bytes.
    ''' </summary>
    Sub Main(ByVal args() As String)
        Dim data As Byte() = IO.File.ReadAllBytes(args(0))
        Using w As New IO.BinaryWriter(IO.File.Create(args(1)))
            For Each entry As Byte() In {New Byte() {}, data}
                Dim isEmpty As Boolean = entry.Length = 0
                w.Write(entry.Length)
                w.Write(32)
                w.Write(&HFFFFUS) : w.Write(If(isEmpty, 0US, &HEBBUS))
                w.Write(&HFFFFUS) : w.Write(If(isEmpty, 0US, 101US))
                w.Write(0)
                w.Write(If(isEmpty, 0US, &H30US))
                w.Write(0US)
                w.Write(0) : w.Write(0)
                w.Write(entry)
                w.Write(New Byte((4 - entry.Length Mod 4) Mod 4 - 1) {})
            Next
        End Using
    End Sub
End Module
