Imports HD_Studio_12

''' <summary>Zoom, texture type and Disable Bump: the rules the open tabs rest on.</summary>
Public Class EditTests
    ''' <summary>
    ''' Only steps -1 and 1 rescale: -1 gives 8 x 4 and 1 gives 32 x 16, both from the 16 x 8
    ''' picture rather than from the box's current image, while a step of 4 must leave the box
    ''' showing the 32 x 16 image from the call before.
    ''' </summary>
    <Fact>
    Public Sub ZoomStepsScaleAndOthersLeaveThePicture()
        UI.Run(Sub()
                   Dim Box As New PictureBox()
                   Using Picture As New Bitmap(16, 8)
                       MainForm.Manager.Texture.ZoomImage(Box, Picture, -1, "16", "8", True)
                       Assert.Equal(New Size(8, 4), Box.Image.Size)
                       MainForm.Manager.Texture.ZoomImage(Box, Picture, 1, "16", "8", True)
                       Assert.Equal(New Size(32, 16), Box.Image.Size)
                       MainForm.Manager.Texture.ZoomImage(Box, Picture, 4, "16", "8", True)
                       Assert.Equal(New Size(32, 16), Box.Image.Size)
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' The type comes from the file's head. A file that does not start with a DDS header shows just
    ''' its first three characters, here "BMP". A Samples.Dds texture, whose four-character code at
    ''' offset 84 is "DXT5", shows "DDS - DXT5".
    ''' </summary>
    <Fact>
    Public Sub TextureTypeOfAnotherFileIsItsFirstThreeBytes()
        UI.Run(Sub()
                   Dim Path = UI.TempPath("Face", "NotDds.bin")
                   File.WriteAllBytes(Path, Text.Encoding.ASCII.GetBytes("BMPDXT5-and-more"))
                   Dim Box As New TextBox()
                   MainForm.Manager.Texture.TextureType(Path, Box)
                   Assert.Equal("BMP", Box.Text)
                   ' A texture another program holds open for reading still shows its type.
                   File.WriteAllBytes(Path, Samples.Dds(4, 4))
                   ' File.OpenRead lets others share the file only for reading, so this passes
                   ' only if TextureType opens it without asking for write access.
                   Using Held = File.OpenRead(Path)
                       MainForm.Manager.Texture.TextureType(Path, Box)
                   End Using
                   Assert.Equal("DDS - DXT5", Box.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Here byte 0 is 4, table entries sit at 32 and 44, and blocks start at 128 and 336 (Dds(8, 8)
    ''' is 192 bytes, so 128 + 16 + 192). Disabling the last block must cut the file at its start,
    ''' lower byte 0 to 3, zero its 12-byte entry and keep the rest of the head.
    ''' </summary>
    <Fact>
    Public Sub DisableOneBumpCutsOutThatBlock()
        UI.Run(Sub()
                   Dim Data = Samples.Blocks(32, 4, Samples.Dds(8, 8), Samples.Dds(4, 4))
                   Dim Start1 = BitConverter.ToInt32(Data, 44)
                   Dim Path = UI.TempPath("Face", "Bump.bin")
                   File.WriteAllBytes(Path, Data)
                   Assert.Equal("Selected Bump Successfully Disabled", MainForm.Face_Hair.DisableBump(Path, 1, 1))
                   Dim Result = File.ReadAllBytes(Path)
                   Assert.Equal(Start1, Result.Length)
                   Assert.Equal(3, Result(0))
                   Assert.Equal(New Byte(11) {}, Result.Skip(44).Take(12).ToArray())
                   Assert.Equal(Data.Skip(1).Take(43).ToArray(), Result.Skip(1).Take(43).ToArray())
                   ' A middle block: the next entry moves up into its slot, its start back by the
                   ' bytes cut out, and the list still reaches it.
                   Data = Samples.Blocks(32, 5, Samples.Dds(8, 8), Samples.Dds(4, 4), Samples.Dds(4, 8))
                   File.WriteAllBytes(Path, Data)
                   MainForm.Face_Hair.DisableBump(Path, 1, 1)
                   Result = File.ReadAllBytes(Path)
                   ' Blocks start at 128, 336 and 496 here, so Cut is 496 - 336 = 160: block 1's
                   ' 16-byte header plus its 144-byte Dds(4, 4).
                   Dim Cut = BitConverter.ToInt32(Data, 56) - Start1
                   Assert.Equal(4, Result(0))
                   Assert.Equal(BitConverter.ToInt32(Data, 56) - Cut, BitConverter.ToInt32(Result, 44))
                   ' Bytes 60 to 67, the old third entry's length and third field, must land right
                   ' after the moved start.
                   Assert.Equal(Data.Skip(60).Take(8).ToArray(), Result.Skip(48).Take(8).ToArray())
                   Assert.Equal(New Byte(11) {}, Result.Skip(56).Take(12).ToArray())
                   Assert.Equal(Data.Skip(BitConverter.ToInt32(Data, 56)).ToArray(), Result.Skip(BitConverter.ToInt32(Result, 44)).ToArray())
                   ' ReadHeader on the new file must count the 2 blocks left.
                   Assert.Equal(2, MainForm.Face_Hair.ReadHeader(Path, New ListBox()))
               End Sub)
    End Sub

    ''' <summary>
    ''' Blocks start at 128, 336 and 496. Removing the two from block 1 on must cut the file at 336,
    ''' lower byte 0 from 5 to 3 and zero both entries (24 bytes from 44), while block 0 stays as it
    ''' was. The call answers "Much" instead of the one-block message.
    ''' </summary>
    <Fact>
    Public Sub DisableSeveralBumpsKeepsHeaderAndBlock0()
        UI.Run(Sub()
                   Dim Data = Samples.Blocks(32, 5, Samples.Dds(8, 8), Samples.Dds(4, 4), Samples.Dds(4, 4))
                   Dim Path = UI.TempPath("Face", "Bumps.bin")
                   File.WriteAllBytes(Path, Data)
                   Assert.Equal("Much", MainForm.Face_Hair.DisableBump(Path, 1, 2))
                   Dim Result = File.ReadAllBytes(Path)
                   Assert.Equal(BitConverter.ToInt32(Data, 44), Result.Length)
                   Assert.Equal(3, Result(0))
                   Assert.Equal(New Byte(23) {}, Result.Skip(44).Take(24).ToArray())
                   Assert.Equal(Data.Skip(128).Take(Result.Length - 128).ToArray(), Result.Skip(128).ToArray())
               End Sub)
    End Sub
End Class
