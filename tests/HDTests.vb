Imports HD_Studio_12

''' <summary>The HD wizard's resize and each kind's rebuild of the unpacked file.</summary>
Public Class HDTests
    ''' <summary>
    ''' The four 8-byte values every rebuilt file must end with; AssertTrailer reads them from its
    ''' last 32 bytes.
    ''' </summary>
    Private Shared ReadOnly Trailer As Long() = {6218166361497620310L, 6872032672382146635L, 5426335332861301582L, 4340159772215823198L}

    Private Shared Function List(ByVal Count As Integer) As ListBox
        ' Holds "Data Block - 1" up to Count, so HD is told the file has Count blocks.
        Dim Box As New ListBox()
        For i As Integer = 1 To Count
            Box.Items.Add("Data Block - " & i)
        Next
        Return Box
    End Function

    ''' <summary>Writes the sample and each texture to the temp folder; returns their paths.</summary>
    Private Shared Function Files(ByVal Kind As String, ByVal Data As Byte(), ByVal ParamArray Textures As Byte()()) As String()
        ' Paths(0) is the unpacked file and Paths(i + 1) holds Textures(i), so HD takes the
        ' textures in the order given.
        Dim Paths As New List(Of String) From {UI.TempPath(Kind, "HD.unzlib")}
        File.WriteAllBytes(Paths(0), Data)
        For i As Integer = 0 To Textures.Length - 1
            Paths.Add(UI.TempPath(Kind, "New" & i & ".dds"))
            File.WriteAllBytes(Paths(i + 1), Textures(i))
        Next
        Return Paths.ToArray()
    End Function

    Private Shared Function Int(ByVal Data As Byte(), ByVal At As Integer) As Integer
        Return BitConverter.ToInt32(Data, At)
    End Function

    ''' <summary>The block at Start keeps the old block header OldAt and holds Texture after it.</summary>
    Private Shared Sub AssertBlock(ByVal Result As Byte(), ByVal Start As Integer, ByVal Old As Byte(), ByVal OldAt As Integer, ByVal Texture As Byte(), Optional ByVal SizeField As Integer = -1)
        ' Samples.Blocks writes each block header as 0x11111111, 0x22222222, the texture length
        ' and 0x33333333. SizeField, when given, replaces that third field at bytes 8 to 11, so
        ' the other three words must survive the rebuild.
        Dim Header = Old.Skip(OldAt).Take(16).ToArray()
        If SizeField <> -1 Then BitConverter.GetBytes(SizeField).CopyTo(Header, 8)
        Assert.Equal(Header, Result.Skip(Start).Take(16).ToArray())
        Assert.Equal(Texture, Result.Skip(Start + 16).Take(Texture.Length).ToArray())
    End Sub

    Private Shared Sub AssertTrailer(ByVal Result As Byte())
        For i As Integer = 0 To 3
            ' With i = 0 this reads at Length - 32, and with i = 3 at Length - 8.
            Assert.Equal(Trailer(i), BitConverter.ToInt64(Result, Result.Length - 32 + i * 8))
        Next
    End Sub

    <Fact>
    Public Sub ImageEditorSavesHeightWideAndWidthTallDxt5()
        UI.Run(Sub()
                   Dim Source = UI.TempPath("Face", "Source.bmp")
                   Dim Target = UI.TempPath("Face", "Resized.dds")
                   Using Picture As New Bitmap(8, 8)
                       Picture.Save(Source)
                   End Using
                   ' Deleted first so a file left by an earlier run cannot pass.
                   If File.Exists(Target) Then File.Delete(Target)
                   Using Changer As New HDChanger()
                       Changer.ImageEditor(Source, 16, 32, False, True, "Face", "Resized")
                   End Using
                   Dim Result = File.ReadAllBytes(Target)
                   ' A DDS header keeps its height at 12, width at 16 and four-character code at
                   ' 84, so the file must be 16 high, 32 wide and DXT5.
                   Assert.Equal(16, Int(Result, 12))
                   Assert.Equal(32, Int(Result, 16))
                   Assert.Equal("DXT5", Text.Encoding.ASCII.GetString(Result, 84, 4))
               End Sub)
    End Sub

    <Fact>
    Public Sub FaceReplacesBlock0AndShiftsTheLaterStarts()
        UI.Run(Sub()
                   Dim Old = Samples.Blocks(32, 5, Samples.Dds(8, 8), Samples.Dds(4, 4), Samples.Dds(4, 8))
                   Dim Texture = Samples.Dds(16, 16, &H1FUS)
                   Dim Paths = Files("Face", Old, Texture)
                   MainForm.Face_Hair.HD(Paths(0), Paths(1), 1, List(3), True, False)
                   Dim Result = File.ReadAllBytes(Paths(0))
                   ' Old has blocks at 128, 336 and 496 and is 672 bytes long. The 16 x 16 texture
                   ' is 384 bytes, so block 1 moves to 128 + 16 + 384 = 528, a Shift of 192 that
                   ' block 2 (496 to 688) must get too.
                   Dim Shift = 128 + 16 + Texture.Length - Int(Old, 44)
                   Assert.Equal(5, Result(0))
                   Assert.Equal({128, Int(Old, 44) + Shift, Int(Old, 56) + Shift}, {Int(Result, 32), Int(Result, 44), Int(Result, 56)})
                   ' The entry's length, 0x80090, sits 16 above the block header's field, 0x80080.
                   ' That is the same gap Samples.Blocks leaves for the 16-byte block header.
                   Assert.Equal(&H80090, Int(Result, 36))
                   AssertBlock(Result, 128, Old, 128, Texture, &H80080)
                   Assert.Equal(Old.Skip(Int(Old, 44)).ToArray(), Result.Skip(Int(Result, 44)).Take(Old.Length - Int(Old, 44)).ToArray())
                   ' 528 + (672 - 336) + 32 = 896 bytes: the moved blocks, then the 32-byte
                   ' trailer.
                   Assert.Equal(Int(Result, 44) + Old.Length - Int(Old, 44) + 32, Result.Length)
                   AssertTrailer(Result)
                   ' After the last block is disabled its slot stays empty.
                   File.WriteAllBytes(Paths(0), Old)
                   MainForm.Face_Hair.DisableBump(Paths(0), 2, 1)
                   MainForm.Face_Hair.HD(Paths(0), Paths(1), 1, List(2), True, False)
                   Result = File.ReadAllBytes(Paths(0))
                   ' The zeroed entry at 56 must not get the 192 shift, while block 1's start
                   ' still does.
                   Assert.Equal({128, Int(Old, 44) + Shift, 0}, {Int(Result, 32), Int(Result, 44), Int(Result, 56)})
               End Sub)
    End Sub

    <Fact>
    Public Sub HairWritesItsOwnSizeTable()
        UI.Run(Sub()
                   Dim Old = Samples.Blocks(32, 3, Samples.Dds(8, 8))
                   Dim Texture = Samples.Dds(16, 16, &H1FUS)
                   Dim Paths = Files("Hair", Old, Texture)
                   MainForm.Face_Hair.HD(Paths(0), Paths(1), 1, List(1), False, True)
                   Dim Result = File.ReadAllBytes(Paths(0))
                   Assert.Equal(3, Result(0))
                   ' Hair takes its own pair, 0x2AB48 in the entry and 0x2AB38 in the block
                   ' header, again 16 apart. The file comes to 128 + 16 + 384 + 32 = 560 bytes.
                   Assert.Equal(&H2AB48, Int(Result, 36))
                   AssertBlock(Result, 128, Old, 128, Texture, &H2AB38)
                   Assert.Equal(128 + 16 + Texture.Length + 32, Result.Length)
                   AssertTrailer(Result)
               End Sub)
    End Sub

    <Fact>
    Public Sub BallRebuildsThreeBlocks()
        UI.Run(Sub()
                   Dim Old = Samples.Blocks(20, 4, Samples.Dds(4, 4), Samples.Dds(4, 4), Samples.Dds(4, 4))
                   ' Each texture has its own size and colour, so one written into the wrong block
                   ' fails AssertBlock.
                   Dim T = {Samples.Dds(8, 8, 1), Samples.Dds(8, 4, 2), Samples.Dds(4, 8, 3)}
                   Dim Paths = Files("Ball", Old, T)
                   MainForm.Ball.HD(Paths(0), Paths(1), Paths(2), Paths(3), 2, List(3))
                   Dim Result = File.ReadAllBytes(Paths(0))
                   Assert.Equal(4, Result(0))
                   For i As Integer = 0 To 2
                       ' The table sits at 20, with entries at 20, 32 and 44; each has its start
                       ' at +0 and its length at +4.
                       Assert.Equal(65680, Int(Result, 24 + i * 12))
                       AssertBlock(Result, Int(Result, 20 + i * 12), Old, Int(Old, 20 + i * 12), T(i), 65664)
                   Next
                   ' Textures of 192, 160 and 160 bytes put the blocks at 128, 336 and 512.
                   Assert.Equal({128, 128 + 16 + T(0).Length, 128 + 32 + T(0).Length + T(1).Length}, {Int(Result, 20), Int(Result, 32), Int(Result, 44)})
                   AssertTrailer(Result)
               End Sub)
    End Sub

    <Fact>
    Public Sub BootRebuildsThreeBlocksAndKeepsTheTail()
        UI.Run(Sub()
                   Dim Old = Samples.Blocks(8, 5, Samples.Dds(4, 4), Samples.Dds(4, 4), Samples.Dds(4, 4), Samples.Dds(8, 4))
                   Dim T = {Samples.Dds(8, 8, 1), Samples.Dds(8, 4, 2), Samples.Dds(4, 8, 3)}
                   Dim Paths = Files("Boot", Old, T)
                   ' The four old blocks start at 128, 288, 448 and 608, and only the first three
                   ' are replaced. The fourth, 176 bytes from 608, must reappear whole at its new
                   ' start, 688.
                   MainForm.Boot.HD(Paths(0), Paths(1), Paths(2), Paths(3), 0, List(4))
                   Dim Result = File.ReadAllBytes(Paths(0))
                   Assert.Equal(5, Result(0))
                   For i As Integer = 0 To 2
                       Assert.Equal(&H80090, Int(Result, 12 + i * 12))
                       AssertBlock(Result, Int(Result, 8 + i * 12), Old, Int(Old, 8 + i * 12), T(i), &H80080)
                   Next
                   Assert.Equal(Old.Skip(Int(Old, 44)).ToArray(), Result.Skip(Int(Result, 44)).Take(Old.Length - Int(Old, 44)).ToArray())
                   AssertTrailer(Result)
               End Sub)
    End Sub

    <Fact>
    Public Sub BootPreviewRebuildsSixBlocksAndKeepsTheSeventh()
        UI.Run(Sub()
                   ' Seven 160-byte blocks, with table entries at 8 to 80; block 6 starts at 1088.
                   Dim Old = Samples.Blocks(8, 8, Enumerable.Range(1, 7).Select(Function(i) Samples.Dds(4, 4)).ToArray())
                   ' Widths 4 to 24 give textures of 144 to 224 bytes, 1104 in all, so block 6
                   ' moves to 128 + 6 * 16 + 1104 = 1328.
                   Dim T = Enumerable.Range(1, 6).Select(Function(i) Samples.Dds(4 * i, 4, CUShort(i))).ToArray()
                   Dim Paths = Files("Boot-Perview", Old, T)
                   MainForm.BootPrw.HD(Paths(0), Paths(1), Paths(2), Paths(3), Paths(4), Paths(5), Paths(6), 3, List(7))
                   Dim Result = File.ReadAllBytes(Paths(0))
                   Assert.Equal(8, Result(0))
                   For i As Integer = 0 To 5
                       ' The first three entries take 0x4090 and the last three 0x8090, each 16
                       ' above its block header's field.
                       Assert.Equal(If(i < 3, &H4090, &H8090), Int(Result, 12 + i * 12))
                       AssertBlock(Result, Int(Result, 8 + i * 12), Old, Int(Old, 8 + i * 12), T(i), If(i < 3, &H4080, &H8080))
                   Next
                   Assert.Equal(Old.Skip(Int(Old, 80)).ToArray(), Result.Skip(Int(Result, 80)).Take(Old.Length - Int(Old, 80)).ToArray())
                   AssertTrailer(Result)
               End Sub)
    End Sub

    <Fact>
    Public Sub GloveRebuildsThreeBlocks()
        UI.Run(Sub()
                   Dim Old = Samples.Blocks(8, 3, Samples.Dds(4, 4), Samples.Dds(4, 4), Samples.Dds(4, 4))
                   Dim T = {Samples.Dds(8, 8, 1), Samples.Dds(8, 4, 2), Samples.Dds(4, 8, 3)}
                   Dim Paths = Files("Glove", Old, T)
                   MainForm.Glove.HD(Paths(0), Paths(1), Paths(2), Paths(3), 1, List(3))
                   Dim Result = File.ReadAllBytes(Paths(0))
                   Assert.Equal(3, Result(0))
                   For i As Integer = 0 To 2
                       Assert.Equal(&H2AB48, Int(Result, 12 + i * 12))
                       AssertBlock(Result, Int(Result, 8 + i * 12), Old, Int(Old, 8 + i * 12), T(i), &H2AB38)
                   Next
                   ' Three 16-byte block headers and 192 + 160 + 160 bytes of texture follow the
                   ' 128-byte head, then the trailer: 720 bytes.
                   Assert.Equal(128 + 48 + T.Sum(Function(x) x.Length) + 32, Result.Length)
                   AssertTrailer(Result)
               End Sub)
    End Sub

    <Fact>
    Public Sub TurfKeepsTheHeaderAndReplacesTheTexture()
        UI.Run(Sub()
                   ' A 64-byte head counting 0 to 63, then one texture, with no block table.
                   Dim Old = Enumerable.Range(0, 64).Select(Function(i) CByte(i)).Concat(Samples.Dds(4, 4)).ToArray()
                   Dim Texture = Samples.Dds(16, 8, 7)
                   Dim Paths = Files("Truf", Old, Texture)
                   MainForm.Truf.HD(Paths(0), Paths(1), List(1))
                   Dim Result = File.ReadAllBytes(Paths(0))
                   ' The head's bytes count up, so an unchanged field at 8 would read 0x0B0A0908;
                   ' these asserts show HD writes both fields.
                   Assert.Equal(&H555620, Int(Result, 8))
                   Assert.Equal(&H5555F8, Int(Result, 28))
                   Assert.Equal(Old.Take(8).ToArray(), Result.Take(8).ToArray())
                   Assert.Equal(Texture, Result.Skip(64).Take(Texture.Length).ToArray())
                   ' The 256-byte texture follows the 64-byte head, then the 32-byte trailer: 352
                   ' bytes.
                   Assert.Equal(64 + Texture.Length + 32, Result.Length)
                   AssertTrailer(Result)
               End Sub)
    End Sub
End Class
