' Stand-in for the Winsar_Pes library (a separate DLL not to be had here): unpacks and packs the
' game's zlib files with SharpZipLib and turns a DDS texture into BMP, JPG, PNG or GIF with Pfim
' and System.Drawing.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.InteropServices
Imports ICSharpCode.SharpZipLib.Zip.Compression.Streams

Namespace Winsar_Pes
    Public Class WinsarPes

        ' A packed file starts with 00 10 01 "WESYS", then the packed and the unpacked length.
        Private Shared ReadOnly Magic As Byte() = {&H0, &H10, &H1, AscW("W"c), AscW("E"c), AscW("S"c), AscW("Y"c), AscW("S"c)}
        Private Const HeaderLength As Integer = 16

        ''' <summary>Writes Path & ".unzlib"; a file without the packed header is written unchanged.</summary>
        Public Sub Winsar_UnPack(ByVal Path As String)
            Dim Data As Byte() = File.ReadAllBytes(Path)
            If IsPacked(Data) Then
                Dim Unpacked(BitConverter.ToInt32(Data, 12) - 1) As Byte
                Using Inflater As New InflaterInputStream(New MemoryStream(Data, HeaderLength, Data.Length - HeaderLength))
                    Dim Done As Integer = 0
                    While Done < Unpacked.Length
                        Dim Read As Integer = Inflater.Read(Unpacked, Done, Unpacked.Length - Done)
                        If Read = 0 Then Exit While
                        Done += Read
                    End While
                End Using
                Data = Unpacked
            End If
            File.WriteAllBytes(Path & ".unzlib", Data)
        End Sub

        ''' <summary>Writes Path & ".zlib": the 16-byte header, then a zlib stream.</summary>
        Public Sub Winsar_Pack(ByVal Path As String)
            Dim Data As Byte() = File.ReadAllBytes(Path)
            Dim Packed As New MemoryStream()
            Using Deflater As New DeflaterOutputStream(Packed)
                Deflater.IsStreamOwner = False
                Deflater.Write(Data, 0, Data.Length)
            End Using
            Using Output As New BinaryWriter(File.Create(Path & ".zlib"))
                Output.Write(Magic)
                Output.Write(CInt(Packed.Length))
                Output.Write(Data.Length)
                Output.Write(Packed.ToArray())
            End Using
        End Sub

        Public Sub Winsar_DDS2BMP(ByVal Path As String)
            Convert(Path, ".bmp", ImageFormat.Bmp)
        End Sub

        Public Sub Winsar_DDS2JPG(ByVal Path As String)
            Convert(Path, ".jpg", ImageFormat.Jpeg)
        End Sub

        Public Sub Winsar_DDS2PNG(ByVal Path As String)
            Convert(Path, ".png", ImageFormat.Png)
        End Sub

        Public Sub Winsar_DDS2GIF(ByVal Path As String)
            Convert(Path, ".gif", ImageFormat.Gif)
        End Sub

        Private Shared Function IsPacked(ByVal Data As Byte()) As Boolean
            If Data.Length < HeaderLength Then Return False
            For i As Integer = 0 To Magic.Length - 1
                If Data(i) <> Magic(i) Then Return False
            Next
            Return True
        End Function

        ''' <summary>Decodes the DDS file and writes it beside itself as Path & Extension.</summary>
        Private Shared Sub Convert(ByVal Path As String, ByVal Extension As String, ByVal Format As ImageFormat)
            Using Image As Pfim.IImage = Pfim.Pfim.FromFile(Path)
                Dim PixelFormat As PixelFormat = If(Image.Format = Pfim.ImageFormat.Rgb24, PixelFormat.Format24bppRgb, PixelFormat.Format32bppArgb)
                Using Picture As New Bitmap(Image.Width, Image.Height, PixelFormat)
                    Dim Bits As BitmapData = Picture.LockBits(New Rectangle(0, 0, Image.Width, Image.Height), ImageLockMode.WriteOnly, PixelFormat)
                    For Row As Integer = 0 To Image.Height - 1
                        Marshal.Copy(Image.Data, Row * Image.Stride, Bits.Scan0 + Row * Bits.Stride, Math.Min(Image.Stride, Bits.Stride))
                    Next
                    Picture.UnlockBits(Bits)
                    If File.Exists(Path & Extension) Then File.Delete(Path & Extension)
                    Picture.Save(Path & Extension, Format)
                End Using
            End Using
        End Sub
    End Class
End Namespace
