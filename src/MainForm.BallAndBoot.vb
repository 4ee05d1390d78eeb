' Loads ball and boot texture containers into the form, and rebuilds a ball container with
' replacement textures. Each Open copies the chosen .Bin into its own temp folder under the
' application path, runs the Winsar_Pes unpack on that copy, and uses ReadHeader to list the
' non-empty entries of the unpacked file's offset table. LoadTexture then takes one entry's byte
' range from the unpacked file, writes it out as a .dds, converts that to a .bmp for the picture
' box, and sets the size boxes and trackbar. Ball and Boot follow the same flow, but their 12-byte
' table entries start at offsets 20 and 8. Only Ball has HD, which rewrites the unpacked file in
' place with three new blocks.
Imports System.Threading
Imports System.IO
Partial Public Class MainForm
    Inherits Form

    Partial Public Class Ball
        ''' <summary>
        ''' On OK, resets the temp copy and the list for the chosen file. The progress reset, panel
        ''' re-enabling and first-row selection at the end run whether or not the dialog was
        ''' cancelled.
        ''' </summary>
        Public Shared Function Open(ByVal TxtAdress As TextBox, ByVal HDProccess_btn As ToolStripButton, ByVal DataList As ListBox, ByVal progress As ProgressBar)
            Dim Fs = New Scripting.FileSystemObject
            ' The panel is disabled here and re-enabled at the end of Open, so it cannot be used
            ' while a file is loading.
            MainForm.Split_Ball_Panel.Enabled = False
            Dim Winsar_Pes = New Winsar_Pes.WinsarPes
            Dim OpenDialog As New OpenFileDialog
            progress.Style = ProgressBarStyle.Marquee
            OpenDialog.Title = "Open A Ball Bin File"
            OpenDialog.Filter = "Binary Pes File (*.Bin)|*.Bin"
            If OpenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Manager.ClearPicturebox(MainForm.TextureBox_2)
                Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Ball")
                TxtAdress.Text = OpenDialog.FileName
                ' Both temp files from a previous open are deleted first, so the copy and the
                ' header read below start from the newly chosen file.
                If MainForm.Fs.FileExists(Application.StartupPath & "\docs\Temp\Ball\File.Bin") Then FileSystem.Kill(Application.StartupPath & "\docs\Temp\Ball\File.Bin")
                If MainForm.Fs.FileExists(Application.StartupPath & "\docs\Temp\Ball\File.Bin.unzlib") Then FileSystem.Kill(Application.StartupPath & "\docs\Temp\Ball\File.Bin.unzlib")
                ' Unpacking works on this temp copy, so Open itself leaves the chosen file
                ' unchanged.
                Fs.CopyFile(OpenDialog.FileName, Application.StartupPath & "\docs\Temp\Ball\File.Bin", True)
                Winsar_Pes.Winsar_UnPack(Application.StartupPath & "\docs\Temp\Ball\File.Bin")
                ' The table is read from the .unzlib file beside the copy, not from the packed
                ' .Bin.
                ReadHeader(Application.StartupPath & "\docs\Temp\Ball\File.Bin.unzlib", DataList)
                HDProccess_btn.Enabled = True
            End If
            Thread.SpinWait(10)
            progress.Style = ProgressBarStyle.Blocks
            MainForm.Split_BallTexture_Data.Enabled = True
            MainForm.Split_Ball_Panel.Enabled = True
            If MainForm.List_Ball_Panel.Items.Count > 0 Then MainForm.List_Ball_Panel.SelectedIndex = 0
        End Function

        ''' <summary>
        ''' Counts the non-zero block offsets and adds one numbered row for each, then returns the
        ''' count. Byte 0 holds the entry count, and entry i's offset is the Int32 at 20 + i*12.
        ''' With a count byte of 4, the loop reads offsets 20, 32 and 44. A zero offset is skipped
        ''' without taking a number, so rows stay numbered 1, 2, 3 even when the table has gaps. A
        ''' count byte of 0 or 1 gives an empty list.
        ''' </summary>
        Public Shared Function ReadHeader(ByVal FilePath As String, ByVal DataList As ListBox)
            Dim TextureCount As Integer = 0
            ' File.Open with only a mode opens the file for read and write with no sharing, so it
            ' stays locked until the Close below.
            Dim BinaryReader = New BinaryReader(File.Open(FilePath, FileMode.Open))
            DataList.Items.Clear()
            BinaryReader.BaseStream.Seek(0, SeekOrigin.Begin)
            Dim EntryCount As Byte = BinaryReader.ReadByte
            For i = 0 To EntryCount - 1 - 1
                BinaryReader.BaseStream.Seek(20 + i * 12, SeekOrigin.Begin)
                Dim BlockStart As Integer = BinaryReader.ReadInt32
                If BlockStart <> 0 Then
                    TextureCount += 1
                    DataList.Items.Add("Data Block - " & TextureCount)
                End If
            Next
            BinaryReader.Close()
            Return TextureCount
        End Function

        'Load Texture
        Public Shared Function LoadTexture(ByVal FilePath As String, ByVal Index As Integer, _
                                           ByVal TextureBox As PictureBox, _
                                           ByVal WidthSizeBox As TextBox, ByVal HeightSizeBox As TextBox, _
                                           ByVal Scroll As TrackBar)
            ' Any failing statement is skipped and execution continues with the next one. A bad
            ' index or a failed conversion therefore never reaches the caller, and the boxes may
            ' keep whatever the earlier steps left.
            On Error Resume Next
            Dim StartIndex As Integer
            ' Reset first, so a failed load leaves the trackbar at 0 rather than at the previous
            ' texture's value.
            Scroll.Value = 0

            Dim Fs = New Scripting.FileSystemObject
            Dim Winsar_Pes = New Winsar_Pes.WinsarPes

            Dim TextureReader = New BinaryReader(File.Open(FilePath, FileMode.Open))
            ' Index is used directly as a table entry number.
            TextureReader.BaseStream.Seek(20 + Index * 12, SeekOrigin.Begin)
            ' Adding 16 skips the block's 16-byte header, the same 16 bytes HD copies as a block
            ' header. An offset of 1000 gives texture bytes starting at 1016.
            StartIndex = TextureReader.ReadInt32 + 16
            TextureReader.BaseStream.Seek(20 + (Index + 1) * 12, SeekOrigin.Begin)
            ' The block ends where the next entry's block begins. For example, a start of 1016 and
            ' a next offset of 5000 read 3984 bytes.
            Dim Texture_EndIndex As Integer = TextureReader.ReadInt32
            ' For an Integer, Nothing is 0, so a zero next offset marks the last block, whose data
            ' runs to the end of the file.
            If Texture_EndIndex = Nothing Then Texture_EndIndex = FileLen(FilePath)
            TextureReader.BaseStream.Seek(StartIndex, SeekOrigin.Begin)
            Dim Texture_data() As Byte = TextureReader.ReadBytes(Texture_EndIndex - StartIndex)
            TextureReader.Close()

            ' Temp names carry the index, so each entry has its own .dds and .bmp. Stale copies
            ' are deleted so the Bitmap below loads this conversion.
            Manager.ClearPicturebox(TextureBox)
            If Fs.FileExists(Application.StartupPath & "\docs\Temp\Ball\Texture - " & Index & ".dds") Then FileSystem.Kill(Application.StartupPath & "\docs\Temp\Ball\Texture - " & Index & ".dds")
            If Fs.FileExists(Application.StartupPath & "\docs\Temp\Ball\Texture - " & Index & ".dds.bmp") Then FileSystem.Kill(Application.StartupPath & "\docs\Temp\Ball\Texture - " & Index & ".dds.bmp")

            File.WriteAllBytes(Application.StartupPath & "\docs\Temp\Ball\Texture - " & Index & ".dds", Texture_data)
            Winsar_Pes.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Ball\Texture - " & Index & ".dds")
            ' A Bitmap built from a path keeps that file open while the image lives.
            Dim bmp As Bitmap = New Bitmap(Application.StartupPath & "\docs\Temp\Ball\Texture - " & Index & ".dds.bmp")
            TextureBox.Image = bmp
            WidthSizeBox.Text = bmp.Width
            HeightSizeBox.Text = bmp.Height
            ' The type is read from the .dds just written, not from the converted .bmp.
            Manager.Texture.TextureType(Application.StartupPath & "\docs\Temp\Ball\Texture - " & Index & ".dds", MainForm.Ball_TextureType)

            ' The sizes are compared as the strings written just above, and And evaluates both
            ' sides. Only 1024 by 1024 moves the trackbar, to -2, so its minimum must allow that
            ' value or the assignment fails and is skipped.
            If WidthSizeBox.Text = "1024" And HeightSizeBox.Text = "1024" Then
                Scroll.Value = -2
            Else
                Scroll.Value = 0
            End If

        End Function
        'Turn --> HD
        Public Shared Function HD(ByVal UnzlibPath As String, ByVal HDTexture As String, ByVal HDBump As String, ByVal HDHTexture As String, ByVal SizeIndex As Integer, ByVal DataList As ListBox)
            ' Builds the new file in a temp hd.bin and then copies it over UnzlibPath. The layout
            ' is Info, everything before block 0, followed by a 16-byte header and a texture for
            ' the colour, bump and third texture in turn. The Int32 at 20, 32 and 44 is the offset
            ' of blocks 0 to 2, and the Int32 four bytes after each holds that block's size.
            Dim HD_File As String = Application.StartupPath & "\docs\Temp\hd.bin"

            Dim BinaryReader = New BinaryReader(File.Open(UnzlibPath, FileMode.Open))
            BinaryReader.BaseStream.Seek(20, SeekOrigin.Begin)
            ' Block0Start is also the length of everything before the first block.
            Dim Block0Start As Integer = BinaryReader.ReadInt32
            BinaryReader.BaseStream.Seek(32, SeekOrigin.Begin)
            Dim Block1Start As Integer = BinaryReader.ReadInt32
            BinaryReader.BaseStream.Seek(44, SeekOrigin.Begin)
            Dim Block2Start As Integer = BinaryReader.ReadInt32


            BinaryReader.BaseStream.Seek(0, SeekOrigin.Begin)
            ' Info carries the whole table and any other leading bytes unchanged; only the fields
            ' rewritten below differ from the source.
            Dim Info As Byte() = BinaryReader.ReadBytes(Block0Start)
            BinaryReader.BaseStream.Seek(Block0Start, SeekOrigin.Begin)
            Dim Block0Header = BinaryReader.ReadBytes(16)
            BinaryReader.BaseStream.Seek(Block1Start, SeekOrigin.Begin)
            Dim Block1Header = BinaryReader.ReadBytes(16)
            BinaryReader.BaseStream.Seek(Block2Start, SeekOrigin.Begin)
            Dim Block2Header As Byte() = BinaryReader.ReadBytes(16)
            BinaryReader.Close()

            ' FileMode.Create truncates any hd.bin left from an earlier run.
            Dim HDHeaderWriter As BinaryWriter = New BinaryWriter(File.Open(HD_File, FileMode.Create))
            HDHeaderWriter.BaseStream.Seek(0, SeekOrigin.Begin)
            HDHeaderWriter.Write(Info)
            ' Each seek while blocks are written lands at the current end of the file, so the
            ' blocks are laid out back to back with no padding.
            HDHeaderWriter.BaseStream.Seek(Info.Length, SeekOrigin.Begin)
            HDHeaderWriter.Write(Block0Header)
            'Write new size
            Dim ColorTexture() As Byte = File.ReadAllBytes(HDTexture)
            HDHeaderWriter.BaseStream.Seek(Info.Length + 16, SeekOrigin.Begin)
            HDHeaderWriter.Write(ColorTexture)
            ' Block 0 still starts right after Info, so its offset stays Block0Start.
            HDHeaderWriter.BaseStream.Seek(20, SeekOrigin.Begin)
            HDHeaderWriter.Write(Block0Start)
            '----------------
            HDHeaderWriter.BaseStream.Seek(Info.Length + 16 + ColorTexture.Length, SeekOrigin.Begin)
            ' The original block headers are reused. Only their size field at +8 is rewritten
            ' further down, and only for a SizeIndex of 0 to 3.
            HDHeaderWriter.Write(Block1Header)
            Dim BumpTexture() As Byte = File.ReadAllBytes(HDBump)
            HDHeaderWriter.BaseStream.Seek(Info.Length + 16 + ColorTexture.Length + 16, SeekOrigin.Begin)
            HDHeaderWriter.Write(BumpTexture)
            HDHeaderWriter.BaseStream.Seek(32, SeekOrigin.Begin)
            ' The offsets of the following blocks shift with the new texture lengths. For example,
            ' a 64-byte Info and a 1048704-byte colour texture put block 1 at 64 + 16 + 1048704 =
            ' 1048784. Block1Start and Block2Start are updated so the block header size fields
            ' below land inside the new blocks.
            HDHeaderWriter.Write(Info.Length + Block0Header.Length + ColorTexture.Length)
            Block1Start = Info.Length + Block0Header.Length + ColorTexture.Length
            '----------------
            HDHeaderWriter.BaseStream.Seek(Info.Length + 16 + ColorTexture.Length + 16 + BumpTexture.Length, SeekOrigin.Begin)
            HDHeaderWriter.Write(Block2Header)
            ' The texture files are copied whole. Their lengths set the new offsets, but not the
            ' size fields.
            Dim HighTexture() As Byte = File.ReadAllBytes(HDHTexture)
            HDHeaderWriter.BaseStream.Seek(Info.Length + 16 + ColorTexture.Length + 16 + BumpTexture.Length + 16, SeekOrigin.Begin)
            HDHeaderWriter.Write(HighTexture)
            HDHeaderWriter.BaseStream.Seek(44, SeekOrigin.Begin)
            ' Continuing the example above with a 1048704-byte bump texture, block 2 starts at
            ' 1048784 + 16 + 1048704 = 2097504.
            HDHeaderWriter.Write(Info.Length + Block0Header.Length + ColorTexture.Length + Block1Header.Length + BumpTexture.Length)
            Block2Start = Info.Length + Block0Header.Length + ColorTexture.Length + Block1Header.Length + BumpTexture.Length
            '----------------
            HDHeaderWriter.BaseStream.Seek(0, SeekOrigin.Begin)
            ' ReadHeader scans count − 1 table entries, so storing the list count, at most the three
            ' blocks written, plus one lets a re-read list show the same blocks.
            HDHeaderWriter.Write(Convert.ToByte(Math.Min(DataList.Items.Count, 3) + 1))

            ' SizeIndex picks one fixed size for all three blocks. In every case the table size is
            ' the block size plus the 16-byte header, for example 65664 + 16 = 65680. The textures
            ' passed in must match the chosen size for these fields to agree with the data. A
            ' SizeIndex outside 0 to 3 keeps the sizes copied from the source.
            Select Case SizeIndex
                Case 0
                    ' Each entry's size field sits four bytes after its offset, so the fields are
                    ' at 24, 36 and 48.
                    HDHeaderWriter.BaseStream.Seek(24, SeekOrigin.Begin)
                    Dim TableSize = 1048720
                    HDHeaderWriter.Write(TableSize)
                    HDHeaderWriter.BaseStream.Seek(36, SeekOrigin.Begin)
                    HDHeaderWriter.Write(TableSize)
                    HDHeaderWriter.BaseStream.Seek(48, SeekOrigin.Begin)
                    HDHeaderWriter.Write(TableSize)
                    '----------
                    HDHeaderWriter.BaseStream.Seek(Block0Start + 8, SeekOrigin.Begin)
                    Dim HeaderSize = 1048704
                    HDHeaderWriter.Write(HeaderSize)
                    HDHeaderWriter.BaseStream.Seek(Block1Start + 8, SeekOrigin.Begin)
                    HDHeaderWriter.Write(HeaderSize)
                    HDHeaderWriter.BaseStream.Seek(Block2Start + 8, SeekOrigin.Begin)
                    HDHeaderWriter.Write(HeaderSize)
                Case 1
                    HDHeaderWriter.BaseStream.Seek(24, SeekOrigin.Begin)
                    Dim TableSize = 174920
                    HDHeaderWriter.Write(TableSize)
                    HDHeaderWriter.BaseStream.Seek(36, SeekOrigin.Begin)
                    HDHeaderWriter.Write(TableSize)
                    HDHeaderWriter.BaseStream.Seek(48, SeekOrigin.Begin)
                    HDHeaderWriter.Write(TableSize)
                    '----------
                    HDHeaderWriter.BaseStream.Seek(Block0Start + 8, SeekOrigin.Begin)
                    Dim HeaderSize = 174904
                    HDHeaderWriter.Write(HeaderSize)
                    HDHeaderWriter.BaseStream.Seek(Block1Start + 8, SeekOrigin.Begin)
                    HDHeaderWriter.Write(HeaderSize)
                    HDHeaderWriter.BaseStream.Seek(Block2Start + 8, SeekOrigin.Begin)
                    HDHeaderWriter.Write(HeaderSize)
                Case 2
                    HDHeaderWriter.BaseStream.Seek(24, SeekOrigin.Begin)
                    Dim TableSize = 65680
                    HDHeaderWriter.Write(TableSize)
                    HDHeaderWriter.BaseStream.Seek(36, SeekOrigin.Begin)
                    HDHeaderWriter.Write(TableSize)
                    HDHeaderWriter.BaseStream.Seek(48, SeekOrigin.Begin)
                    HDHeaderWriter.Write(TableSize)
                    '----------
                    HDHeaderWriter.BaseStream.Seek(Block0Start + 8, SeekOrigin.Begin)
                    Dim HeaderSize = 65664
                    HDHeaderWriter.Write(HeaderSize)
                    HDHeaderWriter.BaseStream.Seek(Block1Start + 8, SeekOrigin.Begin)
                    HDHeaderWriter.Write(HeaderSize)
                    HDHeaderWriter.BaseStream.Seek(Block2Start + 8, SeekOrigin.Begin)
                    HDHeaderWriter.Write(HeaderSize)
                Case 3
                    HDHeaderWriter.BaseStream.Seek(24, SeekOrigin.Begin)
                    Dim TableSize = 16528
                    HDHeaderWriter.Write(TableSize)
                    HDHeaderWriter.BaseStream.Seek(36, SeekOrigin.Begin)
                    HDHeaderWriter.Write(TableSize)
                    HDHeaderWriter.BaseStream.Seek(48, SeekOrigin.Begin)
                    HDHeaderWriter.Write(TableSize)
                    '----------
                    HDHeaderWriter.BaseStream.Seek(Block0Start + 8, SeekOrigin.Begin)
                    Dim HeaderSize = 16512
                    HDHeaderWriter.Write(HeaderSize)
                    HDHeaderWriter.BaseStream.Seek(Block1Start + 8, SeekOrigin.Begin)
                    HDHeaderWriter.Write(HeaderSize)
                    HDHeaderWriter.BaseStream.Seek(Block2Start + 8, SeekOrigin.Begin)
                    HDHeaderWriter.Write(HeaderSize)
            End Select

            ' Four 8-byte values, 32 bytes in all, are appended after the last texture. Seeking to
            ' the end before each write keeps them in this order.
            HDHeaderWriter.BaseStream.Seek(0, SeekOrigin.End)
            HDHeaderWriter.Write(6218166361497620310L)
            HDHeaderWriter.BaseStream.Seek(0, SeekOrigin.End)
            HDHeaderWriter.Write(6872032672382146635L)
            HDHeaderWriter.BaseStream.Seek(0, SeekOrigin.End)
            HDHeaderWriter.Write(5426335332861301582L)
            HDHeaderWriter.BaseStream.Seek(0, SeekOrigin.End)
            HDHeaderWriter.Write(4340159772215823198L)
            ' Closing flushes and releases hd.bin before it is read back.
            HDHeaderWriter.Close()

            Dim HD_Data() As Byte = File.ReadAllBytes(HD_File)
            ' The source reader was closed earlier, so UnzlibPath can be overwritten here. After
            ' this call, ReadHeader and LoadTexture see the rebuilt file.
            File.WriteAllBytes(UnzlibPath, HD_Data)
            FileSystem.Kill(HD_File)
            ' Setting SelectedIndex needs at least one row in the list.
            DataList.SelectedIndex = 0
        End Function
    End Class

    Partial Public Class Boot
        ''' <summary>
        ''' Follows the same steps as the Ball version, but with the Boot temp folder, picture box
        ''' and panels. The closing steps run whether or not the dialog was cancelled.
        ''' </summary>
        Public Shared Function Open(ByVal TxtAdress As TextBox, ByVal HDProccess_btn As ToolStripButton, ByVal DataList As ListBox, ByVal progress As ProgressBar)
            Dim Fs = New Scripting.FileSystemObject
            ' The panel stays disabled until the end of Open.
            MainForm.Split_Boot_Panel.Enabled = False
            Dim Winsar_Pes = New Winsar_Pes.WinsarPes
            Dim OpenDialog As New OpenFileDialog
            progress.Style = ProgressBarStyle.Marquee
            OpenDialog.Title = "Open A Boot Bin File"
            OpenDialog.Filter = "Binary Pes File (*.Bin)|*.Bin"
            If OpenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Manager.ClearPicturebox(MainForm.TextureBox_3)
                Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Boot")
                TxtAdress.Text = OpenDialog.FileName
                ' Old temp files are deleted so the copy and table read start fresh for this file.
                If MainForm.Fs.FileExists(Application.StartupPath & "\docs\Temp\Boot\File.Bin") Then FileSystem.Kill(Application.StartupPath & "\docs\Temp\Boot\File.Bin")
                If MainForm.Fs.FileExists(Application.StartupPath & "\docs\Temp\Boot\File.Bin.unzlib") Then FileSystem.Kill(Application.StartupPath & "\docs\Temp\Boot\File.Bin.unzlib")
                Fs.CopyFile(OpenDialog.FileName, Application.StartupPath & "\docs\Temp\Boot\File.Bin", True)
                Winsar_Pes.Winsar_UnPack(Application.StartupPath & "\docs\Temp\Boot\File.Bin")
                ' The table is read from the unpacked file beside the temp copy.
                ReadHeader(Application.StartupPath & "\docs\Temp\Boot\File.Bin.unzlib", DataList)
                HDProccess_btn.Enabled = True
            End If
            ' This is a short busy wait on the UI thread before the controls are restored.
            Thread.SpinWait(10)
            progress.Style = ProgressBarStyle.Blocks
            MainForm.Split_BootTexture_Data.Enabled = True
            MainForm.Split_Boot_Panel.Enabled = True
            If MainForm.List_Boot_Panel.Items.Count > 0 Then MainForm.List_Boot_Panel.SelectedIndex = 0
        End Function

        ''' <summary>
        ''' Does the same count as the Ball version, but the table starts at offset 8. A count byte
        ''' of 3 reads the offsets at 8 and 20. Zero offsets take no row number, and a count byte of
        ''' 0 or 1 gives an empty list.
        ''' </summary>
        Public Shared Function ReadHeader(ByVal FilePath As String, ByVal DataList As ListBox)
            Dim TextureCount As Integer = 0
            ' The file stays locked with no sharing until the Close below.
            Dim BinaryReader = New BinaryReader(File.Open(FilePath, FileMode.Open))
            DataList.Items.Clear()
            BinaryReader.BaseStream.Seek(0, SeekOrigin.Begin)
            Dim EntryCount As Byte = BinaryReader.ReadByte
            For i = 0 To EntryCount - 1 - 1
                BinaryReader.BaseStream.Seek(8 + i * 12, SeekOrigin.Begin)
                Dim BlockStart As Integer = BinaryReader.ReadInt32
                If BlockStart <> 0 Then
                    TextureCount += 1
                    DataList.Items.Add("Data Block - " & TextureCount)
                End If
            Next
            BinaryReader.Close()
            Return TextureCount
        End Function

        'Load Texture
        Public Shared Function LoadTexture(ByVal FilePath As String, ByVal Index As Integer, _
                                           ByVal TextureBox As PictureBox, _
                                           ByVal WidthSizeBox As TextBox, ByVal HeightSizeBox As TextBox, ByVal Scroll As TrackBar)
            ' Errors skip the failing statement instead of reaching the caller, so the boxes can
            ' keep earlier values.
            On Error Resume Next
            Dim StartIndex As Integer
            Scroll.Value = 0

            Dim Fs = New Scripting.FileSystemObject
            Dim Winsar_Pes = New Winsar_Pes.WinsarPes

            Dim TextureReader = New BinaryReader(File.Open(FilePath, FileMode.Open))
            ' Entry Index's offset is at 8 + Index*12. Adding 16 below skips the block's 16-byte
            ' header.
            TextureReader.BaseStream.Seek(8 + Index * 12, SeekOrigin.Begin)
            StartIndex = TextureReader.ReadInt32 + 16
            TextureReader.BaseStream.Seek(8 + (Index + 1) * 12, SeekOrigin.Begin)
            ' A zero here, which equals Nothing for an Integer, means the last block, read up to
            ' the file length.
            Dim Texture_EndIndex As Integer = TextureReader.ReadInt32
            If Texture_EndIndex = Nothing Then Texture_EndIndex = FileLen(FilePath)
            TextureReader.BaseStream.Seek(StartIndex, SeekOrigin.Begin)
            ' The length is the next block's start minus this block's data start.
            Dim Texture_data() As Byte = TextureReader.ReadBytes(Texture_EndIndex - StartIndex)
            TextureReader.Close()

            Manager.ClearPicturebox(TextureBox)
            ' Per-index temp names are cleared so the Bitmap loads the fresh conversion.
            If Fs.FileExists(Application.StartupPath & "\docs\Temp\Boot\Texture - " & Index & ".dds") Then FileSystem.Kill(Application.StartupPath & "\docs\Temp\Boot\Texture - " & Index & ".dds")
            If Fs.FileExists(Application.StartupPath & "\docs\Temp\Boot\Texture - " & Index & ".dds.bmp") Then FileSystem.Kill(Application.StartupPath & "\docs\Temp\Boot\Texture - " & Index & ".dds.bmp")

            File.WriteAllBytes(Application.StartupPath & "\docs\Temp\Boot\Texture - " & Index & ".dds", Texture_data)
            Winsar_Pes.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Boot\Texture - " & Index & ".dds")
            Dim bmp As Bitmap = New Bitmap(Application.StartupPath & "\docs\Temp\Boot\Texture - " & Index & ".dds.bmp")
            TextureBox.Image = bmp
            WidthSizeBox.Text = bmp.Width
            HeightSizeBox.Text = bmp.Height
            ' The type is taken from the .dds, not from the .bmp.
            Manager.Texture.TextureType(Application.StartupPath & "\docs\Temp\Boot\Texture - " & Index & ".dds", MainForm.Boot_TextureType)

            ' Boot adds a 1024 by 512 case set to -1. Every other size gives 0, so the trackbar
            ' must allow values down to -2.
            If WidthSizeBox.Text = "1024" And HeightSizeBox.Text = "1024" Then
                Scroll.Value = -2
            ElseIf WidthSizeBox.Text = "1024" And HeightSizeBox.Text = "512" Then
                Scroll.Value = -1
            Else
                Scroll.Value = 0
            End If

        End Function

    End Class

End Class
