Imports HD_Studio_12

''' <summary>
''' Each test opens HDProcess from the File menu of the main window that UI.Main starts, checks what
''' it fills in for one tab, then closes it with btn_Close. Forms are per-thread default instances,
''' so a window left open would carry into the next test.
''' </summary>
Public Class HDProcessTests
    <Fact>
    Public Sub WrongSizePickIsDeletedAndTheFileLeftAsItWas()
        UI.Run(Sub()
                   Dim Form = UI.Main()
                   MainForm.Manager.GenerateFolder(UI.TempPath("Face"))
                   Dim Unzlib = UI.TempPath("Face", "File.Bin.unzlib")
                   Dim Data = Samples.Blocks(32, 3, Samples.Dds(8, 8))
                   File.WriteAllBytes(Unzlib, Data)
                   MainForm.Face_Hair.ReadHeader(Unzlib, Form.List_FaceHair_Panel)
                   Form.RdBtn_Face.Checked = True
                   ' Tab 0 goes with the face and hair panel that ReadHeader filled just above.
                   Dim Process = OpenProcess(Form, 0, Form.Split_FaceTexture_Data, Form.Btn_FaceStartHDProccess)
                   Try
                       Assert.True(Process.Visible)
                       ' For the face tab the Data box reads "1"; the turf tab gives "7" and the
                       ' glove tab "6" below.
                       Assert.Equal("1", Process.Data.Text)
                       Assert.Equal("1024", Process.txt_Width.Text)
                       ' Only the face inputs are switched on.
                       Assert.False(Process.Ball_box.Enabled)
                       Assert.False(Process.Bump.Enabled)
                       ' A 16 x 16 pick, as the Open button would have copied it, against 1024 x 1024.
                       File.WriteAllBytes(UI.TempPath("Face", "NewTexture.dds"), Samples.Dds(16, 16))
                       Process.TextBox1.Text = "Picked.dds"
                       ' The 16 x 16 pick does not match 1024 x 1024, so the start must refuse it.
                       ' The copied NewTexture.dds and any .bmp made from it go, the name box is
                       ' cleared, and the unpacked file stays byte for byte as written.
                       Process.Btn_StartHDProccess.PerformClick()
                       Assert.False(File.Exists(UI.TempPath("Face", "NewTexture.dds")))
                       Assert.False(File.Exists(UI.TempPath("Face", "NewTexture.dds.bmp")))
                       Assert.Equal("", Process.TextBox1.Text)
                       Assert.Equal(Data, File.ReadAllBytes(Unzlib))
                   Finally
                       ' Closed in Finally so a failed assertion does not leave HDProcess open and
                       ' the main tabs disabled for later tests.
                       Process.btn_Close.PerformClick()
                   End Try
                   ' Opening HDProcess disables the main tabs, as the turf test checks, and
                   ' closing it must enable them again.
                   Assert.True(Form.TabControl1.Enabled)
               End Sub)
    End Sub

    ''' <summary>Opens HDProcess from the File menu on the given tab, once its list is filled, with what Open enables.</summary>
    Private Function OpenProcess(ByVal Form As MainForm, ByVal Tab As Integer, ByVal Data As Control, ByVal Start As ToolStripButton) As HDProcess
        ' Tab, data control and start button are set as that tab's Open would leave them, before
        ' the menu click shows HDProcess.
        Form.TabControl1.SelectedIndex = Tab
        Data.Enabled = True
        Start.Enabled = True
        Form.HDProcessToolStripMenuItem.PerformClick()
        ' The menu shows the My.Forms default instance, which is per thread, so this returns the
        ' window just opened only while called on the UI thread.
        Return Global.HD_Studio_12.My.MyProject.Forms.HDProcess
    End Function

    <Fact>
    Public Sub TurfClosesWithItsCloseButton()
        UI.Run(Sub()
                   Dim Form = UI.Main()
                   ' As Truf.Open lists a turf file: one entry.
                   Form.List_Truf_Panel.Items.Clear()
                   Form.List_Truf_Panel.Items.Add("Data Block - 1")
                   Dim Process = OpenProcess(Form, 5, Form.Split_TrufTexture_Data, Form.Btn_TrufStartHDProccess)
                   Assert.Equal("7", Process.Data.Text)
                   ' While HDProcess is open the main tabs stay disabled.
                   Assert.False(Form.TabControl1.Enabled)
                   Process.btn_Close.PerformClick()
                   Assert.False(Process.Visible)
                   Assert.True(Form.TabControl1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub GloveRadiosKeepTheGloveSize()
        UI.Run(Sub()
                   Dim Form = UI.Main()
                   MainForm.Manager.GenerateFolder(UI.TempPath("Glove"))
                   Dim Unzlib = UI.TempPath("Glove", "File.Bin.unzlib")
                   File.WriteAllBytes(Unzlib, Samples.Blocks(8, 3, Samples.Dds(4, 4), Samples.Dds(4, 4), Samples.Dds(4, 4)))
                   MainForm.Glove.ReadHeader(Unzlib, Form.List_Glove_Panel)
                   Dim Process = OpenProcess(Form, 4, Form.Split_GloveTexture_Data, Form.Btn_GloveStartHDProccess)
                   Try
                       Assert.Equal("6", Process.Data.Text)
                       ' Each radio is checked in turn. Bump and both texture choices must all
                       ' keep the glove size of 1024 x 1024.
                       For Each Radio In {Process.Bump_Set_Show, Process.HTexture_Set_Show, Process.Texture_Set_Show}
                           Radio.Checked = True
                           Assert.Equal("1024 x 1024", Process.txt_Width.Text & " x " & Process.txt_Height.Text)
                       Next
                   Finally
                       Process.btn_Close.PerformClick()
                   End Try
               End Sub)
    End Sub
End Class
