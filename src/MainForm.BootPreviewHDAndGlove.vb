' Rebuilds a glove container's unpacked data file with replacement HD section data, and lets the
' glove tab open such a file, list its data blocks and preview one as an image. The file starts
' with a count byte and a table of 12-byte entries from offset 8, and the first Int32 of each
' entry is a section start offset. HD, ReadHeader and LoadTexture all find sections through that
' table. Open copies the chosen file into the temp Glove folder, unpacks it with WinsarPes and
' fills the list through ReadHeader. LoadTexture then shows one section through a DDS-to-bitmap
' conversion, while HD rebuilds the unpacked file in a temp file, copies it back over the original
' and reselects the first list item.
Imports System.IO
Imports System.Threading

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

	Partial Public Class BootPrw
		''' <summary>
		''' Replaces the bodies of the six sections named by table entries 0 to 5 with the six
		''' supplied files. It keeps each old 16-byte section header, recomputes the offsets,
		''' patches size fields according to SizeIndex and overwrites UnzlibPath with the result.
		''' </summary>
		Public Shared Function HD(ByVal UnzlibPath As String, ByVal HDTexture As String, ByVal HDBump As String, ByVal HDHTexture As String, ByVal HDTextureMode As String, ByVal HDBumpMode As String, ByVal HDHTextureMode As String, ByVal SizeIndex As Integer, ByVal DataList As ListBox)
			Dim NewFile As String = Application.StartupPath & "\docs\Temp\hd.bin" ''string path of the temp hd file
			Dim w As System.IO.BinaryWriter
			Dim r As System.IO.BinaryReader
			'' note :
			'' files names are defined as those names on Analyse To Make Custom Boot File Tool 
			r = New System.IO.BinaryReader(File.Open(UnzlibPath, FileMode.Open)) ''Load Unzlibed File
			' Because entries are 12 bytes apart from offset 8, the first Int32 of entries 0 to 6
			' sits at 8, 20, 32, 44, 56, 68 and 80.
			r.BaseStream.Seek(8, SeekOrigin.Begin)
			Dim Testing_Start As Integer = r.ReadInt32 ''read Start Of File Header
			r.BaseStream.Seek(20, SeekOrigin.Begin) ''seek 20
			Dim Texturing_Start As Integer = r.ReadInt32 ''read Texture Section Start
			r.BaseStream.Seek(32, SeekOrigin.Begin) ''seek 32
			Dim Bumping_Start As Integer = r.ReadInt32 ''read Bump Section Start
			r.BaseStream.Seek(44, SeekOrigin.Begin) ''seek 44
			Dim Loading_Start As Integer = r.ReadInt32 ''read Loading Section Start
			r.BaseStream.Seek(56, SeekOrigin.Begin) ''seek 56
			Dim TextureDiffuse_Start As Integer = r.ReadInt32 ''read Texture Diffuse Start
			r.BaseStream.Seek(68, SeekOrigin.Begin) ''seek 68
			Dim BumpDiffuse_Start As Integer = r.ReadInt32 ''read Bump Diffuse Start
			r.BaseStream.Seek(80, SeekOrigin.Begin)
			' Entry 6 marks a trailing block that is copied unchanged to the end of the rebuilt
			' file.
			Dim DecMaxUsedStartBlock As Integer = r.ReadInt32
			r.BaseStream.Seek(0, SeekOrigin.Begin) ''seek 0
			''
			Dim Test() As Byte = r.ReadBytes(Testing_Start) ''reading Test Values
			' Test holds every byte before the first section, including the count byte and the
			' table, and both are patched later in the copy. DecMaxUsedBlock runs from entry 6's
			' offset to the end of the file.
			r.BaseStream.Seek(DecMaxUsedStartBlock, SeekOrigin.Begin)
			Dim DecMaxUsedBlock() As Byte = r.ReadBytes(FileLen(UnzlibPath) - DecMaxUsedStartBlock)
			''
			r.BaseStream.Seek(Testing_Start, SeekOrigin.Begin) ''seek start of buffer
			' Only the 16-byte header of each old section is kept; the bodies come from the
			' supplied files.
			Dim Testing_Header As Byte() = r.ReadBytes(16) ''reading buffer
			''
			r.BaseStream.Seek(Texturing_Start, SeekOrigin.Begin) ''seek start of core texturebox
			Dim Texturing_Header As Byte() = r.ReadBytes(16)
			''
			r.BaseStream.Seek(Bumping_Start, SeekOrigin.Begin) ''seek start of core bumpbox
			Dim Bumping_Header As Byte() = r.ReadBytes(16)
			''
			r.BaseStream.Seek(Loading_Start, SeekOrigin.Begin) ''seek start of core loading
			Dim Loading_Header As Byte() = r.ReadBytes(16)
			''
			r.BaseStream.Seek(TextureDiffuse_Start, SeekOrigin.Begin) ''seek Start Of Texture Diffuse
			Dim TextureDiffuse_Header As Byte() = r.ReadBytes(16)
			''
			r.BaseStream.Seek(BumpDiffuse_Start, SeekOrigin.Begin) ''seek Start Of Bump Diffuse
			Dim BumpDiffuse_Header As Byte() = r.ReadBytes(16)
			' The reader is closed before the temp file is written, and UnzlibPath is overwritten
			' only after the rebuild finishes.
			r.Close()
			''
			''' start writing new file sections
			w = New System.IO.BinaryWriter(File.Open(NewFile, FileMode.Create))
			' The layout is Test, then a header plus its new data for each of the six sections in
			' turn, then the trailing block. Each seek below is the running sum of the lengths
			' written so far.
			w.BaseStream.Seek(0, SeekOrigin.Begin)
			w.Write(Test) ''writing Unknow data which exist in head of the file
			''
			w.BaseStream.Seek(Test.Length, SeekOrigin.Begin)
			w.Write(Testing_Header) ''writing test buffer
			''
			Dim Texture_Data() As Byte = System.IO.File.ReadAllBytes(HDTexture) ''reading new Texture Diffuse
			w.BaseStream.Seek(Test.Length + 16, SeekOrigin.Begin) '' seeking start of section
			w.Write(Texture_Data)
			''
			w.BaseStream.Seek(Test.Length + 16 + Texture_Data.Length, SeekOrigin.Begin) ''seeking start of buffer
			w.Write(Texturing_Header)
			''
			Dim Bump_Data() As Byte = IO.File.ReadAllBytes(HDBump) ''reading new Bump Diffuse
			w.BaseStream.Seek(Test.Length + 16 + Texture_Data.Length + 16, SeekOrigin.Begin)
			w.Write(Bump_Data)
			''
			w.BaseStream.Seek(20, SeekOrigin.Begin) ''update texturing_start
			' The stored offset points at the section's header, not at its data. For example, with
			' Test at 0x60 bytes and a 0x2000-byte texture, 0x60 + 16 + 0x2000 = 0x2070. Entry 0
			' at offset 8 is left as copied because Test.Length equals the old Testing_Start.
			w.Write(Test.Length + Testing_Header.Length + Texture_Data.Length)
			' The locals are updated so that the size patches after the Select land in the
			' sections' new positions.
			Texturing_Start = (Test.Length + Testing_Header.Length + Texture_Data.Length)
			''
			w.BaseStream.Seek(Test.Length + 16 + Texture_Data.Length + 16 + Bump_Data.Length, SeekOrigin.Begin)
			w.Write(Bumping_Header)
			''
			Dim HTexture_Data() As Byte = IO.File.ReadAllBytes(HDHTexture) ''reading new Bump core
			w.BaseStream.Seek(Test.Length + 16 + Texture_Data.Length + 16 + Bump_Data.Length + 16, SeekOrigin.Begin)
			w.Write(HTexture_Data)
			''
			w.BaseStream.Seek(32, SeekOrigin.Begin) ''update Bumping_Start
			w.Write(Test.Length + Testing_Header.Length + Texture_Data.Length + Texturing_Header.Length + Bump_Data.Length)
			Bumping_Start = (Test.Length + Testing_Header.Length + Texture_Data.Length + Texturing_Header.Length + Bump_Data.Length)
			''
			Dim Tds_CoreStartHeader As Long = Test.Length + 16 + Texture_Data.Length + 16 + Bump_Data.Length + 16 + HTexture_Data.Length + 16
			w.BaseStream.Seek(Tds_CoreStartHeader - 16, SeekOrigin.Begin) ''seeking start of Core_Texture Diffuse
			w.Write(Loading_Header)
			''
			Dim TextureMode_Data() As Byte = IO.File.ReadAllBytes(HDTextureMode) ''reading new Core Loading
			w.BaseStream.Seek(Tds_CoreStartHeader, SeekOrigin.Begin) ''seeking start of Core Loading
			w.Write(TextureMode_Data)
			''
			w.BaseStream.Seek(44, SeekOrigin.Begin) ''update Loading Start
			w.Write(Test.Length + Testing_Header.Length + Texture_Data.Length + Texturing_Header.Length + Bump_Data.Length + Bumping_Header.Length + HTexture_Data.Length)
			Loading_Start = (Test.Length + Testing_Header.Length + Texture_Data.Length + Texturing_Header.Length + Bump_Data.Length + Bumping_Header.Length + HTexture_Data.Length)
			''
			w.BaseStream.Seek(Tds_CoreStartHeader + 16 + TextureMode_Data.Length, SeekOrigin.Begin)
			' The seek before this write lands 16 bytes past the end of the loading data, so those
			' bytes are never written. The offset stored at 56 adds that extra 16, so it still
			' equals this header's position.
			w.Write(TextureDiffuse_Header)
			''
			Dim BumpMode_Data() As Byte = IO.File.ReadAllBytes(HDBumpMode) ''reading new Core Bump Diffuse
			w.BaseStream.Seek(Tds_CoreStartHeader + 16 + TextureMode_Data.Length + 16, SeekOrigin.Begin) ''seeking start of Core_Bump Diffuse
			w.Write(BumpMode_Data)
			''
			w.BaseStream.Seek(56, SeekOrigin.Begin) ''update TextureDiffuse_Start
			w.Write(Test.Length + Testing_Header.Length + Texture_Data.Length + Texturing_Header.Length + Bump_Data.Length + Bumping_Header.Length + HTexture_Data.Length + Loading_Header.Length + TextureMode_Data.Length + 16)
			TextureDiffuse_Start = (Test.Length + Testing_Header.Length + Texture_Data.Length + Texturing_Header.Length + Bump_Data.Length + Bumping_Header.Length + HTexture_Data.Length + Loading_Header.Length + TextureMode_Data.Length + 16)
			''
			w.BaseStream.Seek(Tds_CoreStartHeader + 16 + TextureMode_Data.Length + 16 + BumpMode_Data.Length, SeekOrigin.Begin)
			w.Write(BumpDiffuse_Header)
			''
			Dim HTextureMode_Data() As Byte = IO.File.ReadAllBytes(HDHTextureMode) ''reading new Core Bump Diffuse
			w.BaseStream.Seek(Tds_CoreStartHeader + 16 + TextureMode_Data.Length + 16 + BumpMode_Data.Length + 16, SeekOrigin.Begin) ''seeking start of Core_Bump Diffuse
			w.Write(HTextureMode_Data)
			''
			w.BaseStream.Seek(68, SeekOrigin.Begin) ''update BumpDiffuse_Start
			' The same running sum, ending at BumpDiffuse_Header's position.
			w.Write(Test.Length + Testing_Header.Length + Texture_Data.Length + Texturing_Header.Length + Bump_Data.Length + Bumping_Header.Length + HTexture_Data.Length + Loading_Header.Length + TextureMode_Data.Length + TextureDiffuse_Header.Length + BumpMode_Data.Length + 16)
			BumpDiffuse_Start = (Test.Length + Testing_Header.Length + Texture_Data.Length + Texturing_Header.Length + Bump_Data.Length + Bumping_Header.Length + HTexture_Data.Length + Loading_Header.Length + TextureMode_Data.Length + TextureDiffuse_Header.Length + BumpMode_Data.Length + 16)
			''
			w.BaseStream.Seek(Test.Length + Testing_Header.Length + Texture_Data.Length + Texturing_Header.Length + Bump_Data.Length + Bumping_Header.Length + HTexture_Data.Length + Loading_Header.Length + TextureMode_Data.Length + TextureDiffuse_Header.Length + BumpMode_Data.Length + BumpDiffuse_Header.Length + HTextureMode_Data.Length + 16, SeekOrigin.Begin)
			' The trailing block follows the last new data directly, and entry 6 at offset 80 is
			' set to that same position.
			w.Write(DecMaxUsedBlock)
			''
			w.BaseStream.Seek(80, SeekOrigin.Begin)
			w.Write(Test.Length + Testing_Header.Length + Texture_Data.Length + Texturing_Header.Length + Bump_Data.Length + Bumping_Header.Length + HTexture_Data.Length + Loading_Header.Length + TextureMode_Data.Length + TextureDiffuse_Header.Length + BumpMode_Data.Length + BumpDiffuse_Header.Length + HTextureMode_Data.Length + 16)
			''
			w.BaseStream.Seek(0, SeekOrigin.Begin)
			' Byte 0 is the entry count that ReadHeader loops over; with six listed blocks it
			' becomes 7, covering entries 0 to 6. CByte raises an overflow error above 255.
			w.Write(CByte(DataList.Items.Count + 1))
			' SizeIndex chooses the value written at +4 of entries 0 to 2 (offsets 12, 24 and 36)
			' and at +8 inside those three sections' headers. In each case the table value is 16
			' more than the header value. Entries 3 to 5 get the same pair in every case, and any
			' other SizeIndex leaves the copied values untouched.
			Select Case SizeIndex
				Case 0
					w.BaseStream.Seek(12, SeekOrigin.Begin)
					Dim TableSize As Integer = &H80090
					w.Write(TableSize)
					w.BaseStream.Seek(24, SeekOrigin.Begin)
					w.Write(TableSize)
					w.BaseStream.Seek(36, SeekOrigin.Begin)
					w.Write(TableSize)
					' Testing_Start is unchanged, and it is still where the first header was
					' rewritten.
					w.BaseStream.Seek(Testing_Start + 8, SeekOrigin.Begin)
					Dim HeaderSize As Integer = &H80080
					w.Write(HeaderSize)
					w.BaseStream.Seek(Texturing_Start + 8, SeekOrigin.Begin)
					w.Write(HeaderSize)
					w.BaseStream.Seek(Bumping_Start + 8, SeekOrigin.Begin)
					w.Write(HeaderSize)
					w.BaseStream.Seek(48, SeekOrigin.Begin)
					Dim FixedTableSize As Integer = &H8090 ''Fix Size
					w.Write(FixedTableSize)
					w.BaseStream.Seek(60, SeekOrigin.Begin)
					w.Write(FixedTableSize)
					w.BaseStream.Seek(72, SeekOrigin.Begin)
					w.Write(FixedTableSize)
					w.BaseStream.Seek(Loading_Start + 8, SeekOrigin.Begin)
					Dim FixedHeaderSize As Integer = &H8080 ''Fix Size
					w.Write(FixedHeaderSize)
					w.BaseStream.Seek(TextureDiffuse_Start + 8, SeekOrigin.Begin)
					w.Write(FixedHeaderSize)
					w.BaseStream.Seek(BumpDiffuse_Start + 8, SeekOrigin.Begin)
					w.Write(FixedHeaderSize)
				Case 1
					w.BaseStream.Seek(12, SeekOrigin.Begin)
					Dim TableSize As Integer = &H2AB48
					w.Write(TableSize)
					w.BaseStream.Seek(24, SeekOrigin.Begin)
					w.Write(TableSize)
					w.BaseStream.Seek(36, SeekOrigin.Begin)
					w.Write(TableSize)
					w.BaseStream.Seek(Testing_Start + 8, SeekOrigin.Begin)
					Dim HeaderSize As Integer = &H2AB38
					w.Write(HeaderSize)
					w.BaseStream.Seek(Texturing_Start + 8, SeekOrigin.Begin)
					w.Write(HeaderSize)
					w.BaseStream.Seek(Bumping_Start + 8, SeekOrigin.Begin)
					w.Write(HeaderSize)
					w.BaseStream.Seek(48, SeekOrigin.Begin)
					Dim FixedTableSize As Integer = &H8090 ''Fix Size
					w.Write(FixedTableSize)
					w.BaseStream.Seek(60, SeekOrigin.Begin)
					w.Write(FixedTableSize)
					w.BaseStream.Seek(72, SeekOrigin.Begin)
					w.Write(FixedTableSize)
					w.BaseStream.Seek(Loading_Start + 8, SeekOrigin.Begin)
					Dim FixedHeaderSize As Integer = &H8080 ''Fix Size
					w.Write(FixedHeaderSize)
					w.BaseStream.Seek(TextureDiffuse_Start + 8, SeekOrigin.Begin)
					w.Write(FixedHeaderSize)
					w.BaseStream.Seek(BumpDiffuse_Start + 8, SeekOrigin.Begin)
					w.Write(FixedHeaderSize)
				Case 2
					w.BaseStream.Seek(12, SeekOrigin.Begin)
					Dim TableSize As Integer = &H10090
					w.Write(TableSize)
					w.BaseStream.Seek(24, SeekOrigin.Begin)
					w.Write(TableSize)
					w.BaseStream.Seek(36, SeekOrigin.Begin)
					w.Write(TableSize)
					w.BaseStream.Seek(Testing_Start + 8, SeekOrigin.Begin)
					Dim HeaderSize As Integer = &H10080
					w.Write(HeaderSize)
					w.BaseStream.Seek(Texturing_Start + 8, SeekOrigin.Begin)
					w.Write(HeaderSize)
					w.BaseStream.Seek(Bumping_Start + 8, SeekOrigin.Begin)
					w.Write(HeaderSize)
					w.BaseStream.Seek(48, SeekOrigin.Begin)
					Dim FixedTableSize As Integer = &H8090 ''Fix Size
					w.Write(FixedTableSize)
					w.BaseStream.Seek(60, SeekOrigin.Begin)
					w.Write(FixedTableSize)
					w.BaseStream.Seek(72, SeekOrigin.Begin)
					w.Write(FixedTableSize)
					w.BaseStream.Seek(Loading_Start + 8, SeekOrigin.Begin)
					Dim FixedHeaderSize As Integer = &H8080 ''Fix Size
					w.Write(FixedHeaderSize)
					w.BaseStream.Seek(TextureDiffuse_Start + 8, SeekOrigin.Begin)
					w.Write(FixedHeaderSize)
					w.BaseStream.Seek(BumpDiffuse_Start + 8, SeekOrigin.Begin)
					w.Write(FixedHeaderSize)
				Case 3
					w.BaseStream.Seek(12, SeekOrigin.Begin)
					Dim TableSize As Integer = &H4090
					w.Write(TableSize)
					w.BaseStream.Seek(24, SeekOrigin.Begin)
					w.Write(TableSize)
					w.BaseStream.Seek(36, SeekOrigin.Begin)
					w.Write(TableSize)
					w.BaseStream.Seek(Testing_Start + 8, SeekOrigin.Begin)
					Dim HeaderSize As Integer = &H4080
					w.Write(HeaderSize)
					w.BaseStream.Seek(Texturing_Start + 8, SeekOrigin.Begin)
					w.Write(HeaderSize)
					w.BaseStream.Seek(Bumping_Start + 8, SeekOrigin.Begin)
					w.Write(HeaderSize)
					w.BaseStream.Seek(48, SeekOrigin.Begin)
					Dim FixedTableSize As Integer = &H8090 ''Fix Size
					w.Write(FixedTableSize)
					w.BaseStream.Seek(60, SeekOrigin.Begin)
					w.Write(FixedTableSize)
					w.BaseStream.Seek(72, SeekOrigin.Begin)
					w.Write(FixedTableSize)
					w.BaseStream.Seek(Loading_Start + 8, SeekOrigin.Begin)
					Dim FixedHeaderSize As Integer = &H8080 ''Fix Size
					w.Write(FixedHeaderSize)
					w.BaseStream.Seek(TextureDiffuse_Start + 8, SeekOrigin.Begin)
					w.Write(FixedHeaderSize)
					w.BaseStream.Seek(BumpDiffuse_Start + 8, SeekOrigin.Begin)
					w.Write(FixedHeaderSize)
			End Select
			' Four Int64 values, 32 bytes in BinaryWriter's little-endian form, are appended after
			' everything else.
			w.BaseStream.Seek(0, SeekOrigin.End)
			w.Write(6218166361497620310)
			w.BaseStream.Seek(0, SeekOrigin.End)
			w.Write(6872032672382146635)
			w.BaseStream.Seek(0, SeekOrigin.End)
			w.Write(5426335332861301582)
			w.BaseStream.Seek(0, SeekOrigin.End)
			w.Write(4340159772215823198)
			w.Close()
			' The finished temp file replaces the unpacked file and is then deleted.
			Dim bytes As Byte() = IO.File.ReadAllBytes(NewFile)
			IO.File.WriteAllBytes(UnzlibPath, bytes)
			Kill(NewFile)
			' Setting index 0 requires the list to hold at least one item; an empty list makes
			' this assignment fail.
			DataList.SelectedIndex = 0
			Return Nothing
		End Function
	End Class

	Partial Public Class Glove
		''' <summary>
		''' Shows an open dialog and, on OK, stages the chosen file as File.Bin in the temp Glove
		''' folder, unpacks it and lists its blocks. The glove panel is disabled while this runs and
		''' is enabled again whether or not a file was chosen.
		''' </summary>
		Public Shared Function Open(ByVal TxtAdress As TextBox, ByVal HDProccess_btn As ToolStripButton, ByVal DataList As System.Windows.Forms.ListBox, ByVal progress As ProgressBar)
			Dim FileSys As New Scripting.FileSystemObject
			MainForm.Split_Glove_Panel.Enabled = False
			Dim Winsar_Pes As New Winsar_Pes.WinsarPes
			Dim OpenFile As New OpenFileDialog
			progress.Style = ProgressBarStyle.Marquee
			OpenFile.Title = "Open A Glove Bin File"
			OpenFile.Filter = "Binary Pes File (*.Bin)|*.Bin"
			If OpenFile.ShowDialog = DialogResult.OK Then
				Manager.ClearPicturebox(MainForm.TextureBox_5)
				Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Glove")
				TxtAdress.Text = OpenFile.FileName
				' Copies left by an earlier open are deleted so that the unpack and the header
				' read work on the newly chosen file.
				If MainForm.Fs.FileExists(Application.StartupPath & "\docs\Temp\Glove\File.Bin") Then Kill(Application.StartupPath & "\docs\Temp\Glove\File.Bin")
				If MainForm.Fs.FileExists(Application.StartupPath & "\docs\Temp\Glove\File.Bin.unzlib") Then Kill(Application.StartupPath & "\docs\Temp\Glove\File.Bin.unzlib")
				FileSys.CopyFile(OpenFile.FileName, Application.StartupPath & "\docs\Temp\Glove\File.Bin", True)
				Winsar_Pes.Winsar_UnPack(Application.StartupPath & "\docs\Temp\Glove\File.Bin")
				' ReadHeader reads the .unzlib file next to the staged copy, so it must run after
				' the unpack call.
				ReadHeader(Application.StartupPath & "\docs\Temp\Glove\File.Bin.unzlib", DataList)
				HDProccess_btn.Enabled = True
				Thread.SpinWait(10)
				progress.Style = ProgressBarStyle.Blocks
				MainForm.Split_GloveTexture_Data.Enabled = True
				MainForm.Split_Glove_Panel.Enabled = True
				MainForm.List_Glove_Panel.SelectedIndex = 0
			End If
			' A cancelled dialog leaves the tab as it was before Open.
			progress.Style = ProgressBarStyle.Blocks
			MainForm.Split_Glove_Panel.Enabled = True
			Return Nothing
		End Function

		''' <summary>
		''' Lists one numbered item for each table entry whose start offset is non-zero and returns
		''' that count. Numbering skips zero entries, so list item n is not always table entry n-1.
		''' </summary>
		Public Shared Function ReadHeader(ByVal FilePath As String, ByVal DataList As ListBox)
			Dim r As System.IO.BinaryReader
			Dim EntryCount As Byte
			Dim Index As Integer
			Dim StartNumber As Integer
			Dim StartPosition As Integer
			Index = 0
			StartNumber = 0
			r = New System.IO.BinaryReader(File.Open(FilePath, FileMode.Open))
			DataList.Items.Clear()
			r.BaseStream.Seek(0, SeekOrigin.Begin)
			' The count is a single byte, so at most 255 entries are read; a count of 0 runs the
			' loop no times and leaves the list empty.
			EntryCount = r.ReadByte
			For i As Integer = StartNumber To (EntryCount - 1)
				' Entry i's offset is read at 8 + 12i; for example, entry 3 is read at 44.
				r.BaseStream.Seek(8 + (i * 12), SeekOrigin.Begin)
				StartPosition = r.ReadInt32
				If StartPosition <> 0 Then
					Index = Index + 1
					DataList.Items.Add("Data Block - " & Index)
				End If
			Next
			r.Close()
			Return Index
		End Function

		''' <summary>
		''' Extracts the body of the section at table entry Index and writes it as a .dds file in
		''' the temp Glove folder. It converts that file and shows the bitmap, its width, height and
		''' texture type, then sets the track bar from the size.
		''' </summary>
		Public Shared Function LoadTexture(ByVal FilePath As String, ByVal Index As Integer, ByVal TextureBox As PictureBox, ByVal WidthSizeBox As TextBox, ByVal HeightSizeBox As TextBox, ByVal Scroll As TrackBar)
			Dim r As System.IO.BinaryReader
			Dim Bmp As System.Drawing.Bitmap
			Dim FileData As Byte()
			Dim StartPosition As Integer
			Dim EndPosition As Integer
			' An error anywhere below skips to the next statement, so a failed step can leave
			' later controls with earlier values instead of raising.
			On Error Resume Next
			Scroll.Value = 0
			Dim Winsar_Pes As New Winsar_Pes.WinsarPes
			Dim FileSys As New Scripting.FileSystemObject
			r = New System.IO.BinaryReader(File.Open(FilePath, FileMode.Open))
			'reading DDS file
			r.BaseStream.Seek(8 + (Index * 12), SeekOrigin.Begin) '' jmp texture position
			' Adding 16 skips the section header that HD keeps, so only the body is extracted.
			StartPosition = r.ReadInt32 + 16
			r.BaseStream.Seek(8 + ((Index + 1) * 12), SeekOrigin.Begin) '' jmp texture position
			EndPosition = r.ReadInt32
			' The section ends where the next entry starts, and a zero next offset means it runs
			' to the end of the file. For example, a start of 0x1000 and a next offset of 0x5010
			' read from 0x1010 to 0x5010, which is 0x4000 bytes.
			If EndPosition = 0 Then EndPosition = CInt(FileLen(FilePath))
			r.BaseStream.Seek(StartPosition, SeekOrigin.Begin)
			FileData = r.ReadBytes(EndPosition - StartPosition)
			r.Close()
			'loading DDS file in picturebox
			Manager.ClearPicturebox(TextureBox)
			' Old files for this index are deleted first, and the bitmap is then read from the
			' .dds.bmp name beside the .dds that was just written.
			If FileSys.FileExists(Application.StartupPath & "\docs\Temp\Glove\Texture - " & Index & ".dds") Then Kill(Application.StartupPath & "\docs\Temp\Glove\Texture - " & Index & ".dds")
			If FileSys.FileExists(Application.StartupPath & "\docs\Temp\Glove\Texture - " & Index & ".dds.bmp") Then Kill(Application.StartupPath & "\docs\Temp\Glove\Texture - " & Index & ".dds.bmp")
			File.WriteAllBytes(Application.StartupPath & "\docs\Temp\Glove\Texture - " & Index & ".dds", FileData)
			Winsar_Pes.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Glove\Texture - " & Index & ".dds")
			Bmp = New Bitmap(Application.StartupPath & "\docs\Temp\Glove\Texture - " & Index & ".dds.bmp")
			TextureBox.Image = Bmp
			WidthSizeBox.Text = Bmp.Width
			HeightSizeBox.Text = Bmp.Height
			Manager.Texture.TextureType(Application.StartupPath & "\docs\Temp\Glove\Texture - " & Index & ".dds", MainForm.Glove_TextureType)
			'Editing Progress And Pesbin_Texture_TypeBox For MaxSize
			If WidthSizeBox.Text = "1024" And HeightSizeBox.Text = "1024" Then
				Scroll.Value = -2
			Else
				Scroll.Value = 0
			End If
		End Function
	End Class
End Class
