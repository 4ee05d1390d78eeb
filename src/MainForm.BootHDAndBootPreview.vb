' Edits and previews a binary container. Its header has a count byte at offset 0 and 12-byte
' entries from offset 8, each starting with a block offset, and every block begins with a 16-byte
' header. BootPrw.Open copies a chosen file into docs\Temp\Boot-Perview, unpacks it, and has
' ReadHeader list the non-zero entries in a ListBox. LoadTexture then cuts one block's body out as
' a .dds file, converts it to a bitmap and shows it. Boot.HD works on the same unpacked file: it
' keeps the bytes before the first block and from the fourth block on, swaps the first three block
' bodies for three given files, rewrites the offsets, sizes and count, and writes the result back
' over the unpacked file.
Imports System.Threading
Imports System.IO
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Partial Public Class Boot
        ''' <summary>
        ''' Assumes the header entries at 8, 20, 32 and 44 hold the offsets of four blocks in rising
        ''' order. Only the 16-byte header of each of the first three blocks is kept; their old
        ''' bodies are dropped. SizeIndex chooses the size values written into the table and the
        ''' block headers, and any value outside 0 to 3 leaves those fields as they were copied.
        ''' </summary>
        Public Shared Function HD(ByVal UnzlibPath As String, ByVal HDTexture As String, ByVal HDBump As String, ByVal HDHTexture As String, ByVal SizeIndex As Integer, ByVal DataList As ListBox)

            ' The rebuilt file is assembled here first. The folder must already exist, or
            ' File.Open fails.
            Dim TempBinPath As String = Application.StartupPath & "\docs\Temp\hd.bin"
            Dim BinReader As New BinaryReader(File.Open(UnzlibPath, FileMode.Open))

            BinReader.BaseStream.Seek(8, SeekOrigin.Begin)
            Dim FirstAddress As Integer = BinReader.ReadInt32

            BinReader.BaseStream.Seek(20, SeekOrigin.Begin)
            Dim SecondAddress As Integer = BinReader.ReadInt32

            BinReader.BaseStream.Seek(32, SeekOrigin.Begin)
            Dim ThirdAddress As Integer = BinReader.ReadInt32

            BinReader.BaseStream.Seek(44, SeekOrigin.Begin)
            Dim FourthAddress As Integer = BinReader.ReadInt32

            BinReader.BaseStream.Seek(0, SeekOrigin.Begin)
            ' Everything before the first block, including the whole header table, is kept as is.
            ' Its entries are patched further down.
            Dim TopOfFile() As Byte = BinReader.ReadBytes(FirstAddress)

            BinReader.BaseStream.Seek(FourthAddress, SeekOrigin.Begin)
            ' Keeps the fourth block, header included, and everything after it. FileLen returns a
            ' Long, which is narrowed to the Integer count ReadBytes takes.
            Dim EndOfFile() As Byte = BinReader.ReadBytes(FileLen(UnzlibPath) - FourthAddress)

            ' Only the 16-byte headers of the first three blocks are read. They are rewritten in
            ' front of the new bodies.
            BinReader.BaseStream.Seek(FirstAddress, SeekOrigin.Begin)
            Dim FirstPart() As Byte = BinReader.ReadBytes(16)

            BinReader.BaseStream.Seek(SecondAddress, SeekOrigin.Begin)
            Dim SecondPart() As Byte = BinReader.ReadBytes(16)

            BinReader.BaseStream.Seek(ThirdAddress, SeekOrigin.Begin)
            Dim ThirdPart() As Byte = BinReader.ReadBytes(16)

            BinReader.Close()

            Dim BinWriter As New BinaryWriter(File.Open(TempBinPath, FileMode.Create))

            BinWriter.BaseStream.Seek(0, SeekOrigin.Begin)
            BinWriter.Write(TopOfFile)

            BinWriter.BaseStream.Seek(TopOfFile.Length, SeekOrigin.Begin)
            BinWriter.Write(FirstPart)

            ' Each new body is placed straight after the 16-byte header it follows. Nothing is
            ' padded, so body lengths carry over into every later offset unchanged.
            Dim HdTextureBytes() As Byte = File.ReadAllBytes(HDTexture)
            BinWriter.BaseStream.Seek(TopOfFile.Length + 16, SeekOrigin.Begin)
            BinWriter.Write(HdTextureBytes)

            BinWriter.BaseStream.Seek(TopOfFile.Length + 16 + HdTextureBytes.Length, SeekOrigin.Begin)
            BinWriter.Write(SecondPart)

            Dim NorMapBytes() As Byte = File.ReadAllBytes(HDBump)
            BinWriter.BaseStream.Seek(TopOfFile.Length + 16 + HdTextureBytes.Length + 16, SeekOrigin.Begin)
            BinWriter.Write(NorMapBytes)

            BinWriter.BaseStream.Seek(20, SeekOrigin.Begin)
            ' Points the second entry at the position where SecondPart was written. Example: a
            ' 0x40-byte top section and a 0x1000-byte texture give 0x40+16+0x1000 = 0x1050.
            BinWriter.Write(TopOfFile.Length + FirstPart.Length + HdTextureBytes.Length)
            ' The local copies are updated so that the size patch below writes into the moved
            ' block headers, not the old ones. FirstAddress keeps its value because the top section
            ' ends exactly there.
            SecondAddress = TopOfFile.Length + FirstPart.Length + HdTextureBytes.Length

            BinWriter.BaseStream.Seek(TopOfFile.Length + 16 + HdTextureBytes.Length + 16 + NorMapBytes.Length, SeekOrigin.Begin)
            BinWriter.Write(ThirdPart)

            Dim ExtraTextureBytes() As Byte = File.ReadAllBytes(HDHTexture)
            BinWriter.BaseStream.Seek(TopOfFile.Length + 16 + HdTextureBytes.Length + 16 + NorMapBytes.Length + 16, SeekOrigin.Begin)
            BinWriter.Write(ExtraTextureBytes)

            BinWriter.BaseStream.Seek(32, SeekOrigin.Begin)
            ' Points the third entry at ThirdPart. Continuing the example with a 0x800-byte bump
            ' file: 0x1050+16+0x800 = 0x1860.
            BinWriter.Write(TopOfFile.Length + FirstPart.Length + HdTextureBytes.Length + SecondPart.Length + NorMapBytes.Length)
            ThirdAddress = TopOfFile.Length + FirstPart.Length + HdTextureBytes.Length + SecondPart.Length + NorMapBytes.Length

            ' EndOfFile starts 16 bytes past the end of the third body. The value written at
            ' offset 44 is built from the same sum, so the fourth entry matches where the kept
            ' tail now sits. Example with a 0x400-byte third file: 0x1870+0x400+16 = 0x1C80.
            BinWriter.BaseStream.Seek(TopOfFile.Length + 16 + HdTextureBytes.Length + 16 + NorMapBytes.Length + 16 + ExtraTextureBytes.Length + 16, SeekOrigin.Begin)
            BinWriter.Write(EndOfFile)

            BinWriter.BaseStream.Seek(44, SeekOrigin.Begin)
            BinWriter.Write(TopOfFile.Length + FirstPart.Length + HdTextureBytes.Length + SecondPart.Length + NorMapBytes.Length + ThirdPart.Length + ExtraTextureBytes.Length + 16)

            BinWriter.BaseStream.Seek(0, SeekOrigin.Begin)
            ' Overwrites the count byte with one more than the listed blocks. ReadHeader scans
            ' count minus one entries, so a reload scans as many entries as are listed now.
            ' Convert.ToByte throws if the sum passes 255.
            BinWriter.Write(Convert.ToByte(DataList.Items.Count + 1))

            ' In every case the table sizes go to offsets 12, 24 and 36, the second field of each
            ' of the first three entries. The size at offset 8 of each block header is always 16
            ' less than the table size. It must run after the address updates above, or the writes
            ' would land in the old block positions.
            Select Case SizeIndex
                Case 0
                    BinWriter.BaseStream.Seek(12, SeekOrigin.Begin)
                    Dim TableSize As Integer = &H80090
                    BinWriter.Write(TableSize)

                    BinWriter.BaseStream.Seek(24, SeekOrigin.Begin)
                    BinWriter.Write(TableSize)

                    BinWriter.BaseStream.Seek(36, SeekOrigin.Begin)
                    BinWriter.Write(TableSize)

                    BinWriter.BaseStream.Seek(FirstAddress + 8, SeekOrigin.Begin)
                    Dim HeaderSize As Integer = &H80080
                    BinWriter.Write(HeaderSize)

                    BinWriter.BaseStream.Seek(SecondAddress + 8, SeekOrigin.Begin)
                    BinWriter.Write(HeaderSize)

                    BinWriter.BaseStream.Seek(ThirdAddress + 8, SeekOrigin.Begin)
                    BinWriter.Write(HeaderSize)
                Case 1
                    BinWriter.BaseStream.Seek(12, SeekOrigin.Begin)
                    Dim TableSize As Integer = &H2AB48
                    BinWriter.Write(TableSize)

                    BinWriter.BaseStream.Seek(24, SeekOrigin.Begin)
                    BinWriter.Write(TableSize)

                    BinWriter.BaseStream.Seek(36, SeekOrigin.Begin)
                    BinWriter.Write(TableSize)

                    BinWriter.BaseStream.Seek(FirstAddress + 8, SeekOrigin.Begin)
                    Dim HeaderSize As Integer = &H2AB38
                    BinWriter.Write(HeaderSize)

                    BinWriter.BaseStream.Seek(SecondAddress + 8, SeekOrigin.Begin)
                    BinWriter.Write(HeaderSize)

                    BinWriter.BaseStream.Seek(ThirdAddress + 8, SeekOrigin.Begin)
                    BinWriter.Write(HeaderSize)
                Case 2
                    BinWriter.BaseStream.Seek(12, SeekOrigin.Begin)
                    Dim TableSize As Integer = &H10090
                    BinWriter.Write(TableSize)

                    BinWriter.BaseStream.Seek(24, SeekOrigin.Begin)
                    BinWriter.Write(TableSize)

                    BinWriter.BaseStream.Seek(36, SeekOrigin.Begin)
                    BinWriter.Write(TableSize)

                    BinWriter.BaseStream.Seek(FirstAddress + 8, SeekOrigin.Begin)
                    Dim HeaderSize As Integer = &H10080
                    BinWriter.Write(HeaderSize)

                    BinWriter.BaseStream.Seek(SecondAddress + 8, SeekOrigin.Begin)
                    BinWriter.Write(HeaderSize)

                    BinWriter.BaseStream.Seek(ThirdAddress + 8, SeekOrigin.Begin)
                    BinWriter.Write(HeaderSize)
                Case 3
                    BinWriter.BaseStream.Seek(12, SeekOrigin.Begin)
                    Dim TableSize As Integer = &H4090
                    BinWriter.Write(TableSize)

                    BinWriter.BaseStream.Seek(24, SeekOrigin.Begin)
                    BinWriter.Write(TableSize)

                    BinWriter.BaseStream.Seek(36, SeekOrigin.Begin)
                    BinWriter.Write(TableSize)

                    BinWriter.BaseStream.Seek(FirstAddress + 8, SeekOrigin.Begin)
                    Dim HeaderSize As Integer = &H4080
                    BinWriter.Write(HeaderSize)

                    BinWriter.BaseStream.Seek(SecondAddress + 8, SeekOrigin.Begin)
                    BinWriter.Write(HeaderSize)

                    BinWriter.BaseStream.Seek(ThirdAddress + 8, SeekOrigin.Begin)
                    BinWriter.Write(HeaderSize)
            End Select

            ' Seeking to the end before each write makes the four 8-byte values follow one another
            ' at the end of the file, after EndOfFile.
            BinWriter.BaseStream.Seek(0, SeekOrigin.End)
            BinWriter.Write(6218166361497620310)

            BinWriter.BaseStream.Seek(0, SeekOrigin.End)
            BinWriter.Write(6872032672382146635)

            BinWriter.BaseStream.Seek(0, SeekOrigin.End)
            BinWriter.Write(5426335332861301582)

            BinWriter.BaseStream.Seek(0, SeekOrigin.End)
            BinWriter.Write(4340159772215823198)

            ' The writer is closed before the temp file is read back. Then the unpacked file is
            ' replaced in a single WriteAllBytes call and the temp copy is removed.
            BinWriter.Close()
            Dim Block() As Byte = File.ReadAllBytes(TempBinPath)
            File.WriteAllBytes(UnzlibPath, Block)
            Kill(TempBinPath)
            ' Throws if ReadHeader left the list empty, because index 0 does not exist then.
            DataList.SelectedIndex = 0
        End Function
    End Class
    Partial Public Class BootPrw
        ''' <summary>
        ''' The marquee style and the disabled panel are set before the dialog opens. Both the OK
        ''' path and the code after the If restore them.
        ''' </summary>
        Public Shared Function Open(ByVal TxtAdress As TextBox, ByVal HDProccess_btn As ToolStripButton, ByVal DataList As ListBox, ByVal progress As ProgressBar)
            Dim Fs As New Scripting.FileSystemObject
            MainForm.Split_BootPrw_Panel.Enabled = False


            Dim WinsarDll As New Winsar_Pes.WinsarPes
            Dim OpenDialog As New OpenFileDialog
            progress.Style = ProgressBarStyle.Marquee
            OpenDialog.Title = "Open A Boot-Perview Bin File"
            OpenDialog.Filter = "Binary Pes File (*.Bin)|*.Bin"
            If OpenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Manager.ClearPicturebox(MainForm.TextureBox_4)
                Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Boot-Perview")
                TxtAdress.Text = OpenDialog.FileName
                ' The earlier File.Bin and its unpacked copy are removed first, so what ReadHeader
                ' reads below is never a leftover from a previous file.
                If MainForm.Fs.FileExists(Application.StartupPath & "\docs\Temp\Boot-Perview\File.Bin") = True Then
                    Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\File.Bin")
                End If

                If MainForm.Fs.FileExists(Application.StartupPath & "\docs\Temp\Boot-Perview\File.Bin.unzlib") = True Then
                    Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\File.Bin.unzlib")
                End If

                ' Works on a copy inside the temp folder, overwriting any previous one. The
                ' unpacked file that ReadHeader reads is expected at the same name with .unzlib
                ' added.
                Fs.CopyFile(OpenDialog.FileName, Application.StartupPath & "\docs\Temp\Boot-Perview\File.Bin", True)
                WinsarDll.Winsar_UnPack(Application.StartupPath & "\docs\Temp\Boot-Perview\File.Bin")

                ReadHeader(Application.StartupPath & "\docs\Temp\Boot-Perview\File.Bin.unzlib", DataList)
                HDProccess_btn.Enabled = True

                ' A very short busy spin before the progress bar goes back to its normal style.
                Thread.SpinWait(10)
                progress.Style = ProgressBarStyle.Blocks

                MainForm.Split_BootPrwTexture_Data.Enabled = True
                MainForm.Split_BootPrw_Panel.Enabled = True
                MainForm.List_BootPrw_Panel.SelectedIndex = 0
            End If
            ' A cancelled dialog leaves the tab as it was before Open.
            progress.Style = ProgressBarStyle.Blocks
            MainForm.Split_BootPrw_Panel.Enabled = True
        End Function
        ''' <summary>
        ''' Returns how many entries have a non-zero offset and adds one numbered line per such
        ''' entry. Numbering counts only non-zero entries, so a zero entry in the middle shifts
        ''' later labels down by one.
        ''' </summary>
        Public Shared Function ReadHeader(ByVal FilePath As String, ByVal DataList As ListBox)

            Dim BinReader As New BinaryReader(File.Open(FilePath, FileMode.Open))

            Dim Temp As Integer
            Dim Count As Integer = 0
            DataList.Items.Clear()

            BinReader.BaseStream.Seek(0, SeekOrigin.Begin)
            Dim TexturesNum As Byte = BinReader.ReadByte

            ' Scans the count byte minus one entries. Example: a count of 4 scans the entries at
            ' 8, 20 and 32. A count of 0 or 1 scans none and returns 0.
            For i As Integer = 0 To TexturesNum - 1 - 1
                BinReader.BaseStream.Seek(8 + (i * 12), SeekOrigin.Begin)
                Temp = BinReader.ReadInt32
                If Temp <> 0 Then
                    Count = Count + 1
                    DataList.Items.Add("Data Block - " & Count)
                End If
            Next

            BinReader.Close()
            Return Count

        End Function
        ''' <summary>
        ''' On Error Resume Next makes any failing statement skip to the next one. A bad index or a
        ''' failed conversion therefore does not stop the following UI updates.
        ''' </summary>
        Public Shared Function LoadTexture(ByVal FilePath As String, ByVal Index As Integer, ByVal TextureBox As PictureBox, WidthSizeBox As TextBox, HeightSizeBox As TextBox, Scroll As TrackBar)
            On Error Resume Next
            Scroll.Value = 0
            Dim Winsar_Dll As New Winsar_Pes.WinsarPes
            Dim Fs As New Scripting.FileSystemObject
            Dim Bin As New BinaryReader(File.Open(FilePath, FileMode.Open))
            Dim FirstAddress As Integer = 0
            Dim EndAddress As Integer

            ' Index is taken as a table position counted from 0. The +16 skips the block's own
            ' header, so only the body is saved as the .dds data.
            Bin.BaseStream.Seek(8 + (Index * 12), SeekOrigin.Begin)
            FirstAddress = Bin.ReadInt32 + 16

            ' The body ends where the next entry's block starts. A zero next offset means this is
            ' the last block, and the file end is used instead. Example: offsets 0x100 and 0x500
            ' give 0x3F0 bytes read from 0x110.
            Bin.BaseStream.Seek(8 + ((Index + 1) * 12), SeekOrigin.Begin)
            EndAddress = Bin.ReadInt32
            If EndAddress = 0 Then
                EndAddress = FileLen(FilePath)
            End If

            Bin.BaseStream.Seek(FirstAddress, SeekOrigin.Begin)
            Dim ddsData As Byte() = Bin.ReadBytes(EndAddress - FirstAddress)

            Bin.Close()

            Manager.ClearPicturebox(TextureBox)

            ' Removes any earlier .dds file and its converted bitmap for this index, so the bitmap
            ' loaded below belongs to this block.
            If Fs.FileExists(Application.StartupPath & "\docs\Temp\Boot-Perview\Texture - " & Index & ".dds") = True Then
                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\Texture - " & Index & ".dds")
            End If

            If Fs.FileExists(Application.StartupPath & "\docs\Temp\Boot-Perview\Texture - " & Index & ".dds" & ".bmp") = True Then
                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\Texture - " & Index & ".dds" & ".bmp")
            End If

            File.WriteAllBytes(Application.StartupPath & "\docs\Temp\Boot-Perview\Texture - " & Index & ".dds", ddsData)
            Winsar_Dll.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Boot-Perview\Texture - " & Index & ".dds")

            Dim Img As New Bitmap(Application.StartupPath & "\docs\Temp\Boot-Perview\Texture - " & Index & ".dds" & ".bmp")
            TextureBox.Image = Img

            WidthSizeBox.Text = Img.Width
            HeightSizeBox.Text = Img.Height

            Manager.Texture.TextureType(Application.StartupPath & "\docs\Temp\Boot-Perview\Texture - " & Index & ".dds", MainForm.BootPrw_TextureType)

            ' And binds tighter than Or, so this matches 1024x1024 or 1024x512. The If below
            ' always reassigns the value, though, so it alone decides the result.
            If WidthSizeBox.Text = "1024" And HeightSizeBox.Text = "1024" Or WidthSizeBox.Text = "1024" And HeightSizeBox.Text = "512" Then
                Scroll.Value = -2
            Else
                Scroll.Value = 0
            End If

            ' This test sets the final value: 1024x512 ends at -1, and every other size, 1024x1024
            ' included, ends at 0.
            If WidthSizeBox.Text = "1024" And HeightSizeBox.Text = "512" Then
                Scroll.Value = -1
            Else
                Scroll.Value = 0
            End If
        End Function
    End Class
End Class
