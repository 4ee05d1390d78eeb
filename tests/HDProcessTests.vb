Imports HD_Studio_12

Public Class HDProcessTests
    <Fact>
    Public Sub WrongSizePickIsDeletedAndTheFileLeftAsItWas()
        UI.Run(Sub()
                   Dim Form = UI.Main()
                   MainForm.Manager.GenrateFolder(UI.TempPath("Face"))
                   Dim Unzlib = UI.TempPath("Face", "File.Bin.unzlib")
                   Dim Data = Samples.Blocks(32, 3, Samples.Dds(8, 8))
                   File.WriteAllBytes(Unzlib, Data)
                   MainForm.Face_Hair.ReadHeader(Unzlib, Form.List_FaceHair_Panel)
                   Form.TabControl1.SelectedIndex = 0
                   Form.RdBtn_Face.Checked = True
                   ' What Open enables once a file is open.
                   Form.Split_FaceTexture_Data.Enabled = True
                   Form.Btn_FaceStartHDProccess.Enabled = True
                   Form.HDProcessToolStripMenuItem.PerformClick()
                   Dim Process = Global.HD_Studio_12.My.MyProject.Forms.HDProcess
                   Try
                       Assert.True(Process.Visible)
                       Assert.Equal("1", Process.Data.Text)
                       Assert.Equal("1024", Process.txt_Width.Text)
                       ' A 16 x 16 pick, as the Open button would have copied it, against 1024 x 1024.
                       File.WriteAllBytes(UI.TempPath("Face", "NewTexture.dds"), Samples.Dds(16, 16))
                       Process.TextBox1.Text = "Picked.dds"
                       Process.Btn_StartHDProccess.PerformClick()
                       Assert.False(File.Exists(UI.TempPath("Face", "NewTexture.dds")))
                       Assert.False(File.Exists(UI.TempPath("Face", "NewTexture.dds.bmp")))
                       Assert.Equal("", Process.TextBox1.Text)
                       Assert.Equal(Data, File.ReadAllBytes(Unzlib))
                   Finally
                       Process.btn_Close.PerformClick()
                   End Try
                   Assert.True(Form.TabControl1.Enabled)
               End Sub)
    End Sub
End Class
