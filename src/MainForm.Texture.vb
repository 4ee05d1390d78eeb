' Resizes texture previews, exports a texture file to other image formats, and reports a texture's
' type, all as shared helpers with no state of their own. ZoomImage scales a source image by a
' fixed step from a given base size and puts the result in a PictureBox. Convert asks for a save
' location once per requested format, in the order BMP, JPG, PNG, GIF, DDS. It converts and copies
' the file for each location chosen and shows a notification after each save. TextureType reads a
' few header bytes from the file and writes a label into a TextBox.
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Partial Public Class Manager

        Partial Public Class Texture


            ''' <summary>
            ''' Width and height arrive as strings and are turned into numbers by implicit
            ''' conversion when divided or multiplied. ZoomFactor picks a step: -3, -2 and -1 divide
            ''' the size by 4, 3 and 2; 0 keeps it; 1, 2 and 3 multiply it by 2, 3 and 4.
            ''' </summary>
            Public Shared Function ZoomImage(ByVal PictureControl As PictureBox, ByVal Image As Image, ByVal ZoomFactor As Double, ByVal Texture_Width_Old As String, ByVal Texture_Height_Old As String, Optional ByVal Neg As Boolean = False)
                ' Any error here, such as a non-numeric size string or a zero-sized bitmap, is
                ' skipped without a message and the picture keeps its previous image.
                On Error Resume Next
                ' A ZoomFactor that matches no case, for example 1.5 or 4, leaves the PictureBox
                ' unchanged.
                Select Case ZoomFactor
                    Case -3
                        ' Int rounds down, so a width of "255" at step -3 gives Int(63.75) = 63
                        ' pixels.
                        Dim objBitmap As New Bitmap(Image, Int(Texture_Width_Old / 4), Int(Texture_Height_Old / 4))
                        Dim objGraph As Graphics = Graphics.FromImage(objBitmap)
                        objGraph.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                        PictureControl.Image = objBitmap
                    Case -2
                        Dim objBitmap As New Bitmap(Image, Int(Texture_Width_Old / 3), Int(Texture_Height_Old / 3))
                        Dim objGraph As Graphics = Graphics.FromImage(objBitmap)
                        objGraph.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                        PictureControl.Image = objBitmap
                    Case -1
                        ' For a 256 by 128 texture this gives a 128 by 64 bitmap.
                        Dim objBitmap As New Bitmap(Image, Int(Texture_Width_Old / 2), Int(Texture_Height_Old / 2))
                        Dim objGraph As Graphics = Graphics.FromImage(objBitmap)
                        objGraph.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                        PictureControl.Image = objBitmap
                    Case 0
                        Dim objBitmap As New Bitmap(Image, Int(Texture_Width_Old), Int(Texture_Height_Old))
                        Dim objGraph As Graphics = Graphics.FromImage(objBitmap)
                        objGraph.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                        PictureControl.Image = objBitmap
                    Case 1
                        ' For a 256 by 128 texture this gives a 512 by 256 bitmap.
                        Dim objBitmap As New Bitmap(Image, Int(Texture_Width_Old * 2), Int(Texture_Height_Old * 2))
                        Dim objGraph As Graphics = Graphics.FromImage(objBitmap)
                        objGraph.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                        PictureControl.Image = objBitmap
                    Case 2
                        Dim objBitmap As New Bitmap(Image, Int(Texture_Width_Old * 3), Int(Texture_Height_Old * 3))
                        Dim objGraph As Graphics = Graphics.FromImage(objBitmap)
                        objGraph.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                        PictureControl.Image = objBitmap
                    Case 3
                        Dim objBitmap As New Bitmap(Image, Int(Texture_Width_Old * 4), Int(Texture_Height_Old * 4))
                        Dim objGraph As Graphics = Graphics.FromImage(objBitmap)
                        objGraph.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                        PictureControl.Image = objBitmap
                End Select
            End Function
            ''' <summary>
            ''' Each flag is checked on its own, so several formats can be saved in one call. BMP is
            ''' on by default. Cancelling a dialog skips only that format.
            ''' </summary>
            Public Shared Function Convert(ByVal Path As String, Optional ByVal BMP As Boolean = True, Optional ByVal JPG As Boolean = False, Optional ByVal PNG As Boolean = False, Optional ByVal GIF As Boolean = False, Optional ByVal DDS As Boolean = False)
                Dim Winsar_Converter As New Winsar_Pes.WinsarPes
                Dim FileSys As New Scripting.FileSystemObject


                If BMP = True Then
                    Dim BMPDialog As New SaveFileDialog()
                    BMPDialog.Title = "Save A BMP Texture"
                    BMPDialog.Filter = "BITMAP(*.bmp)|*.bmp"

                    If BMPDialog.ShowDialog() = DialogResult.OK Then
                        Winsar_Converter.Winsar_DDS2BMP(Path)
                        ' The copy reads Path with the extension appended, so the converter call
                        ' above must have left its output there. The True argument overwrites a
                        ' file that already exists at the chosen name.
                        FileSys.CopyFile(Path & ".bmp", BMPDialog.FileName, True)
                        ' The notification is shown after each successful save, so saving three
                        ' formats shows it three times.
                        Manager.CreateNotify("Texture(s) Successfully Converted And Saved", 5000, ToolTipIcon.Info)
                    End If
                End If
                If JPG = True Then
                    Dim JPEGDialog As New SaveFileDialog()
                    JPEGDialog.Title = "Save A JPG Texture"
                    JPEGDialog.Filter = "JPEG(*.jpg)|*.jpg"

                    If JPEGDialog.ShowDialog() = DialogResult.OK Then
                        Winsar_Converter.Winsar_DDS2JPG(Path)
                        FileSys.CopyFile(Path & ".jpg", JPEGDialog.FileName, True)
                        Manager.CreateNotify("Texture(s) Successfully Converted And Saved", 5000, ToolTipIcon.Info)
                    End If
                End If

                If PNG = True Then
                    Dim PNGDialog As New SaveFileDialog()
                    PNGDialog.Title = "Save A PNG Texture"
                    PNGDialog.Filter = "Portable Network Graphic(*.png)|*.png"

                    If PNGDialog.ShowDialog() = DialogResult.OK Then
                        Winsar_Converter.Winsar_DDS2PNG(Path)
                        FileSys.CopyFile(Path & ".png", PNGDialog.FileName, True)
                        Manager.CreateNotify("Texture(s) Successfully Converted And Saved", 5000, ToolTipIcon.Info)
                    End If
                End If

                If GIF = True Then
                    Dim GIFDialog As New SaveFileDialog()
                    GIFDialog.Title = "Save A GIF Texture"
                    GIFDialog.Filter = "GIF(*.gif)|*.gif"

                    If GIFDialog.ShowDialog() = DialogResult.OK Then
                        Winsar_Converter.Winsar_DDS2GIF(Path)

                        FileSys.CopyFile(Path & ".gif", GIFDialog.FileName, True)
                        Manager.CreateNotify("Texture(s) Successfully Converted And Saved", 5000, ToolTipIcon.Info)
                    End If
                End If
                ' The DDS case does no conversion at all.
                If DDS = True Then
                    Dim DDSDialog As New SaveFileDialog()
                    DDSDialog.Title = "Save A DDS Texture"
                    DDSDialog.Filter = "DDS(*.dds)|*.dds"

                    If DDSDialog.ShowDialog() = DialogResult.OK Then
                        ' The source file is copied byte for byte to the chosen name.
                        FileSys.CopyFile(Path, DDSDialog.FileName, True)
                        Manager.CreateNotify("Texture(s) Successfully Converted And Saved", 5000, ToolTipIcon.Info)
                    End If
                End If
            End Function
            ''' <summary>
            ''' The result goes straight into the given TextBox, and that box also holds the
            ''' signature while it is being checked.
            ''' </summary>
            Public Shared Function TextureType(ByVal Path As String, ByVal TxtType As TextBox)
                ' OpenRead throws if the file does not exist; it reads beside other readers.
                Dim HeaderReader As System.IO.BinaryReader = New System.IO.BinaryReader(System.IO.File.OpenRead(Path))
                ' The first three bytes are decoded as UTF-8. A file shorter than three bytes
                ' gives a shorter string, so it fails the check below.
                TxtType.Text = System.Text.Encoding.UTF8.GetString(HeaderReader.ReadBytes(3))
                ' The match is case-sensitive and exact. Any other prefix is left in the box as
                ' the whole label.
                If TxtType.Text = "DDS" Then
                    ' Seeking from the beginning gives an absolute offset, whatever has already
                    ' been read.
                    HeaderReader.BaseStream.Seek(84, IO.SeekOrigin.Begin)
                    ' The result reads as "DDS - " followed by the four bytes at offset 84,
                    ' decoded as text.
                    TxtType.Text = TxtType.Text & " - " & System.Text.Encoding.UTF8.GetString(HeaderReader.ReadBytes(4))
                End If
                ' Closing the reader also closes the file stream underneath it, which releases the
                ' file.
                HeaderReader.Close()
            End Function


        End Class
    End Class
End Class
