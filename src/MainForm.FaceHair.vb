' Loads a face or hair .Bin file into a working copy, lists its data blocks, extracts one block as
' a DDS texture for preview, and rewrites the unpacked file to swap in a new texture or remove
' blocks. Open copies the chosen file to docs\Temp\Face or docs\Temp\Hair as File.Bin and unpacks
' it. ReadHeader then reads File.Bin.unzlib, and LoadTexture, HD and DisableBump all work on that
' path afterwards. Every method relies on a table at offset 32 of 12-byte entries whose first
' Int32 is a block's start offset, with zero marking an unused entry, and on byte 0 holding a
' count two above the number of entries ReadHeader scans. HD and DisableBump both build their
' result in docs\Temp\hd.bin before copying it over the unpacked file, so they must not run at the
' same time.
Imports System.IO
Imports System.Threading

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Partial Public Class Face_Hair
        ''' <summary>
        ''' Shows a dialog for a face .Bin when Face is True and then one for a hair .Bin when Hair
        ''' is True. Face defaults to True, so a hair-only call must pass Face as False or both
        ''' dialogs appear. Each accepted file replaces the working copy in its temp folder, is
        ''' unpacked, and has its block list loaded. Both branches share one TextBox, list and
        ''' button, so when both run, the hair file is what they show last.
        ''' </summary>
        Public Shared Function Open(ByVal TxtAdress As TextBox, ByVal HDProccess_btn As ToolStripButton, ByVal DataList As ListBox, _
                                    ByVal progress As ProgressBar, Optional ByVal Face As Boolean = True, Optional ByVal Hair As Boolean = False)
            Dim fs As New Scripting.FileSystemObject
            Dim wp As Winsar_Pes.WinsarPes = New Winsar_Pes.WinsarPes
            Dim dlg As OpenFileDialog = New OpenFileDialog
            ' The panel is disabled for the whole pick-and-unpack sequence, and the lines after
            ' both branches enable it again.
            MainForm.Split_FaceHair_Panel.Enabled = False
            progress.Style = System.Windows.Forms.ProgressBarStyle.Marquee
            If Face = True Then
                dlg.Title = "Open A Face Bin File"
                dlg.Filter = "Binary Pes File (*.Bin)|*.Bin"
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Call MainForm.Manager.ClearPicturebox(MainForm.TextureBox_1)
                    Call MainForm.Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Face")
                    TxtAdress.Text = dlg.FileName
                    ' Old copies are deleted first so that neither the unpacked output nor the
                    ' list can come from a previously loaded file.
                    If MainForm.Fs.FileExists(Application.StartupPath & "\docs\Temp\Face\File.Bin") = True Then Kill(Application.StartupPath & "\docs\Temp\Face\File.Bin")
                    If MainForm.Fs.FileExists(Application.StartupPath & "\docs\Temp\Face\File.Bin.unzlib") = True Then Kill(Application.StartupPath & "\docs\Temp\Face\File.Bin.unzlib")
                    fs.CopyFile(dlg.FileName, Application.StartupPath & "\docs\Temp\Face\File.Bin", True)
                    ' Unpacking is relied on to leave File.Bin.unzlib next to File.Bin, because
                    ' that is the path ReadHeader and every later edit open.
                    Call wp.Winsar_UnPack(Application.StartupPath & "\docs\Temp\Face\File.Bin")
                    ' ReadHeader is called with its default flags, so the face layout is used: the
                    ' count byte plus a scan of the table.
                    Call ReadHeader(Application.StartupPath & "\docs\Temp\Face\File.Bin.unzlib", DataList)
                    HDProccess_btn.Enabled = True
                    ' SpinWait(10) only spins the current thread for ten iterations; the unpack
                    ' call has already returned by this point.
                    Thread.SpinWait(10)
                    progress.Style = System.Windows.Forms.ProgressBarStyle.Blocks
                    MainForm.Split_FaceTexture_Data.Enabled = True
                    MainForm.Split_FaceHair_Panel.Enabled = True
                    MainForm.List_FaceHair_Panel.SelectedIndex = 0
                End If
            End If
            If Hair = True Then
                dlg.Title = "Open A Hair Bin File"
                dlg.Filter = "Binary Pes File (*.Bin)|*.Bin"
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Call MainForm.Manager.ClearPicturebox(MainForm.TextureBox_1)
                    Call MainForm.Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Hair")
                    TxtAdress.Text = dlg.FileName
                    If MainForm.Fs.FileExists(Application.StartupPath & "\docs\Temp\Hair\File.Bin") = True Then Kill(Application.StartupPath & "\docs\Temp\Hair\File.Bin")
                    If MainForm.Fs.FileExists(Application.StartupPath & "\docs\Temp\Hair\File.Bin.unzlib") = True Then Kill(Application.StartupPath & "\docs\Temp\Hair\File.Bin.unzlib")
                    fs.CopyFile(dlg.FileName, Application.StartupPath & "\docs\Temp\Hair\File.Bin", True)
                    Call wp.Winsar_UnPack(Application.StartupPath & "\docs\Temp\Hair\File.Bin")
                    ' Face is passed as False and Hair as True, so ReadHeader takes the hair
                    ' branch, which reads only the first table entry.
                    Call ReadHeader(Application.StartupPath & "\docs\Temp\Hair\File.Bin.unzlib", DataList, False, True)
                    HDProccess_btn.Enabled = True
                    Thread.SpinWait(10)
                    progress.Style = System.Windows.Forms.ProgressBarStyle.Blocks
                    MainForm.Split_FaceTexture_Data.Enabled = True
                    MainForm.Split_FaceHair_Panel.Enabled = True
                    MainForm.List_FaceHair_Panel.SelectedIndex = 0
                End If
            End If
            ' A cancelled dialog leaves the tab as it was before Open.
            progress.Style = System.Windows.Forms.ProgressBarStyle.Blocks
            MainForm.Split_FaceHair_Panel.Enabled = True
        End Function
        ''' <summary>
        ''' Clears DataList and adds one "Data Block - n" item per nonzero start offset found, then
        ''' returns that count. When Face is True the hair branch is never reached. With both flags
        ''' False, nothing is read, the list is left untouched, and Nothing is returned.
        ''' </summary>
        Public Shared Function ReadHeader(ByVal FilePath As String, ByVal DataList As ListBox, _
                                          Optional ByVal Face As Boolean = True, Optional ByVal Hair As Boolean = False)
            Dim RealHeaderCount As Integer = 0
            If Face = True Then
                Dim br As BinaryReader = New BinaryReader(File.Open(FilePath, FileMode.Open))
                Dim Count As Byte
                Dim Files As Integer
                Dim FilesLen As Integer
                DataList.Items.Clear()
                br.BaseStream.Seek(0, SeekOrigin.Begin)
                ' Byte 0 holds the entry count plus two, so the loop scans entries 0 to Count-3.
                ' For example, a count byte of 7 reads start offsets at 32, 44, 56, 68 and 80,
                ' while a count byte of 0, 1 or 2 gives an empty range and returns 0.
                Count = br.ReadByte
                For Files = 0 To Count - 3
                    br.BaseStream.Seek(32 + (Files * 12), SeekOrigin.Begin)
                    FilesLen = br.ReadInt32()
                    ' Zero offsets are skipped rather than ending the scan, so n counts only
                    ' nonzero entries. List positions therefore equal table slots only while every
                    ' zero entry lies after the nonzero ones.
                    If FilesLen <> 0 Then
                        RealHeaderCount += 1
                        DataList.Items.Add("Data Block - " & RealHeaderCount)
                    End If
                Next
                br.Close()
                Return RealHeaderCount
            End If
            If Hair = True Then
                Dim br As BinaryReader = New BinaryReader(File.Open(FilePath, FileMode.Open))
                Dim Block0Start As Integer
                br.BaseStream.Seek(32, SeekOrigin.Begin)
                Block0Start = br.ReadInt32
                ' Only slot 0's start is read. A zero start still adds one item, labelled "Data
                ' Block - 0", while the method returns 0.
                If Block0Start <> 0 Then RealHeaderCount = 1
                br.Close()
                DataList.Items.Clear()
                DataList.Items.Add("Data Block - " & RealHeaderCount)
                Return RealHeaderCount
            End If
        End Function
        ''' <summary>
        ''' Extracts the block in table slot Index, writes it as "Texture - Index.dds" in the Face
        ''' or Hair temp folder, converts it to a .dds.bmp, and shows that bitmap with its width and
        ''' height. Index is used directly as a table slot. With both flags True, the face branch
        ''' runs and then the hair branch runs on the same bytes.
        ''' </summary>
        Public Shared Function LoadTexture(ByVal FilePath As String, ByVal Index As Integer, ByVal TextureBox As PictureBox, ByVal WidthSizeBox As TextBox, ByVal HeightSizeBox As TextBox, ByVal Scroll As TrackBar, Optional ByVal face As Boolean = True, Optional ByVal hair As Boolean = False)
            ' On Error Resume Next sends each failing statement on to the next one, so a failed
            ' read, conversion or bitmap load is not reported, and the picture and size boxes may
            ' keep empty or earlier values.
            On Error Resume Next
            Scroll.Value = 0
            Dim wp As Winsar_Pes.WinsarPes = New Winsar_Pes.WinsarPes
            Dim fs As New Scripting.FileSystemObject
            Dim br As BinaryReader = New BinaryReader(File.Open(FilePath, FileMode.Open))
            Dim BufferData() As Byte
            Dim NewStartIndex As Integer
            Dim NewEndIndex As Integer
            br.BaseStream.Seek(32 + (Index * 12), SeekOrigin.Begin)
            ' A block's bytes begin 16 past its stored start offset, the same position HD writes a
            ' replacement texture to. For example, a start of 0x400 gives a read beginning at
            ' 0x410.
            NewStartIndex = br.ReadInt32() + 16
            ' Slot 5 is always treated as last, so it runs to the file length. Any other slot ends
            ' where the next slot starts, or at the file length when that entry is zero. For
            ' example, with a start of 0x410 and a next start of 0x9400, 0x8FF0 bytes are read.
            If Index = 5 Then
                NewEndIndex = FileLen(FilePath)
            Else
                br.BaseStream.Seek(32 + ((Index + 1) * 12), SeekOrigin.Begin)
                NewEndIndex = br.ReadInt32()

                If NewEndIndex = 0 Then
                    NewEndIndex = FileLen(FilePath)
                End If
            End If
            br.BaseStream.Seek(NewStartIndex, SeekOrigin.Begin)
            BufferData = br.ReadBytes(NewEndIndex - NewStartIndex)
            br.Close()
            If face = True Then
                Call MainForm.Manager.ClearPicturebox(TextureBox)
                ' Stale .dds and .bmp files are deleted first so that, if conversion fails, an
                ' older image for this slot is not loaded in its place.
                If fs.FileExists(Application.StartupPath & "\docs\Temp\Face\Texture - " & Index & ".dds") = True Then Kill(Application.StartupPath & "\docs\Temp\Face\Texture - " & Index & ".dds")
                If fs.FileExists(Application.StartupPath & "\docs\Temp\Face\Texture - " & Index & ".dds.bmp") = True Then Kill(Application.StartupPath & "\docs\Temp\Face\Texture - " & Index & ".dds.bmp")
                File.WriteAllBytes(Application.StartupPath & "\docs\Temp\Face\Texture - " & Index & ".dds", BufferData)
                Call wp.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Face\Texture - " & Index & ".dds")
                Dim SourceBmp As New System.Drawing.Bitmap(Application.StartupPath & "\docs\Temp\Face\Texture - " & Index & ".dds.bmp")
                TextureBox.Image = SourceBmp
                WidthSizeBox.Text = SourceBmp.Width
                HeightSizeBox.Text = SourceBmp.Height
                ' The type lookup reads the .dds just written, not the bitmap, so it sees the
                ' block's bytes exactly as extracted.
                Call MainForm.Manager.Texture.TextureType(Application.StartupPath & "\docs\Temp\Face\Texture - " & Index & ".dds", MainForm.Face_Hair_TextureType)
            End If
            If hair = True Then
                Call MainForm.Manager.ClearPicturebox(TextureBox)
                If fs.FileExists(Application.StartupPath & "\docs\Temp\Hair\Texture - " & Index & ".dds") = True Then Kill(Application.StartupPath & "\docs\Temp\Hair\Texture - " & Index & ".dds")
                If fs.FileExists(Application.StartupPath & "\docs\Temp\Hair\Texture - " & Index & ".dds.bmp") = True Then Kill(Application.StartupPath & "\docs\Temp\Hair\Texture - " & Index & ".dds.bmp")
                File.WriteAllBytes(Application.StartupPath & "\docs\Temp\Hair\Texture - " & Index & ".dds", BufferData)
                Call wp.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Hair\Texture - " & Index & ".dds")
                Dim SourceBmp As New System.Drawing.Bitmap(Application.StartupPath & "\docs\Temp\Hair\Texture - " & Index & ".dds.bmp")
                TextureBox.Image = SourceBmp
                WidthSizeBox.Text = SourceBmp.Width
                HeightSizeBox.Text = SourceBmp.Height
                Call MainForm.Manager.Texture.TextureType(Application.StartupPath & "\docs\Temp\Hair\Texture - " & Index & ".dds", MainForm.Face_Hair_TextureType)
            End If

            ' The size test uses the text just written into the size boxes. If the trackbar's
            ' range excludes -2, the error is skipped and the value stays at the 0 set on entry.
            If WidthSizeBox.Text = "1024" And HeightSizeBox.Text = "1024" Then
                Scroll.Value = -2
            Else
                Scroll.Value = 0
            End If
        End Function
        ''' <summary>
        ''' Puts the bytes of HDTexture in place of block 0, moves everything after block 0 behind
        ''' them, rewrites the count byte and the size fields picked by SizeIndex, appends a fixed
        ''' 32-byte trailer, and copies the result over UnzlibPath. Each branch recreates hd.bin
        ''' with FileMode.Create, so with both flags True only the hair result is copied back. At
        ''' least one flag must be True, or hd.bin is never written before it is read.
        ''' </summary>
        Public Shared Function HD(ByVal UnzlibPath As String, ByVal HDTexture As String, ByVal SizeIndex As Integer, ByVal DataList As ListBox, Optional ByVal Face As Boolean = True, Optional ByVal Hair As Boolean = False)
            Dim bw As BinaryWriter
            Dim br As BinaryReader
            Dim HDBuffer_1() As Byte
            Dim Header_info() As Byte
            Dim Tail_Info() As Byte
            Dim Block0Start As Integer
            Dim Block1Start As Integer
            Dim Block0IsLast As Boolean
            Dim PosCheck As Integer
            Dim DataPos As Integer
            Dim i As Integer
            Dim SizeDif As Integer
            ' DataPoints keeps the original start offsets of slots 1 to 5, with zero where they
            ' were skipped, so they can be shifted once the new texture size is known.
            Dim DataPoints(4) As Integer
            Dim OutputFilePath As String = Application.StartupPath & "\docs\Temp\hd.bin"

            'Face HD
            If Face = True Then
                br = New BinaryReader(File.Open(UnzlibPath, FileMode.Open))
                br.BaseStream.Seek(32, SeekOrigin.Begin)
                Block0Start = br.ReadInt32
                br.BaseStream.Seek(44, SeekOrigin.Begin)
                Block1Start = br.ReadInt32
                Block0IsLast = False
                ' A zero start in slot 1 means block 0 is the only block, so it runs to the end of
                ' the file and there is no tail to copy.
                If Block1Start = 0 Then
                    Block1Start = FileLen(UnzlibPath)
                    Block0IsLast = True

                End If
                ' Reading and writing both begin at offset 1, so header bytes keep their positions
                ' while byte 0 is written later. The Block0Start+16 bytes copied reach the first
                ' data byte at Block0Start+16, which the texture write then overwrites.
                br.BaseStream.Seek(1, SeekOrigin.Begin)
                Header_info = br.ReadBytes(Block0Start + 16)
                If Block0IsLast = False Then
                    br.BaseStream.Seek(Block1Start, SeekOrigin.Begin)
                    Tail_Info = br.ReadBytes(FileLen(UnzlibPath) - Block1Start)
                End If

                For i = 0 To 4
                    ' Each pass reads slot i's third field at 40+12i and, only if it is nonzero,
                    ' the start of slot i+1 that directly follows it at 44+12i.
                    DataPos = (44 + (i * 12))
                    br.BaseStream.Seek(DataPos - 4, SeekOrigin.Begin)
                    PosCheck = br.ReadInt32
                    If PosCheck <> 0 Then
                        DataPoints(i) = br.ReadInt32
                    End If
                Next
                br.Close()
                bw = New BinaryWriter(File.Open(OutputFilePath, FileMode.Create))
                bw.BaseStream.Seek(1, SeekOrigin.Begin)
                bw.Write(Header_info)
                HDBuffer_1 = File.ReadAllBytes(HDTexture)
                bw.BaseStream.Seek(Header_info.Length, SeekOrigin.Begin)
                bw.Write(HDBuffer_1)
                If Block0IsLast = False Then
                    bw.BaseStream.Seek(Header_info.Length + HDBuffer_1.Length, SeekOrigin.Begin)
                    bw.Write(Tail_Info)
                    ' SizeDif is how far the tail moves. For example, Block0Start 0x100 gives a
                    ' 0x110-byte header, so a 0x2000-byte texture puts the tail at 0x2110; with
                    ' Block1Start at 0x900, each kept start grows by 0x1810.
                    SizeDif = (Header_info.Length + HDBuffer_1.Length) - Block1Start
                    ' Each start read above is rewritten in the slot it came from; an empty slot
                    ' stays empty.
                    For i = 0 To 4
                        If DataPoints(i) = 0 Then Continue For
                        bw.BaseStream.Seek(44 + (i * 12), SeekOrigin.Begin)
                        bw.Write(DataPoints(i) + SizeDif)
                    Next
                End If
                'Face Size Changer
                bw.BaseStream.Seek(0, SeekOrigin.Begin)
                ' Byte 0 becomes the list's item count plus two, which ReadHeader undoes by
                ' scanning to count-3; for example, 3 items write 5. Convert.ToByte throws if the
                ' item count exceeds 253.
                bw.Write(Convert.ToByte(DataList.Items.Count + 2))
                ' Each case writes one fixed value into slot 0's second field at offset 36 and
                ' another at Block0Start+8, among the 16 bytes before block 0's data; in every
                ' case the second value is 16 less than the first. A SizeIndex outside 0 to 4
                ' writes neither, leaving the copied values in place.
                Select Case SizeIndex
                    Case 0
                        bw.BaseStream.Seek(36, SeekOrigin.Begin)
                        bw.Write(&H100090)
                        bw.BaseStream.Seek(Block0Start + 8, SeekOrigin.Begin)
                        bw.Write(&H100080)
                    Case 1
                        bw.BaseStream.Seek(36, SeekOrigin.Begin)
                        bw.Write(&H80090)
                        bw.BaseStream.Seek(Block0Start + 8, SeekOrigin.Begin)
                        bw.Write(&H80080)
                    Case 2
                        bw.BaseStream.Seek(36, SeekOrigin.Begin)
                        bw.Write(&H2AB48)
                        bw.BaseStream.Seek(Block0Start + 8, SeekOrigin.Begin)
                        bw.Write(&H2AB38)
                    Case 3
                        bw.BaseStream.Seek(36, SeekOrigin.Begin)
                        bw.Write(&H10090)
                        bw.BaseStream.Seek(Block0Start + 8, SeekOrigin.Begin)
                        bw.Write(&H10080)
                    Case 4
                        bw.BaseStream.Seek(36, SeekOrigin.Begin)
                        bw.Write(&H4090)
                        bw.BaseStream.Seek(Block0Start + 8, SeekOrigin.Begin)
                        bw.Write(&H4080)
                End Select

                ' Seeking to the end before each write places the four fixed 8-byte values one
                ' after another behind the tail, 32 bytes in all.
                bw.BaseStream.Seek(0, SeekOrigin.End)
                bw.Write(6218166361497620310L)
                bw.BaseStream.Seek(0, SeekOrigin.End)
                bw.Write(6872032672382146635L)
                bw.BaseStream.Seek(0, SeekOrigin.End)
                bw.Write(5426335332861301582L)
                bw.BaseStream.Seek(0, SeekOrigin.End)
                bw.Write(4340159772215823198L)
                bw.Close()
            End If

            ' The hair layout copies header, texture and tail the same way, but leaves the table
            ' starts after slot 0 as read. Its size cases have no counterpart to face case 1, so
            ' hair index 1 writes what face index 2 writes, and so on down.
            If Hair = True Then
                br = New BinaryReader(File.Open(UnzlibPath, FileMode.Open))
                br.BaseStream.Seek(32, SeekOrigin.Begin)
                Block0Start = br.ReadInt32
                br.BaseStream.Seek(44, SeekOrigin.Begin)
                Block1Start = br.ReadInt32
                Block0IsLast = False
                If Block1Start = 0 Then
                    Block1Start = FileLen(UnzlibPath)
                    Block0IsLast = True
                End If
                br.BaseStream.Seek(1, SeekOrigin.Begin)
                Header_info = br.ReadBytes(Block0Start + 16)
                If Block0IsLast = False Then
                    br.BaseStream.Seek(Block1Start, SeekOrigin.Begin)
                    Tail_Info = br.ReadBytes(FileLen(UnzlibPath) - Block1Start)
                End If
                br.Close()

                bw = New BinaryWriter(File.Open(OutputFilePath, FileMode.Create))
                bw.BaseStream.Seek(1, SeekOrigin.Begin)
                bw.Write(Header_info)
                HDBuffer_1 = File.ReadAllBytes(HDTexture)
                bw.BaseStream.Seek(Header_info.Length, SeekOrigin.Begin)
                bw.Write(HDBuffer_1)
                If Block0IsLast = False Then
                    bw.BaseStream.Seek(Header_info.Length + HDBuffer_1.Length, SeekOrigin.Begin)
                    bw.Write(Tail_Info)
                End If
                bw.BaseStream.Seek(0, SeekOrigin.Begin)
                bw.Write(Convert.ToByte(DataList.Items.Count + 2))
                Select Case SizeIndex
                    Case 0
                        bw.BaseStream.Seek(36, SeekOrigin.Begin)
                        bw.Write(&H100090)
                        bw.BaseStream.Seek(Block0Start + 8, SeekOrigin.Begin)
                        bw.Write(&H100080)
                    Case 1
                        bw.BaseStream.Seek(36, SeekOrigin.Begin)
                        bw.Write(&H2AB48)
                        bw.BaseStream.Seek(Block0Start + 8, SeekOrigin.Begin)
                        bw.Write(&H2AB38)
                    Case 2
                        bw.BaseStream.Seek(36, SeekOrigin.Begin)
                        bw.Write(&H10090)
                        bw.BaseStream.Seek(Block0Start + 8, SeekOrigin.Begin)
                        bw.Write(&H10080)
                    Case 3
                        bw.BaseStream.Seek(36, SeekOrigin.Begin)
                        bw.Write(&H4090)
                        bw.BaseStream.Seek(Block0Start + 8, SeekOrigin.Begin)
                        bw.Write(&H4080)
                End Select

                bw.BaseStream.Seek(0, SeekOrigin.End)
                bw.Write(6218166361497620310L)
                bw.BaseStream.Seek(0, SeekOrigin.End)
                bw.Write(6872032672382146635L)
                bw.BaseStream.Seek(0, SeekOrigin.End)
                bw.Write(5426335332861301582L)
                bw.BaseStream.Seek(0, SeekOrigin.End)
                bw.Write(4340159772215823198L)
                bw.Close()
            End If
            ' The unpacked file is replaced only after hd.bin is complete. Selecting index 0 then
            ' points the list back at the first block.
            Header_info = File.ReadAllBytes(OutputFilePath)
            File.WriteAllBytes(UnzlibPath, Header_info)
            Kill(OutputFilePath)
            DataList.SelectedIndex = 0
        End Function
        ''' <summary>
        ''' Removes data blocks from the unpacked file and updates the table and count byte. With
        ''' BumpCount 1 it cuts out the block in slot BumpIndex and closes the gap in the table.
        ''' With a larger BumpCount it keeps only the header and block 0 and clears the entries
        ''' after slot 0. A BumpCount of zero or less changes nothing and returns Nothing.
        ''' </summary>
        Public Shared Function DisableBump(ByVal UnzlibPath As String, ByVal BumpIndex As Integer, ByVal BumpCount As Integer)
            Dim OutputFilePath = Application.StartupPath & "\docs\Temp\hd.bin"
            Dim br As BinaryReader
            Dim bw As BinaryWriter
            Dim BumpStart As Integer
            Dim NextStart As Integer
            Dim Header_1() As Byte
            Dim Header_2() As Byte
            Dim ImageCount As Byte
            If BumpCount = 1 Then
                br = New BinaryReader(File.Open(UnzlibPath, FileMode.Open))
                ' BumpStart is the chosen block's offset and NextStart is the next entry's
                ' offset. For example, BumpIndex 2 reads offsets at 56 and 68, and the bytes
                ' between them are dropped.
                br.BaseStream.Seek(32 + (BumpIndex * 12), SeekOrigin.Begin)
                BumpStart = br.ReadInt32
                br.BaseStream.Seek(32 + ((BumpIndex + 1) * 12), SeekOrigin.Begin)
                NextStart = br.ReadInt32
                ' A zero next offset marks the last block, which runs to the end of the file.
                If NextStart = 0 Then NextStart = FileLen(UnzlibPath)
                br.BaseStream.Seek(0, SeekOrigin.Begin)
                ' Header_1 is everything before the removed block, including the table and count
                ' byte, and Header_2 is everything from the next block on. Written back to back,
                ' they drop exactly NextStart-BumpStart bytes.
                Header_1 = br.ReadBytes(BumpStart)
                br.BaseStream.Seek(NextStart, SeekOrigin.Begin)
                Header_2 = br.ReadBytes(FileLen(UnzlibPath) - NextStart)
                br.BaseStream.Seek(0, SeekOrigin.Begin)
                ImageCount = br.ReadByte
                br.Close()

                bw = New BinaryWriter(File.Open(OutputFilePath, FileMode.Create))
                bw.BaseStream.Seek(0, SeekOrigin.Begin)
                bw.Write(Header_1)
                bw.BaseStream.Seek(Header_1.Length, SeekOrigin.Begin)
                bw.Write(Header_2)
                ' Each later entry moves up one slot, its start back by the bytes cut out, so the
                ' table keeps no gap and list positions still match slots.
                Dim Entry As Integer
                ' The loop runs while source slot i+1 is within ReadHeader's scan range; for
                ' example, a count byte of 7 with BumpIndex 2 moves slot 3 into slot 2 and slot 4
                ' into slot 3. When BumpIndex is already the last scanned slot, the loop does not
                ' run.
                For i As Integer = BumpIndex To ImageCount - 4
                    ' Values come from Header_1, the original bytes, so each pass reads slot i+1
                    ' as it was before any earlier pass rewrote the output.
                    Entry = BitConverter.ToInt32(Header_1, 44 + (i * 12))
                    If Entry <> 0 Then Entry -= NextStart - BumpStart
                    bw.BaseStream.Seek(32 + (i * 12), SeekOrigin.Begin)
                    bw.Write(Entry)
                    ' The other 8 bytes of slot i+1, its second and third fields, follow the
                    ' adjusted start unchanged.
                    bw.Write(Header_1, 48 + (i * 12), 8)
                Next
                ' While BumpIndex is at or below the last scanned slot, this yields ImageCount-3,
                ' the slot the shift vacated; in the example above, that is slot 4.
                BumpIndex = Math.Max(BumpIndex, ImageCount - 3)
                ' The last entry, now empty, is zeroed, which makes ReadHeader skip it because its
                ' offset reads as zero.
                bw.BaseStream.Seek(32 + (BumpIndex * 12), SeekOrigin.Begin)
                bw.Write(0)
                bw.BaseStream.Seek(32 + ((BumpIndex * 12) + 4), SeekOrigin.Begin)
                bw.Write(0)
                bw.BaseStream.Seek(32 + ((BumpIndex * 12) + 8), SeekOrigin.Begin)
                bw.Write(0)
                bw.BaseStream.Seek(0, SeekOrigin.Begin)
                ' The count byte drops by one, so ReadHeader scans one entry fewer. A count byte
                ' of 0 makes Convert.ToByte throw.
                bw.Write(Convert.ToByte(ImageCount - 1))
                bw.Close()
                Header_1 = File.ReadAllBytes(OutputFilePath)
                File.WriteAllBytes(UnzlibPath, Header_1)
                Kill(OutputFilePath)
                Return "Selected Bump Successfully Disabled"
            ElseIf BumpCount > 1 Then
                br = New BinaryReader(File.Open(UnzlibPath, FileMode.Open))
                br.BaseStream.Seek(&H0, SeekOrigin.Begin)
                Dim MainImageCount As Byte = br.ReadByte

                ' Slot 1's start marks where block 0 ends, so copying bytes up to it keeps the
                ' header and block 0 and drops every later block.
                br.BaseStream.Seek(44, SeekOrigin.Begin)
                Dim Block1Start As Integer = br.ReadInt32

                br.BaseStream.Seek(&H0, SeekOrigin.Begin)
                Dim Header_Info As Byte() = br.ReadBytes(Block1Start)
                br.Close()

                bw = New BinaryWriter(File.Open(OutputFilePath, FileMode.Create))
                bw.BaseStream.Seek(&H0, SeekOrigin.Begin)
                bw.Write(Header_Info)
                Dim i As Integer
                ' Offsets 44+12i are slots 1 to BumpCount, and all three fields of each are
                ' cleared. For example, BumpCount 3 clears slots 1, 2 and 3 and turns a count byte
                ' of 7 into 4, so ReadHeader scans slots 0 and 1 and lists one block.
                For i = 0 To BumpCount - 1
                    bw.BaseStream.Seek(44 + (i * 12), SeekOrigin.Begin)
                    bw.Write(0)
                    bw.BaseStream.Seek(44 + (i * 12) + 4, SeekOrigin.Begin)
                    bw.Write(0)
                    bw.BaseStream.Seek(44 + (i * 12) + 8, SeekOrigin.Begin)
                    bw.Write(0)
                Next
                bw.BaseStream.Seek(&H0, SeekOrigin.Begin)
                bw.Write(Convert.ToByte(MainImageCount - BumpCount))
                bw.Close()

                Dim HD_Buffer As Byte() = File.ReadAllBytes(OutputFilePath)
                File.WriteAllBytes(UnzlibPath, HD_Buffer)
                Kill(OutputFilePath)
                Return "Much"
            End If
        End Function
    End Class

End Class
