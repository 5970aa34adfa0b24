Imports System.IO
Imports System.Text

' Media files and folders that the tests make.
Public Module Media
    Public Function NewFolder() As String
        ' The first eight hex digits of a new GUID under the temp folder give each call a folder
        ' of its own.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "jallera-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ' A silent 8 kHz, 8-bit mono WAV file of the given length, with a RIFF INFO title and artist.
    Public Function MakeWav(ByVal file As String, ByVal seconds As Double, Optional ByVal title As String = Nothing, Optional ByVal artist As String = Nothing) As String
        ' This is the LIST chunk's body: the "INFO" type, then one sub-chunk per tag given, each
        ' text ending in a NUL. A Nothing title or artist leaves its sub-chunk out, so the file
        ' carries no such tag.
        Dim info() As Byte = Bytes(Sub(w)
                                       w.Write(Encoding.ASCII.GetBytes("INFO"))
                                       If title IsNot Nothing Then Chunk(w, "INAM", Encoding.ASCII.GetBytes(title & vbNullChar))
                                       If artist IsNot Nothing Then Chunk(w, "IART", Encoding.ASCII.GetBytes(artist & vbNullChar))
                                   End Sub)
        Dim format() As Byte = Bytes(Sub(w)
                                         ' Writes format 1 and one channel as two-byte values.
                                         ' Then come 8000 samples a second and 8000 bytes a second
                                         ' as four-byte values (8000 × 1 channel × 1 byte). Last
                                         ' are block align 1 and 8 bits per sample, again
                                         ' two-byte.
                                         w.Write(1S) : w.Write(1S) : w.Write(8000) : w.Write(8000) : w.Write(1S) : w.Write(8S)
                                     End Sub)
        ' One byte per sample at 8000 a second: 0.5 seconds gives 4000 zero bytes, and 60 seconds
        ' gives 480000.
        Dim samples(CInt(seconds * 8000) - 1) As Byte
        Dim body() As Byte = Bytes(Sub(w)
                                       w.Write(Encoding.ASCII.GetBytes("WAVE"))
                                       Chunk(w, "fmt ", format)
                                       Chunk(w, "LIST", info)
                                       Chunk(w, "data", samples)
                                   End Sub)
        ' The RIFF chunk's length is the whole body's, including its "WAVE" type.
        System.IO.File.WriteAllBytes(file, Bytes(Sub(w) Chunk(w, "RIFF", body)))
        Return file
    End Function

    ''' <summary>
    ''' A chunk is its four-letter id, a four-byte little-endian length, then the data. One pad byte
    ''' follows when the length is odd, and the length does not count it. For example, "First Song"
    ''' plus its NUL is 11 bytes, so it gets a pad byte.
    ''' </summary>
    Private Sub Chunk(ByVal w As BinaryWriter, ByVal id As String, ByVal data() As Byte)
        w.Write(Encoding.ASCII.GetBytes(id))
        w.Write(data.Length)
        w.Write(data)
        If data.Length Mod 2 = 1 Then w.Write(CByte(0))
    End Sub

    ''' <summary>
    ''' Runs the callback against a writer over a memory buffer and returns the bytes. Flush comes
    ''' before ToArray so that nothing is left in the writer.
    ''' </summary>
    Private Function Bytes(ByVal write As Action(Of BinaryWriter)) As Byte()
        Using stream As New MemoryStream, w As New BinaryWriter(stream)
            write(w)
            w.Flush()
            Return stream.ToArray()
        End Using
    End Function

    ' A folder of three tagged WAV files of the given length and one text file.
    Public Function Album(ByVal seconds As Double) As String
        Dim folder As String = NewFolder()
        MakeWav(Path.Combine(folder, "a.wav"), seconds, "First Song", "Ann")
        MakeWav(Path.Combine(folder, "b.wav"), seconds, "Second Song", "Bob")
        MakeWav(Path.Combine(folder, "c.wav"), seconds, "Third Song", "Cid")
        ' The text file lets tests check which files the playlist leaves out or shows.
        System.IO.File.WriteAllText(Path.Combine(folder, "notes.txt"), "not media")
        Return folder
    End Function
End Module
