' Drives the main window of a texture tool that works on six kinds of game asset files: face,
' hair, ball, boot, boot preview and glove. Start-up, the Exit menu and the closed event all pass
' the same seven folders under docs\Temp to Manager.GenerateFolder. Each asset kind follows the
' same path: an Open button has the kind's helper fill a list from the chosen file, and selecting
' a list entry loads that texture into the kind's picture box. Zoom sliders reload "Texture -
' N.dds.bmp" for the selected index, and export buttons hand "Texture - N.dds" to
' Manager.Texture.Convert. The list's SelectedIndex is the shared state that ties these steps
' together, and the HD buttons open HDChanger with a code for the asset kind.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when a ShowInTaskbar change rebuilds the window; the start runs once.
        Static Started As Boolean
        If Started Then Return
        Started = True
        ' Shell returns without waiting by default, so the RegSvr32 registration can still be
        ' running while the folders below are prepared.
        Shell("cmd.exe /C RegSvr32 Galteto_Pes.dll", AppWinStyle.MinimizedFocus)
        ' These seven folder paths match the ones passed at exit. Each kind's handlers read
        ' "File.Bin.unzlib" and "Texture - N" files from its folder, so renaming one here means
        ' renaming it in every handler that builds that path.
        Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Face")
        Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Hair")
        Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Ball")
        Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Boot")
        Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Boot-Perview")
        Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Glove")
        Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Truf")
        ' Settings are read only after the temp folders exist, and only on the first Load because
        ' of the Started guard.
        Manager.ReadSetting()


    End Sub


    ''' <summary>
    ''' Asks before any close. Yes leaves e.Cancel False, so closing goes on to MainForm_FormClosed
    ''' and its cleanup; No sets e.Cancel and the window stays open.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim Question As Integer
        ' MsgBox returns a MsgBoxResult, which is stored as its Integer value and compared with
        ' MsgBoxResult.Yes below.
        Question = MsgBox("Do You Want Really Quit ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Quit ... ?")
        If Question = MsgBoxResult.Yes Then
            e.Cancel = False

        Else
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Quitting from the menu asks the same question as FormClosing but ends the process directly,
    ''' so the cleanup has to run here.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Dim Question As Integer
        Question = MsgBox("Do You Want Really Quit ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Quit ... ?")
        If Question = MsgBoxResult.Yes Then
            ' From here on, a failing cleanup step is skipped rather than raised, so
            ' Notify.Dispose and End are still reached.
            On Error Resume Next
            Manager.ClearPicturebox(TextureBox_1)
            Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Face")
            Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Hair")
            Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Ball")
            Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Boot")
            Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Boot-Perview")
            Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Glove")
            Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Truf")
            ' End stops the process without raising FormClosing or FormClosed. That is why this
            ' handler repeats the cleanup those handlers do and does not ask the quit question a
            ' second time. Disposing the icon takes it off the tray before End.
            Notify.Dispose()
            End
        End If
    End Sub
    ''' <summary>
    ''' Runs only after FormClosing allowed the close. Errors are skipped line by line, so a failed
    ''' folder step does not stop the tray icon from being disposed or the splash screen from being
    ''' closed.
    ''' </summary>
    Private Sub MainForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error Resume Next
        Manager.ClearPicturebox(TextureBox_1)
        Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Face")
        Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Hair")
        Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Ball")
        Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Boot")
        Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Boot-Perview")
        Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Glove")
        Manager.GenerateFolder(Application.StartupPath & "\docs\Temp\Truf")
        Notify.Icon.Dispose()
        SplashScreen.Close()
    End Sub

#Region "< Face \ Hair  >"

    ''' <summary>
    ''' The Face or Hair radio chooses which save label is reset to "No" and which kind Open reads.
    ''' Only one of the two is normally checked.
    ''' </summary>
    Private Sub BtnOpenFace_Hair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpenFace_Hair.Click
        If RdBtn_Face.Checked = True Then
            lblFaceSaveData.Text = "No"
        End If
        If RdBtn_Hair.Checked = True Then
            lblHairSaveData.Text = "No"
        End If
        ' The two Checked values tell Open whether to treat the file as face or as hair. The later
        ' LoadTexture calls pass the same choice as 1,0 for face and 0,1 for hair.
        Face_Hair.Open(txtFace_Hair_Adress, Btn_FaceStartHDProccess, List_FaceHair_Panel, Progress, RdBtn_Face.Checked, RdBtn_Hair.Checked)
        ' Each assignment raises SelectedIndexChanged, so LoadTexture runs once for every entry in
        ' list order. For a list of 3 entries it runs for indexes 0, 1 and 2 before the view
        ' returns to entry 0.
        For I = 0 To List_FaceHair_Panel.Items.Count - 1
            List_FaceHair_Panel.SelectedIndex = I
        Next

        ' Returns the preview to the first entry; a list left empty by a cancelled dialog has
        ' none.
        If List_FaceHair_Panel.Items.Count > 0 Then List_FaceHair_Panel.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Works only on the face temp file. It passes the selected entry and the last index, for
    ''' example 2 and 4 for a five-entry list, so DisableBump can tell which entry to handle among
    ''' all of them.
    ''' </summary>
    Private Sub btn_DisableBump_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DisableBump.Click
        Dim Result As String = Face_Hair.DisableBump(Application.StartupPath & "\docs\Temp\Face\" & "File.Bin" & ".unzlib", List_FaceHair_Panel.SelectedIndex, List_FaceHair_Panel.Items.Count - 1)
        ' Only the two known result strings show a message; any other result returns silently but
        ' still falls through to the reload steps below.
        Select Case Result
            Case Is = "Much"
                MsgBox("The Opened File Was Having More Than One Bump ." & vbNewLine & "All Of The Bumps In The File Disabled Successfull" & vbNewLine & _
"The File Will Reload ... ", MsgBoxStyle.Exclamation)
            Case Is = "Selected Bump Successfully Disabled"
                MsgBox("Selected Bump Successfully Disabled" & vbNewLine & "The File Will Reload ... ", MsgBoxStyle.Information)
        End Select
        ' After a face edit, the save label is set to "Yes" and the header is read again into the
        ' list with the face flags 1,0. With Hair checked, no reload happens here.
        If RdBtn_Face.Checked = True Then
            lblFaceSaveData.Text = "Yes"
            Face_Hair.ReadHeader(Application.StartupPath & "\docs\Temp\Face\" & "File.Bin" & ".unzlib", List_FaceHair_Panel, 1, 0)
        End If
        ' Setting index 0 raises SelectedIndexChanged, which reloads the first texture and
        ' disables the bump button because index 0 is not above 0.
        List_FaceHair_Panel.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Shows the selected entry. Face and hair share TextureBox_1, the size boxes and the zoom
    ''' slider, and the radios decide which temp folder LoadTexture reads.
    ''' </summary>
    Private Sub List_FaceHair_Panel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List_FaceHair_Panel.SelectedIndexChanged
        ' Entries whose text contains "DisabledData Block - " have no texture to show: the picture
        ' is cleared and the size and type boxes show the marker text. The early Return also
        ' leaves the bump button's enabled state as it was.
        If InStr(List_FaceHair_Panel.SelectedItem.ToString, "DisabledData Block - ") <> 0 Then
            Manager.ClearPicturebox(TextureBox_1)
            txt_FaceTexture_Height.Text = "DisabledData Block"
            txt_FaceTexture_Width.Text = "DisabledData Block"
            Face_Hair_TextureType.Text = "DisabledData Block"
            Return
        End If
        If RdBtn_Face.Checked = True Then
            Face_Hair.LoadTexture(Application.StartupPath & "\docs\Temp\Face\" & "File.Bin" & ".unzlib", List_FaceHair_Panel.SelectedIndex, TextureBox_1, txt_FaceTexture_Width, txt_FaceTexture_Height, Face_Image_Zoom_Slider, 1, 0)
        ElseIf RdBtn_Hair.Checked = True Then
            Face_Hair.LoadTexture(Application.StartupPath & "\docs\Temp\Hair\" & "File.Bin" & ".unzlib", List_FaceHair_Panel.SelectedIndex, TextureBox_1, txt_FaceTexture_Width, txt_FaceTexture_Height, Face_Image_Zoom_Slider, 0, 1)
        End If
        ' The bump button is enabled only for entries above index 0. Selecting entry 2 enables it,
        ' and selecting entry 0 disables it, so the first entry can never be sent to DisableBump
        ' from here.
        Dim mySelectedIndex As Integer = List_FaceHair_Panel.SelectedIndex
        If mySelectedIndex > 0 Then
            btn_DisableBump.Enabled = True
        Else
            btn_DisableBump.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Open stays enabled while Face is checked and is disabled when Face is unchecked. The Hair
    ''' handler below applies the same rule to its own radio.
    ''' </summary>
    Private Sub RdBtn_Face_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdBtn_Face.CheckedChanged
        If RdBtn_Face.Checked = True Then
            BtnOpenFace_Hair.Enabled = True
        Else
            BtnOpenFace_Hair.Enabled = False
        End If
    End Sub
    Private Sub RdBtn_Hair_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdBtn_Hair.CheckedChanged
        If RdBtn_Hair.Checked = True Then
            BtnOpenFace_Hair.Enabled = True
        Else
            BtnOpenFace_Hair.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reloads the selected texture's bitmap at the slider's zoom, using the width and height text
    ''' that LoadTexture filled in. Any error, such as a missing bitmap for the index, is skipped
    ''' instead of raised.
    ''' </summary>
    Private Sub Face_Image_Zoom_Slider_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Face_Image_Zoom_Slider.Scroll
        On Error Resume Next
        Dim Texture As Bitmap
        Dim SelectedIndex As Integer = List_FaceHair_Panel.SelectedIndex
        If RdBtn_Face.Checked = True Then
            ' The file name comes from the selected index, so index 3 reads
            ' "docs\Temp\Face\Texture - 3.dds.bmp". An index of -1 names "Texture - -1.dds.bmp".
            Texture = New Bitmap(Application.StartupPath & "\docs\Temp\Face\" & "Texture - " & SelectedIndex & ".dds.bmp")
            Manager.Texture.ZoomImage(TextureBox_1, Texture, Face_Image_Zoom_Slider.Value, txt_FaceTexture_Width.Text, _
                                      txt_FaceTexture_Height.Text, True)
        End If
        If RdBtn_Hair.Checked = True Then
            Texture = New Bitmap(Application.StartupPath & "\docs\Temp\Hair\" & "Texture - " & SelectedIndex & ".dds.bmp")
            Manager.Texture.ZoomImage(TextureBox_1, Texture, Face_Image_Zoom_Slider.Value, txt_FaceTexture_Width.Text, _
                                      txt_FaceTexture_Height.Text, True)
        End If
    End Sub
    ''' <summary>
    ''' Runs the same reload as the Scroll handler. Value changes made from code or the keyboard,
    ''' such as LoadTexture setting the slider, also refresh the picture.
    ''' </summary>
    Private Sub Face_Image_Zoom_Slider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Face_Image_Zoom_Slider.ValueChanged
        On Error Resume Next
        Dim Texture As Bitmap
        Dim SelectedIndex As Integer = List_FaceHair_Panel.SelectedIndex
        If RdBtn_Face.Checked = True Then
            Texture = New Bitmap(Application.StartupPath & "\docs\Temp\Face\" & "Texture - " & SelectedIndex & ".dds.bmp")
            Manager.Texture.ZoomImage(TextureBox_1, Texture, Face_Image_Zoom_Slider.Value, txt_FaceTexture_Width.Text, _
                                      txt_FaceTexture_Height.Text, True)
        End If
        If RdBtn_Hair.Checked = True Then
            Texture = New Bitmap(Application.StartupPath & "\docs\Temp\Hair\" & "Texture - " & SelectedIndex & ".dds.bmp")
            Manager.Texture.ZoomImage(TextureBox_1, Texture, Face_Image_Zoom_Slider.Value, txt_FaceTexture_Width.Text, _
                                      txt_FaceTexture_Height.Text, True)
        End If
    End Sub


    ''' <summary>
    ''' The four export handlers differ only in which of Convert's five flag positions is set: BMP
    ''' sets the first, JPG the second, PNG the third and DDS the fifth. The fourth position is
    ''' never set in this file.
    ''' </summary>
    Private Sub Btn_Export_FaceHair_BMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_FaceHair_BMP.Click
        Dim SelectedIndex As Integer = List_FaceHair_Panel.SelectedIndex
        If RdBtn_Face.Checked = True Then
            If Fs.FileExists(Application.StartupPath & "\docs\Temp\Face\" & "Texture - " & SelectedIndex & ".dds") = True Then
                ' The source is always the .dds for the selected index in the folder of the
                ' checked kind; Convert receives that path, not the zoomed bitmap shown on screen.
                Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Face\" & "Texture - " & SelectedIndex & ".dds", True, 0, 0, 0, 0)
            End If
        ElseIf RdBtn_Hair.Checked = True Then
            If Fs.FileExists(Application.StartupPath & "\docs\Temp\Hair\" & "Texture - " & SelectedIndex & ".dds") = True Then
                Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Hair\" & "Texture - " & SelectedIndex & ".dds", True, 0, 0, 0, 0)
            End If
        End If
    End Sub

    Private Sub Btn_Export_FaceHair_JPG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_FaceHair_JPG.Click
        Dim SelectedIndex As Integer = List_FaceHair_Panel.SelectedIndex
        If RdBtn_Face.Checked = True Then
            If Fs.FileExists(Application.StartupPath & "\docs\Temp\Face\" & "Texture - " & SelectedIndex & ".dds") = True Then
                Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Face\" & "Texture - " & SelectedIndex & ".dds", 0, True, 0, 0, 0)
            End If
        ElseIf RdBtn_Hair.Checked = True Then
            If Fs.FileExists(Application.StartupPath & "\docs\Temp\Hair\" & "Texture - " & SelectedIndex & ".dds") = True Then
                Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Hair\" & "Texture - " & SelectedIndex & ".dds", 0, True, 0, 0, 0)
            End If
        End If
    End Sub

    Private Sub Btn_Export_FaceHair_PNG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_FaceHair_PNG.Click
        Dim SelectedIndex As Integer = List_FaceHair_Panel.SelectedIndex
        If RdBtn_Face.Checked = True Then
            If Fs.FileExists(Application.StartupPath & "\docs\Temp\Face\" & "Texture - " & SelectedIndex & ".dds") = True Then
                Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Face\" & "Texture - " & SelectedIndex & ".dds", 0, 0, 1, 0, 0)
            End If
        ElseIf RdBtn_Hair.Checked = True Then
            If Fs.FileExists(Application.StartupPath & "\docs\Temp\Hair\" & "Texture - " & SelectedIndex & ".dds") = True Then
                Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Hair\" & "Texture - " & SelectedIndex & ".dds", 0, 0, True, 0, 0)
            End If
        End If
    End Sub

    Private Sub Btn_Export_FaceHair_DDS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_FaceHair_DDS.Click
        Dim SelectedIndex As Integer = List_FaceHair_Panel.SelectedIndex
        If RdBtn_Face.Checked = True Then
            If Fs.FileExists(Application.StartupPath & "\docs\Temp\Face\" & "Texture - " & SelectedIndex & ".dds") = True Then
                Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Face\" & "Texture - " & SelectedIndex & ".dds", 0, 0, 0, 0, True)
            End If
        ElseIf RdBtn_Hair.Checked = True Then
            If Fs.FileExists(Application.StartupPath & "\docs\Temp\Hair\" & "Texture - " & SelectedIndex & ".dds") = True Then
                Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Hair\" & "Texture - " & SelectedIndex & ".dds", 0, 0, 0, 0, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The kind code is 1 for face and 2 for hair. If neither radio is checked, it stays 0.
    ''' </summary>
    Private Sub Btn_FaceStartHDProccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FaceStartHDProccess.Click
        Dim [Type] As Integer = 0
        If RdBtn_Face.Checked = True Then
            [Type] = 1
        End If
        If RdBtn_Hair.Checked = True Then
            [Type] = 2
        End If
        ' The integer becomes text such as "1" in HDChanger.Data. ShowDialog then blocks this form
        ' until the HD dialog closes, so HDChanger reads the code before any further input here.
        HDChanger.Data.Text = [Type]
        HDChanger.ShowDialog()
    End Sub

#End Region

#Region "<   Ball   >"

    ''' <summary>
    ''' Same flow as face and hair, but for a single kind: reset the save label, open the file, step
    ''' through every entry, and then return to entry 0 if there is one.
    ''' </summary>
    Private Sub BtnOpenBall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpenBall.Click
        lblBallSaveData.Text = "No"
        Ball.Open(txtBall_Adress, Btn_BallStartHDProccess, List_Ball_Panel, Progress)
        For I = 0 To List_Ball_Panel.Items.Count - 1
            List_Ball_Panel.SelectedIndex = I
        Next
        If List_Ball_Panel.Items.Count > 0 Then List_Ball_Panel.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' The ball view has its own picture box, size boxes and slider, so it keeps its own state
    ''' apart from the face and hair view.
    ''' </summary>
    Private Sub List_Ball_Panel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List_Ball_Panel.SelectedIndexChanged
        Ball.LoadTexture(Application.StartupPath & "\docs\Temp\Ball\" & "File.Bin" & ".unzlib", List_Ball_Panel.SelectedIndex, TextureBox_2, txt_BallTexture_Width, txt_BallTexture_Height, Ball_Image_Zoom_Slider)
    End Sub


    ''' <summary>
    ''' Same reload as the face zoom, reading "Texture - N.dds.bmp" from the Ball folder. Errors are
    ''' skipped line by line.
    ''' </summary>
    Private Sub Ball_Image_Zoom_Slider_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ball_Image_Zoom_Slider.Scroll
        On Error Resume Next
        Dim Texture As Bitmap
        Dim SelectedIndex As Integer = List_Ball_Panel.SelectedIndex
        Texture = New Bitmap(Application.StartupPath & "\docs\Temp\Ball\" & "Texture - " & SelectedIndex & ".dds.bmp")
        Manager.Texture.ZoomImage(TextureBox_2, Texture, Ball_Image_Zoom_Slider.Value, txt_BallTexture_Width.Text, _
                                     txt_BallTexture_Height.Text, True)
    End Sub
    Private Sub Ball_Image_Zoom_Slider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ball_Image_Zoom_Slider.ValueChanged
        On Error Resume Next
        Dim Texture As Bitmap
        Dim SelectedIndex As Integer = List_Ball_Panel.SelectedIndex
        Texture = New Bitmap(Application.StartupPath & "\docs\Temp\Ball\" & "Texture - " & SelectedIndex & ".dds.bmp")
        Manager.Texture.ZoomImage(TextureBox_2, Texture, Ball_Image_Zoom_Slider.Value, txt_BallTexture_Width.Text, _
                                      txt_BallTexture_Height.Text, True)
    End Sub

    ''' <summary>
    ''' Export from the ball list. The flag positions follow the same order as in the face exports.
    ''' </summary>
    Private Sub Btn_Export_Ball_BMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Ball_BMP.Click
        Dim SelectedIndex As Integer = List_Ball_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath & "\docs\Temp\Ball\" & "Texture - " & SelectedIndex & ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Ball\" & "Texture - " & SelectedIndex & ".dds", True, 0, 0, 0, 0)
        End If
    End Sub
    Private Sub Btn_Export_Ball_JPG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Ball_JPG.Click
        Dim SelectedIndex As Integer = List_Ball_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath & "\docs\Temp\Ball\" & "Texture - " & SelectedIndex & ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Ball\" & "Texture - " & SelectedIndex & ".dds", 0, 1, 0, 0, 0)
        End If
    End Sub
    Private Sub Btn_Export_Ball_PNG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Ball_PNG.Click
        Dim SelectedIndex As Integer = List_Ball_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath & "\docs\Temp\Ball\" & "Texture - " & SelectedIndex & ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Ball\" & "Texture - " & SelectedIndex & ".dds", 0, 0, 1, 0, 0)
        End If
    End Sub
    Private Sub Btn_Export_Ball_DDS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Ball_DDS.Click
        Dim SelectedIndex As Integer = List_Ball_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath & "\docs\Temp\Ball\" & "Texture - " & SelectedIndex & ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Ball\" & "Texture - " & SelectedIndex & ".dds", 0, 0, 0, 0, 1)
        End If
    End Sub
    ''' <summary>
    ''' The HD dialog gets code 3 for ball, next to 1 and 2 for face and hair and 4 for boot.
    ''' </summary>
    Private Sub Btn_BallStartHDProccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BallStartHDProccess.Click
        HDChanger.Data.Text = 3
        HDChanger.ShowDialog()
    End Sub

#End Region

#Region "<   Boot   >"
    ''' <summary>
    ''' Boot opening mirrors ball opening. Each entry is selected in turn, so its texture is loaded
    ''' before the view settles on entry 0.
    ''' </summary>
    Private Sub BtnOpenBoot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpenBoot.Click
        lblBootSaveData.Text = "No"
        Boot.Open(txtBoot_Adress, Btn_BootStartHDProccess, List_Boot_Panel, Progress)
        For I = 0 To List_Boot_Panel.Items.Count - 1
            List_Boot_Panel.SelectedIndex = I
        Next
        If List_Boot_Panel.Items.Count > 0 Then List_Boot_Panel.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Boot textures load from the Boot temp folder into TextureBox_3.
    ''' </summary>
    Private Sub List_Boot_Panel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List_Boot_Panel.SelectedIndexChanged
        Boot.LoadTexture(Application.StartupPath & "\docs\Temp\Boot\" & "File.Bin" & ".unzlib", List_Boot_Panel.SelectedIndex, TextureBox_3, txt_BootTexture_Width, txt_BootTexture_Height, Boot_Image_Zoom_Slider)
    End Sub

    ''' <summary>
    ''' Reloads "Texture - N.dds.bmp" from the Boot folder at the slider zoom. The ValueChanged
    ''' handler below runs the same steps.
    ''' </summary>
    Private Sub Boot_Image_Zoom_Slider_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Boot_Image_Zoom_Slider.Scroll
        On Error Resume Next
        Dim Texture As Bitmap
        Dim SelectedIndex As Integer = List_Boot_Panel.SelectedIndex
        Texture = New Bitmap(Application.StartupPath & "\docs\Temp\Boot\" & "Texture - " & SelectedIndex & ".dds.bmp")
        Manager.Texture.ZoomImage(TextureBox_3, Texture, Boot_Image_Zoom_Slider.Value, txt_BootTexture_Width.Text, _
                                     txt_BootTexture_Height.Text, True)

    End Sub
    Private Sub Boot_Image_Zoom_Slider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Boot_Image_Zoom_Slider.ValueChanged
        On Error Resume Next
        Dim Texture As Bitmap
        Dim SelectedIndex As Integer = List_Boot_Panel.SelectedIndex
        Texture = New Bitmap(Application.StartupPath & "\docs\Temp\Boot\" & "Texture - " & SelectedIndex & ".dds.bmp")
        Manager.Texture.ZoomImage(TextureBox_3, Texture, Boot_Image_Zoom_Slider.Value, txt_BootTexture_Width.Text, _
                                      txt_BootTexture_Height.Text, True)
    End Sub
    ''' <summary>
    ''' The boot exports use the same flag positions as the other kinds, with paths under the Boot
    ''' folder.
    ''' </summary>
    Private Sub Btn_Export_Boot_BMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Boot_BMP.Click
        Dim SelectedIndex As Integer = List_Boot_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath & "\docs\Temp\Boot\" & "Texture - " & SelectedIndex & ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Boot\" & "Texture - " & SelectedIndex & ".dds", True, 0, 0, 0, 0)
        End If
    End Sub
    Private Sub Btn_Export_Boot_JPG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Boot_JPG.Click
        Dim SelectedIndex As Integer = List_Boot_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath & "\docs\Temp\Boot\" & "Texture - " & SelectedIndex & ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Boot\" & "Texture - " & SelectedIndex & ".dds", 0, 1, 0, 0, 0)
        End If
    End Sub
    Private Sub Btn_Export_Boot_PNG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Boot_PNG.Click
        Dim SelectedIndex As Integer = List_Boot_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath & "\docs\Temp\Boot\" & "Texture - " & SelectedIndex & ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Boot\" & "Texture - " & SelectedIndex & ".dds", 0, 0, 1, 0, 0)
        End If
    End Sub
    Private Sub Btn_Export_Boot_DDS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Boot_DDS.Click
        Dim SelectedIndex As Integer = List_Boot_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath & "\docs\Temp\Boot\" & "Texture - " & SelectedIndex & ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath & "\docs\Temp\Boot\" & "Texture - " & SelectedIndex & ".dds", 0, 0, 0, 0, 1)
        End If
    End Sub
    ''' <summary>
    ''' Code 4 marks boot for the HD dialog.
    ''' </summary>
    Private Sub Btn_BootStartHDProccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BootStartHDProccess.Click
        HDChanger.Data.Text = 4
        HDChanger.ShowDialog()
    End Sub
#End Region

#Region "<  Boot-Perview   >"
    ''' <summary>
    ''' Boot preview opening follows the same steps as boot, with its own label, list and HD button.
    ''' </summary>
    Private Sub BtnOpenBootPrw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpenBootPrw.Click
        lblBootPrwSaveData.Text = "No"
        BootPrw.Open(txtBootPrw_Adress, Btn_BootPrwStartHDProccess, List_BootPrw_Panel, Progress)
        For I = 0 To List_BootPrw_Panel.Items.Count - 1
            List_BootPrw_Panel.SelectedIndex = I
        Next
        If List_BootPrw_Panel.Items.Count > 0 Then List_BootPrw_Panel.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Boot preview textures come from the "Boot-Perview" folder and show in TextureBox_4.
    ''' </summary>
    Private Sub List_BootPrw_Panel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List_BootPrw_Panel.SelectedIndexChanged
        BootPrw.LoadTexture(Application.StartupPath & "\docs\Temp\Boot-Perview\" & "File.Bin" & ".unzlib", List_BootPrw_Panel.SelectedIndex, TextureBox_4, txt_BootPrwTexture_Width, txt_BootPrwTexture_Height, BootPrw_Image_Zoom_Slider)
    End Sub

    ''' <summary>
    ''' Reloads the preview bitmap for the selected index at the slider's zoom, skipping any error
    ''' along the way.
    ''' </summary>
    Private Sub BootPrw_Image_Zoom_Slider_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BootPrw_Image_Zoom_Slider.Scroll
        On Error Resume Next
        Dim Texture As Bitmap
        Dim SelectedIndex As Integer = List_BootPrw_Panel.SelectedIndex
        Texture = New Bitmap(Application.StartupPath & "\docs\Temp\Boot-Perview\" & "Texture - " & SelectedIndex & ".dds.bmp")
        Manager.Texture.ZoomImage(TextureBox_4, Texture, BootPrw_Image_Zoom_Slider.Value, txt_BootPrwTexture_Width.Text, _
                                     txt_BootPrwTexture_Height.Text, True)

    End Sub

#End Region

End Class
