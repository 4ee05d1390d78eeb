Imports System.Collections.Concurrent
Imports System.IO.Compression
Imports System.Threading
Imports HD_Studio_12

''' <summary>
''' The program's forms are My.Forms default instances, which belong to one thread: every test
''' that touches a form runs its body on this one UI thread.
''' </summary>
Public Module UI
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()
    ''' <summary>An exception a window's event raised, which Windows Forms would show in a dialog.</summary>
    Private Thrown As Exception

    Private Function StartWorker() As Thread
        Dim T As New Thread(Sub()
                                AddHandler Application.ThreadException, Sub(sender, e) Thrown = e.Exception
                                For Each Item In Work.GetConsumingEnumerable()
                                    Item()
                                Next
                            End Sub)
        T.IsBackground = True
        T.SetApartmentState(ApartmentState.STA)
        T.Start()
        ' A notice's balloon left open would be closed by the icon's finalizer after the display
        ' connection is gone, and the run would end in an error: close it on this thread first.
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub(sender, e) Run(Sub() Global.HD_Studio_12.My.MyProject.Forms.MainForm.Notify.Dispose())
        Return T
    End Function

    Public Sub Run(ByVal Body As Action)
        Dim Failure As Exception = Nothing
        Using Done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             Thrown = Nothing
                             Body()
                             If Thrown IsNot Nothing Then Throw Thrown
                         Catch ex As Exception
                             Failure = ex
                         Finally
                             Done.Set()
                         End Try
                     End Sub)
            Done.Wait()
        End Using
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    ''' <summary>The setting the start test writes before the main window loads.</summary>
    Public Const StartSetting As String = "[Sizable]0[TopMost]1[Trans]050"

    ''' <summary>
    ''' Starts the program once, as My.Application does: Setting.sys is written, the splash screen
    ''' is shown, and its first paint shows the main window. Call on the UI thread.
    ''' </summary>
    Public Function Main() As MainForm
        Dim Form As MainForm = Global.HD_Studio_12.My.MyProject.Forms.MainForm
        If Not Form.Visible Then
            File.WriteAllText(Application.StartupPath & "\Setting.sys", StartSetting)
            Dim Splash As SplashScreen = Global.HD_Studio_12.My.MyProject.Forms.SplashScreen
            Splash.Show()
            Dim Until As Date = Now.AddSeconds(20)
            While Not Form.Visible AndAlso Now < Until
                Splash.Refresh()
                Application.DoEvents()
            End While
        End If
        Return Form
    End Function

    Public Function TempPath(ByVal Kind As String, Optional ByVal Name As String = "") As String
        Return Application.StartupPath & "\docs\Temp\" & Kind & If(Name = "", "", "\" & Name)
    End Function
End Module

''' <summary>Builds the game files the tests open: DXT5 textures, block tables, packing.</summary>
Public Module Samples
    ''' <summary>A DXT5 DDS of one colour; Width and Height are multiples of 4.</summary>
    Public Function Dds(ByVal Width As Integer, ByVal Height As Integer, Optional ByVal Colour As UShort = &HF800US) As Byte()
        Dim Stream As New MemoryStream()
        Dim W As New BinaryWriter(Stream)
        W.Write(Text.Encoding.ASCII.GetBytes("DDS "))
        For Each Value In New Integer() {124, &H81007, Height, Width, Width * Height, 0, 0}
            W.Write(Value)
        Next
        W.Write(New Byte(43) {})
        W.Write(32) : W.Write(4) : W.Write(Text.Encoding.ASCII.GetBytes("DXT5"))
        W.Write(New Byte(19) {})
        W.Write(&H1000) : W.Write(New Byte(15) {})
        For Block As Integer = 1 To (Width \ 4) * (Height \ 4)
            W.Write(CByte(255)) : W.Write(CByte(255)) : W.Write(New Byte(5) {})
            W.Write(Colour) : W.Write(Colour) : W.Write(0)
        Next
        Return Stream.ToArray()
    End Function

    ''' <summary>
    ''' A file with byte 0 = Byte0, a table of 12-byte entries at TableAt and one block (a 16-byte
    ''' block header, then the texture) per texture after a 128-byte head. An entry holds the block
    ''' start, the block's length and, while another entry follows, a non-zero third field.
    ''' </summary>
    Public Function Blocks(ByVal TableAt As Integer, ByVal Byte0 As Byte, ByVal ParamArray Textures As Byte()()) As Byte()
        Dim Stream As New MemoryStream()
        Dim W As New BinaryWriter(Stream)
        W.Write(New Byte(127) {})
        Dim Start As Integer = 128
        For i As Integer = 0 To Textures.Length - 1
            Stream.Position = TableAt + i * 12
            W.Write(Start) : W.Write(Textures(i).Length + 16) : W.Write(If(i < Textures.Length - 1, 1, 0))
            Stream.Position = Start
            W.Write(&H11111111) : W.Write(&H22222222) : W.Write(Textures(i).Length) : W.Write(&H33333333)
            W.Write(Textures(i))
            Start += 16 + Textures(i).Length
        Next
        Stream.Position = 0
        W.Write(Byte0)
        Return Stream.ToArray()
    End Function

    ''' <summary>The game's packed form: 00 10 01 "WESYS", packed and unpacked length, zlib stream.</summary>
    Public Function Packed(ByVal Data As Byte()) As Byte()
        Dim Deflated As New MemoryStream()
        Using D As New DeflateStream(Deflated, CompressionMode.Compress, True)
            D.Write(Data, 0, Data.Length)
        End Using
        Dim A As Integer = 1, B As Integer = 0
        For Each Value In Data
            A = (A + Value) Mod 65521 : B = (B + A) Mod 65521
        Next
        Dim Stream As New MemoryStream()
        Dim W As New BinaryWriter(Stream)
        W.Write(New Byte() {0, &H10, 1, 87, 69, 83, 89, 83})
        W.Write(CInt(Deflated.Length + 6)) : W.Write(Data.Length)
        W.Write(New Byte() {&H78, &H9C}) : W.Write(Deflated.ToArray())
        W.Write(New Byte() {CByte(B >> 8), CByte(B And 255), CByte(A >> 8), CByte(A And 255)})
        Return Stream.ToArray()
    End Function
End Module
