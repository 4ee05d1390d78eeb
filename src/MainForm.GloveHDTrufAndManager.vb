' Rewrites unpacked PES binary files so they carry replacement textures, and loads the texture of
' a truf file for preview, alongside dialog, folder, notification and settings helpers for the
' main form. Glove.HD and Truf.HD both read the header of the file at the given path and build a
' new image of it in docs\Temp\hd.bin with the new texture bytes and patched header fields. Each
' then appends the same four 8-byte trailer values, copies the temp file back over the source path
' and deletes the temp file. Truf.Open copies the chosen file into a freshly recreated
' docs\Temp\Truf folder and calls ReadTexture, which extracts everything past the 64-byte header
' as a .dds, converts it with Winsar_DDS2BMP and shows the resulting bitmap. Both HD methods use
' the same temp path, so they must not run at the same time, and both end by selecting the first
' entry of the passed list box, so that list must not be empty.
Imports System.IO

Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Partial Public Class Glove
        ''' <summary>
        ''' Expects the Int32 values at bytes 8, 20 and 32 to hold the offsets of three 16-byte
        ''' markers. The output keeps everything before the first marker, then lays out marker 1, HD
        ''' texture, marker 2, bump map, marker 3 and H texture, and updates the offsets at 20 and
        ''' 32 to the new marker positions. SizeIndex 0 to 3 picks the size values written into the
        ''' header and into each marker; any other index leaves those bytes as copied.
        ''' </summary>
        Public Shared Function HD(ByVal UnzlibPath As String, ByVal HDTexture As String, ByVal HDBump As String, ByVal HDHTexture As String, ByVal SizeIndex As Integer, ByVal DataList As ListBox)
            Dim DataReader As BinaryReader
            Dim DataWriter As BinaryWriter
            Dim Position2 As Integer

            ' Truf.HD uses the same temp path; FileMode.Create below truncates any leftover copy.
            Dim TempFile As String = (Application.StartupPath & "\docs\Temp\hd.bin")
            DataReader = New BinaryReader(File.Open(UnzlibPath, FileMode.Open))
            DataReader.BaseStream.Seek(8, SeekOrigin.Begin)
            Dim Position1 As Integer = DataReader.ReadInt32
            DataReader.BaseStream.Seek(20, SeekOrigin.Begin)
            Position2 = DataReader.ReadInt32
            DataReader.BaseStream.Seek(32, SeekOrigin.Begin)
            Dim Position3 As Integer = DataReader.ReadInt32
            DataReader.BaseStream.Seek(0, SeekOrigin.Begin)
            ' Everything before the first marker, header included, is kept verbatim; its length
            ' equals Position1, so later seeks relative to DataObject.Length land just after it.
            Dim DataObject = DataReader.ReadBytes(Position1)
            DataReader.BaseStream.Seek(Position1, SeekOrigin.Begin)
            Dim MapMarker = DataReader.ReadBytes(16)
            DataReader.BaseStream.Seek(Position2, SeekOrigin.Begin)
            Dim MapMarker2 = DataReader.ReadBytes(16)
            DataReader.BaseStream.Seek(Position3, SeekOrigin.Begin)
            Dim MapMarker3 = DataReader.ReadBytes(16)
            ' The reader must be closed here because the source file is overwritten from the temp
            ' copy at the end.
            DataReader.Close()
            DataWriter = New BinaryWriter(File.Open(TempFile, FileMode.Create))
            DataWriter.BaseStream.Seek(0, SeekOrigin.Begin)
            DataWriter.Write(DataObject)
            DataWriter.BaseStream.Seek(DataObject.Length, SeekOrigin.Begin)
            ' Only the 16-byte markers carry over from the source; the old texture bytes between
            ' them are never read, so each block's content comes wholly from the supplied files.
            DataWriter.Write(MapMarker)
            'Write HD Texture inside tmp file
            Dim HDMap = File.ReadAllBytes(HDTexture)
            ' The first marker stays at Position1, so the offset at byte 8 needs no rewrite.
            DataWriter.BaseStream.Seek((DataObject.Length) + 16, SeekOrigin.Begin)
            DataWriter.Write(HDMap)
            DataWriter.BaseStream.Seek((DataObject.Length) + 16 + HDMap.Length, SeekOrigin.Begin)
            DataWriter.Write(MapMarker2)
            ' Add Bump Map to the file
            Dim BumpMap = File.ReadAllBytes(HDBump)
            DataWriter.BaseStream.Seek((DataObject.Length) + 16 + HDMap.Length + 16, SeekOrigin.Begin)
            DataWriter.Write(BumpMap)
            ' Set New Done Postion Of Sections & Textures Postions 
            DataWriter.BaseStream.Seek(20, SeekOrigin.Begin)
            ' The second marker now sits right after the first texture. For example, with
            ' Position1 64 and a 1000-byte HD map, 64 + 16 + 1000 = 1080.
            DataWriter.Write(DataObject.Length + MapMarker.Length + HDMap.Length)
            ' Position2 is reassigned here, and Position3 below, so that the size patches in the
            ' Select Case land in the markers at their new places rather than at the offsets read
            ' from the source.
            Position2 = DataObject.Length + MapMarker.Length + HDMap.Length
            'Third Texture Repair of Born
            DataWriter.BaseStream.Seek((DataObject.Length) + 16 + HDMap.Length + 16 + BumpMap.Length, SeekOrigin.Begin)
            ' The third marker follows the bump map directly, with no padding between blocks.
            DataWriter.Write(MapMarker3)

            Dim HMap = File.ReadAllBytes(HDHTexture)
            DataWriter.BaseStream.Seek((DataObject.Length) + 16 + HDMap.Length + 16 + BumpMap.Length + 16, SeekOrigin.Begin)
            DataWriter.Write(HMap)

            DataWriter.BaseStream.Seek(32, SeekOrigin.Begin)
            ' New offset of the third marker, for example Position1 64, a 1000-byte HD map and a
            ' 500-byte bump map give 64 + 16 + 1000 + 16 + 500 = 1596.
            DataWriter.Write(DataObject.Length + MapMarker.Length + HDMap.Length + MapMarker2.Length + BumpMap.Length)
            Position3 = DataObject.Length + MapMarker.Length + HDMap.Length + MapMarker2.Length + BumpMap.Length
            'Clear File
            DataWriter.BaseStream.Seek(0, SeekOrigin.Begin)
            ' Only byte 0 is overwritten, with the entry count, at most the three blocks written.
            DataWriter.Write(Convert.ToByte(Math.Min(DataList.Items.Count, 3)))
            ' Clear Character
            Select Case SizeIndex
                ' In every case the value written at header bytes 12, 24 and 36 is 0x10 more than
                ' the value written 8 bytes into each marker, e.g. 0x100090 against 0x100080 for
                ' index 0.
                Case 0
                    DataWriter.BaseStream.Seek(12, SeekOrigin.Begin)
                    Dim TableSize As Integer = &H100090
                    DataWriter.Write(TableSize)
                    DataWriter.BaseStream.Seek(24, SeekOrigin.Begin)
                    DataWriter.Write(TableSize)
                    DataWriter.BaseStream.Seek(36, SeekOrigin.Begin)
                    DataWriter.Write(TableSize)


                    ' Added Fix
                    DataWriter.BaseStream.Seek((Position1 + 8), SeekOrigin.Begin)
                    Dim HeaderSize As Integer = &H100080
                    ' Position1 + 8 and the like address bytes 8 to 11 of each 16-byte marker, so
                    ' only those four bytes of a copied marker are changed.
                    DataWriter.Write(HeaderSize)
                    DataWriter.BaseStream.Seek((Position2 + 8), SeekOrigin.Begin)
                    DataWriter.Write(HeaderSize)
                    DataWriter.BaseStream.Seek((Position3 + 8), SeekOrigin.Begin)
                    DataWriter.Write(HeaderSize)
                Case 1

                    DataWriter.BaseStream.Seek(12, SeekOrigin.Begin)
                    Dim TableSize As Integer = &H2AB48
                    DataWriter.Write(TableSize)
                    DataWriter.BaseStream.Seek(24, SeekOrigin.Begin)
                    DataWriter.Write(TableSize)
                    DataWriter.BaseStream.Seek(36, SeekOrigin.Begin)
                    DataWriter.Write(TableSize)


                    ' Added Fix
                    DataWriter.BaseStream.Seek((Position1 + 8), SeekOrigin.Begin)
                    Dim HeaderSize As Integer = &H2AB38
                    DataWriter.Write(HeaderSize)
                    DataWriter.BaseStream.Seek((Position2 + 8), SeekOrigin.Begin)
                    DataWriter.Write(HeaderSize)
                    DataWriter.BaseStream.Seek((Position3 + 8), SeekOrigin.Begin)
                    DataWriter.Write(HeaderSize)
                Case 2

                    DataWriter.BaseStream.Seek(12, SeekOrigin.Begin)
                    Dim TableSize As Integer = &H10090
                    DataWriter.Write(TableSize)
                    DataWriter.BaseStream.Seek(24, SeekOrigin.Begin)
                    DataWriter.Write(TableSize)
                    DataWriter.BaseStream.Seek(36, SeekOrigin.Begin)
                    DataWriter.Write(TableSize)


                    ' Added Fix
                    DataWriter.BaseStream.Seek((Position1 + 8), SeekOrigin.Begin)
                    Dim HeaderSize As Integer = &H10080
                    DataWriter.Write(HeaderSize)
                    DataWriter.BaseStream.Seek((Position2 + 8), SeekOrigin.Begin)
                    DataWriter.Write(HeaderSize)
                    DataWriter.BaseStream.Seek((Position3 + 8), SeekOrigin.Begin)
                    DataWriter.Write(HeaderSize)


                Case 3

                    DataWriter.BaseStream.Seek(12, SeekOrigin.Begin)
                    Dim TableSize As Integer = &H4090
                    DataWriter.Write(TableSize)
                    DataWriter.BaseStream.Seek(24, SeekOrigin.Begin)
                    DataWriter.Write(TableSize)
                    DataWriter.BaseStream.Seek(36, SeekOrigin.Begin)
                    DataWriter.Write(TableSize)


                    ' Added Fix
                    DataWriter.BaseStream.Seek((Position1 + 8), SeekOrigin.Begin)
                    Dim HeaderSize As Integer = &H4080
                    DataWriter.Write(HeaderSize)
                    DataWriter.BaseStream.Seek((Position2 + 8), SeekOrigin.Begin)
                    DataWriter.Write(HeaderSize)
                    DataWriter.BaseStream.Seek((Position3 + 8), SeekOrigin.Begin)
                    DataWriter.Write(HeaderSize)
            End Select
            ' Each Int64 is appended little-endian, giving 32 trailing bytes after the last
            ' texture; Truf.HD appends the same four values.
            DataWriter.BaseStream.Seek(0, SeekOrigin.End)
            DataWriter.Write(6218166361497620310)
            DataWriter.BaseStream.Seek(0, SeekOrigin.End)
            DataWriter.Write(6872032672382146635)
            DataWriter.BaseStream.Seek(0, SeekOrigin.End)
            DataWriter.Write(5426335332861301582)
            DataWriter.BaseStream.Seek(0, SeekOrigin.End)
            DataWriter.Write(4340159772215823198)
            DataWriter.Close()
            ' The whole temp image replaces the source, so a source longer than the new image is
            ' truncated rather than partly kept.
            Dim bytestoReopen = File.ReadAllBytes(TempFile)
            File.WriteAllBytes(UnzlibPath, bytestoReopen)
            'CopyFile To DataPath
            Kill(TempFile)
            ' Setting SelectedIndex to 0 requires at least one item in DataList, otherwise the
            ' ListBox throws.
            DataList.SelectedIndex = 0
        End Function
    End Class
    Public Class Truf
        ''' <summary>
        ''' Disables the truf panel and shows a marquee while the dialog and load run; the last
        ''' lines restore both whether or not a file was picked.
        ''' </summary>
        Public Shared Function Open(ByVal TxtAdress As TextBox, ByVal HDProccess_btn As ToolStripButton, ByVal DataList As ListBox, ByVal progress As ProgressBar)
            Dim FileSys As New Scripting.FileSystemObject
            MainForm.Split_Truf_Panel.Enabled = False
            Dim FileWin As New Winsar_Pes.WinsarPes
            Dim fd As OpenFileDialog = New OpenFileDialog()
            progress.Style = ProgressBarStyle.Marquee
            fd.Title = "Open A Truf Bin File"
            fd.Filter = "Binary Pes File (*.Bin)|*.Bin"

            If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Manager.ClearPicturebox(MainForm.TextureBox_6)
                ' GenerateFolder deletes and recreates Temp\Truf, so textures extracted from an
                ' earlier file are gone before the new copy is made.
                Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Truf")
                TxtAdress.Text = fd.FileName
                If MainForm.Fs.FileExists(Application.StartupPath & "\docs\Temp\Truf\File.Bin") = True Then
                    Kill(Application.StartupPath & "\docs\Temp\Truf\File.Bin")
                End If
                If MainForm.Fs.FileExists(Application.StartupPath & "\docs\Temp\Truf\File.Bin.unzlib") = True Then
                    Kill(Application.StartupPath & "\docs\Temp\Truf\File.Bin.unzlib")
                End If
                ' The rest of the load reads only this copy, so the chosen file itself is not
                ' modified here.
                FileSys.CopyFile(fd.FileName, Application.StartupPath & "\docs\Temp\Truf\File.Bin", True)

                ReadTexture(Application.StartupPath & "\docs\Temp\Truf\File.Bin", MainForm.TextureBox_6, MainForm.txt_TrufTexture_Width, MainForm.txt_TrufTexture_Height, MainForm.Truf_Image_Zoom_Slider)
                DataList.Items.Clear()
                ' The truf file is listed as a single data block, unlike the three-block layout
                ' handled by Glove.HD.
                DataList.Items.Add("Data Block - 1")
                HDProccess_btn.Enabled = True
                System.Threading.Thread.SpinWait(10)

                progress.Style = ProgressBarStyle.Blocks
                MainForm.Split_TrufTexture_Data.Enabled = True
                MainForm.Split_Truf_Panel.Enabled = True
                MainForm.List_Truf_Panel.SelectedIndex = 0
            End If
            ' A cancelled dialog leaves the tab as it was before Open.
            progress.Style = ProgressBarStyle.Blocks
            MainForm.Split_Truf_Panel.Enabled = True
        End Function
        ''' <summary>
        ''' Assumes the texture starts at byte 64 and runs to the end of the file, and always uses
        ''' the file names for index 0 under Temp\Truf.
        ''' </summary>
        Public Shared Function ReadTexture(ByVal FilePath As String, ByVal TextureBox As PictureBox, ByVal WidthSizeBox As TextBox, ByVal HeightSizeBox As TextBox, ByVal Scroll As TrackBar)
            ' Each failing statement is skipped and execution continues, so a bad file leaves the
            ' picture box empty and the size boxes with their earlier text instead of raising.
            On Error Resume Next
            Dim FileSys As New Scripting.FileSystemObject
            Scroll.Value = 0
            Dim FileWin As New Winsar_Pes.WinsarPes
            Dim DataReader As BinaryReader
            Dim count As Integer = 0
            DataReader = New BinaryReader(File.Open(FilePath, FileMode.Open))
            DataReader.BaseStream.Seek(64, SeekOrigin.Begin)
            ' For example, a 4,194,368-byte file yields 4,194,304 bytes of texture data.
            Dim TextureLength As Integer = FileLen(FilePath) - 64
            Dim DataObject = DataReader.ReadBytes(TextureLength)
            DataReader.Close()
            ' Disposing the shown bitmap first releases its hold on the .dds.bmp file, so the Kill
            ' below can delete it.
            Manager.ClearPicturebox(TextureBox)
            If FileSys.FileExists(Application.StartupPath & "\docs\Temp\Truf\Texture - " & count & ".dds") = True Then
                Kill(Application.StartupPath & "\docs\Temp\Truf\Texture - " & count & ".dds")
            End If
            If FileSys.FileExists(Application.StartupPath & "\docs\Temp\Truf\Texture - " & count & ".dds.bmp") = True Then
                Kill(Application.StartupPath & "\docs\Temp\Truf\Texture - " & count & ".dds.bmp")
            End If
            File.WriteAllBytes(Application.StartupPath & "\docs\Temp\Truf\Texture - " & count & ".dds", DataObject)
            ' The bitmap is then loaded from the input path with ".bmp" appended, which is where
            ' this conversion is expected to write.
            FileWin.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Truf\Texture - " & count & ".dds")
            Dim bmp As New Bitmap(Application.StartupPath & "\docs\Temp\Truf\Texture - " & count & ".dds.bmp")
            TextureBox.Image = bmp
            WidthSizeBox.Text = bmp.Width.ToString
            HeightSizeBox.Text = bmp.Height.ToString
            Manager.Texture.TextureType(Application.StartupPath & "\docs\Temp\Truf\Texture - " & count & ".dds", MainForm.Truf_TextureType)
            ' The zoom slider keeps the 0 set at the start for any other size; e.g. 4096 by 2048
            ' moves it to -3.
            If WidthSizeBox.Text = "2048" And HeightSizeBox.Text = "1024" Then
                Scroll.Value = -2
            ElseIf WidthSizeBox.Text = "4096" And HeightSizeBox.Text = "2048" Then
                Scroll.Value = -3
            End If
        End Function
        ''' <summary>
        ''' Keeps the first 64 bytes of the source as header, patches the Int32 values at bytes 8
        ''' and 28 with fixed values, and puts the whole new texture right after the header,
        ''' dropping whatever followed in the source.
        ''' </summary>
        Public Shared Function HD(ByVal UnzlibPath As String, ByVal HDTexture As String, ByVal DataList As ListBox)
            Dim DataReader As BinaryReader
            Dim DataWriter As BinaryWriter
            Dim HeaderValue As Integer
            Dim TempFile As String = (Application.StartupPath & "\docs\Temp\hd.bin")
            DataReader = New BinaryReader(File.Open(UnzlibPath, FileMode.Open))
            DataReader.BaseStream.Seek(0, SeekOrigin.Begin)
            Dim DataObject = DataReader.ReadBytes(64)
            DataReader.Close()
            Dim HDMap = File.ReadAllBytes(HDTexture)
            DataWriter = New BinaryWriter(File.Open(TempFile, FileMode.Create))
            DataWriter.BaseStream.Seek(0, SeekOrigin.Begin)
            DataWriter.Write(DataObject)
            HeaderValue = &H555620
            DataWriter.BaseStream.Seek(8, SeekOrigin.Begin)
            DataWriter.Write(HeaderValue)
            HeaderValue = &H5555F8
            DataWriter.BaseStream.Seek(28, SeekOrigin.Begin)
            DataWriter.Write(HeaderValue)
            HeaderValue = &H5555E8
            DataWriter.BaseStream.Seek(56, SeekOrigin.Begin)
            ' The new texture begins at byte 64, directly after the copied header.
            DataWriter.BaseStream.Seek(DataObject.Length, SeekOrigin.Begin)
            DataWriter.Write(HDMap)
            ' Same 32-byte trailer as Glove.HD, appended after the texture.
            DataWriter.BaseStream.Seek(0, SeekOrigin.End)
            DataWriter.Write(6218166361497620310)
            DataWriter.BaseStream.Seek(0, SeekOrigin.End)
            DataWriter.Write(6872032672382146635)
            DataWriter.BaseStream.Seek(0, SeekOrigin.End)
            DataWriter.Write(5426335332861301582)
            DataWriter.BaseStream.Seek(0, SeekOrigin.End)
            DataWriter.Write(4340159772215823198)
            DataWriter.Close()
            Dim bytestoReopen = File.ReadAllBytes(TempFile)
            File.WriteAllBytes(UnzlibPath, bytestoReopen)
            'CopyFile To DataPath
            Kill(TempFile)
            DataList.SelectedIndex = 0
        End Function
    End Class
    Partial Public Class Manager
        ''' <summary>
        ''' When Copy is False the file is only chosen and its path shown in TxtPath; CopyPath is
        ''' ignored. A cancelled dialog leaves TxtPath unchanged, and no value is returned in either
        ''' case.
        ''' </summary>
        Public Shared Function Open(ByVal Title As String, ByVal Filter As String, ByVal TxtPath As TextBox, ByVal CopyPath As String, Optional ByVal Copy As Boolean = True)
            If Copy = False Then
                CopyPath = ""
            End If
            Dim fd As OpenFileDialog = New OpenFileDialog()
            fd.Title = Title
            fd.Filter = Filter
            If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TxtPath.Text = fd.FileName
                If Copy = True Then
                    FileCopy(fd.FileName, CopyPath)
                End If
            End If
        End Function
        ''' <summary>
        ''' Returns True only when the user confirms a target; on cancel it falls through and
        ''' returns Nothing. OriginalPath is copied as it is, so it must already hold the finished
        ''' data.
        ''' </summary>
        Public Shared Function Save(ByVal Title As String, ByVal Filter As String, ByVal OriginalPath As String)
            Dim fd As SaveFileDialog = New SaveFileDialog()
            fd.Title = Title
            fd.Filter = Filter
            If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                FileCopy(OriginalPath, fd.FileName)
                Return True
            End If
        End Function
        ''' <summary>
        ''' Removes the folder with all its contents before recreating it, so the result is always
        ''' an empty folder.
        ''' </summary>
        Public Shared Function GenerateFolder(ByVal Path As String)
            Dim FS As New Scripting.FileSystemObject
            If FS.FolderExists(Path) Then
                FS.DeleteFolder(Path)
            End If
            FS.CreateFolder(Path)
        End Function
        ''' <summary>
        ''' Does nothing when the box shows no image.
        ''' </summary>
        Public Shared Function ClearPicturebox(ByVal Pic As PictureBox)
            If Not Pic.Image Is Nothing Then
                ' we need to dispose the image otherwise even though we set the
                ' image to nothing the memory is still not released
                Pic.Image.Dispose()
                Pic.Image = Nothing
            End If
        End Function
        ''' <summary>
        ''' TimeOut is in milliseconds and goes straight to ShowBalloonTip.
        ''' </summary>
        Public Shared Function CreateNotify(ByVal Text As String, Optional ByVal TimeOut As Integer = 5000, Optional ByVal TipIcon As ToolTipIcon = ToolTipIcon.Info)
            MainForm.Notify.BalloonTipIcon = TipIcon
            MainForm.Notify.BalloonTipText = Text
            MainForm.Notify.ShowBalloonTip(TimeOut)
        End Function
        ''' <summary>
        ''' Reads Setting.sys from the startup folder; a missing file or tag leaves the matching
        ''' form property as it was. Each flag tag is followed by one digit, e.g. "[TopMost]1" sets
        ''' TopMost and "[TopMost]0" clears it.
        ''' </summary>
        Public Shared Function ReadSetting()
            Dim FS As New Scripting.FileSystemObject
            Dim TextRead As String
            Dim Value As String
            If FS.FileExists(Application.StartupPath & "\Setting.sys") Then
                TextRead = IO.File.ReadAllText(Application.StartupPath & "\Setting.sys")
                Value = ""
                If InStr(TextRead, "[Sizable]") Then
                    Value = Mid(TextRead, InStr(TextRead, "[Sizable]") + Len("[Sizable]"), 1)
                    ' Any nonzero digit counts as on, while a non-numeric character, or a tag at
                    ' the very end of the file, makes Int throw and stops the remaining settings
                    ' from being read.
                    If Int(Value) Then
                        MainForm.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                    Else
                        MainForm.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
                    End If
                    Value = ""
                End If
                If InStr(TextRead, "[ControlBox]") Then
                    Value = Mid(TextRead, InStr(TextRead, "[ControlBox]") + Len("[ControlBox]"), 1)
                    If Int(Value) Then
                        MainForm.ControlBox = True
                    Else
                        MainForm.ControlBox = False
                    End If
                    Value = ""
                End If
                If InStr(TextRead, "[Minimized]") Then
                    Value = Mid(TextRead, InStr(TextRead, "[Minimized]") + Len("[Minimized]"), 1)
                    If Int(Value) Then
                        MainForm.MinimizeBox = True
                    Else
                        MainForm.MinimizeBox = False
                    End If
                    Value = ""
                End If

                If InStr(TextRead, "[Maximized]") Then
                    Value = Mid(TextRead, InStr(TextRead, "[Maximized]") + Len("[Maximized]"), 1)
                    If Int(Value) Then
                        MainForm.MaximizeBox = True
                    Else
                        MainForm.MaximizeBox = False
                    End If
                    Value = ""
                End If
                If InStr(TextRead, "[TopMost]") Then
                    Value = Mid(TextRead, InStr(TextRead, "[TopMost]") + Len("[TopMost]"), 1)
                    If Int(Value) Then
                        MainForm.TopMost = True
                    Else
                        MainForm.TopMost = False
                    End If
                    Value = ""
                End If
                If InStr(TextRead, "[ShowInTaskbar]") Then
                    Value = Mid(TextRead, InStr(TextRead, "[ShowInTaskbar]") + Len("[ShowInTaskbar]"), 1)
                    If Int(Value) Then
                        MainForm.ShowInTaskbar = True
                    Else
                        MainForm.ShowInTaskbar = False
                    End If
                    Value = ""
                End If
                If InStr(TextRead, "[Trans]") Then
                    ' Three characters after the tag are read as a percentage added to 0.1:
                    ' "[Trans]050" gives 0.1 + 0.5 = 0.6 opacity, and "[Trans]000" gives 0.1.
                    Value = Mid(TextRead, InStr(TextRead, "[Trans]") + Len("[Trans]"), 3)
                    MainForm.Opacity = 0.1 + (Convert.ToInt16(Value) / 100)
                    Value = ""
                End If
            End If
        End Function
    End Class

End Class
