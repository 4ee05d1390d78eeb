' Partial MainForm handlers for the boot-preview, glove and turf tabs, plus the save, HD-process
' and help menus. Opening a glove or turf file fills its list. Each selection change loads that
' entry's texture into the tab's preview box. The zoom sliders and export buttons then work on
' per-index files under docs\Temp named "Texture - N.dds" and "Texture - N.dds.bmp". The save
' items pack and write a tab's working file only while that tab's save label reads "Yes". With
' Option Strict Off, integers can be assigned to Text properties and mixed into paths with & and +
' without explicit conversion.
Option Strict Off
Option Explicit On
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "BootPrw"
#Region "File_Editing_Buttoms"
    ''' <summary>
    ''' Re-reads the selected entry's cached bitmap on every slider change and hands it to ZoomImage
    ''' with the slider value and the width and height text. On Error Resume Next passes over any
    ''' error, such as a missing .bmp for the current index, so the handler never raises.
    ''' </summary>
    Private Sub BootPrw_Image_Zoom_Slider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BootPrw_Image_Zoom_Slider.ValueChanged
        On Error Resume Next
        Dim BootPrw_Bmp As Bitmap
        Dim File_Index As Integer = List_BootPrw_Panel.SelectedIndex
        ' The path is built from SelectedIndex: entry 2 gives "Texture - 2.dds.bmp" under
        ' Boot-Perview. With no selection the index is -1, which gives "Texture - -1.dds.bmp".
        BootPrw_Bmp = New Bitmap(Application.StartupPath + "\docs\Temp\Boot-Perview\Texture - " & File_Index & ".dds.bmp")
        Manager.Texture.ZoomImage(TextureBox_4, BootPrw_Bmp, BootPrw_Image_Zoom_Slider.Value, txt_BootPrwTexture_Width.Text, txt_BootPrwTexture_Height.Text, True)
    End Sub

    ''' <summary>
    ''' The four export handlers differ only in which of Convert's five flags is True. BMP sets the
    ''' first, JPG the second, PNG the third and DDS the fifth. The fourth is False in every export
    ''' call in this file.
    ''' </summary>
    Private Sub Btn_Export_BootPrw_BMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_BootPrw_BMP.Click
        Dim File_Index As Integer = List_BootPrw_Panel.SelectedIndex
        ' Convert runs only when the selected entry's .dds exists. With no selection the name
        ' becomes "Texture - -1.dds", so this check normally fails and the click does nothing.
        If Fs.FileExists(Application.StartupPath + "\docs\Temp\Boot-Perview\Texture - " + File_Index.ToString + ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath + "\docs\Temp\Boot-Perview\Texture - " + File_Index.ToString + ".dds", True, False, False, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Same guard as the BMP export, with the second flag set.
    ''' </summary>
    Private Sub Btn_Export_BootPrw_JPG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_BootPrw_JPG.Click
        Dim File_Index As Integer = List_BootPrw_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath + "\docs\Temp\Boot-Perview\Texture - " + File_Index.ToString + ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath + "\docs\Temp\Boot-Perview\Texture - " + File_Index.ToString + ".dds", False, True, False, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Same guard as the BMP export, with the third flag set.
    ''' </summary>
    Private Sub Btn_Export_BootPrw_PNG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_BootPrw_PNG.Click
        Dim File_Index As Integer = List_BootPrw_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath + "\docs\Temp\Boot-Perview\Texture - " + File_Index.ToString + ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath + "\docs\Temp\Boot-Perview\Texture - " + File_Index.ToString + ".dds", False, False, True, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Same guard as the BMP export, with the fifth flag set.
    ''' </summary>
    Private Sub Btn_Export_BootPrw_DDS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_BootPrw_DDS.Click
        Dim File_Index As Integer = List_BootPrw_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath + "\docs\Temp\Boot-Perview\Texture - " + File_Index.ToString + ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath + "\docs\Temp\Boot-Perview\Texture - " + File_Index.ToString + ".dds", False, False, False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' HDChanger is told which tab called it through the number written to its Data box. 5 is boot
    ''' preview, and glove and turf below use 6 and 7. These are the same numbers
    ''' HDProcessToolStripMenuItem_Click computes for those tabs. ShowDialog blocks the form until
    ''' HDChanger closes.
    ''' </summary>
    Private Sub Btn_BootPrwStartHDProccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BootPrwStartHDProccess.Click
        HDChanger.Data.Text = 5
        HDChanger.ShowDialog()
    End Sub
#End Region
#End Region
#Region "Glove"
    ''' <summary>
    ''' Resetting the save flag to "No" keeps mnuSave_Glove_Click from packing or saving until the
    ''' label reads "Yes" again. Glove.Open is handed the path box, this tab's HD button, the list
    ''' and the shared progress bar.
    ''' </summary>
    Private Sub BtnOpenGlove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpenGlove.Click
        lblGloveSaveData.Text = "No"
        Glove.Open(txtGlove_Adress, Btn_GloveStartHDProccess, List_Glove_Panel, Progress)
        ' Selecting each entry in turn fires SelectedIndexChanged, and so Glove.LoadTexture, once
        ' for every texture before the view returns to the first. With no items, as after a
        ' cancelled dialog, both are skipped.
        For Index As Integer = 0 To List_Glove_Panel.Items.Count - 1
            List_Glove_Panel.SelectedIndex = Index
        Next
        If List_Glove_Panel.Items.Count > 0 Then List_Glove_Panel.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Each selection passes the unpacked glove container and the chosen index to
    ''' Glove.LoadTexture. It also passes this tab's preview box, size boxes and zoom slider, so the
    ''' texture shown always follows the list.
    ''' </summary>
    Private Sub List_Glove_Panel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List_Glove_Panel.SelectedIndexChanged
        Glove.LoadTexture(Application.StartupPath + "\docs\Temp\Glove\File.Bin.unzlib", List_Glove_Panel.SelectedIndex, TextureBox_5, txt_GloveTexture_Width, txt_GloveTexture_Height, Glove_Image_Zoom_Slider)
    End Sub
#Region "File_Editing_Buttoms"
    ''' <summary>
    ''' Same body as the ValueChanged handler below, so dragging and direct value changes both
    ''' re-zoom the glove preview. Errors are passed over in the same way.
    ''' </summary>
    Private Sub Glove_Image_Zoom_Slider_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Glove_Image_Zoom_Slider.Scroll
        On Error Resume Next
        Dim Gloves_Bmp As Bitmap
        Dim File_Index As Integer = List_Glove_Panel.SelectedIndex
        Gloves_Bmp = New Bitmap(Application.StartupPath + "\docs\Temp\Glove\Texture - " & File_Index & ".dds.bmp")
        Manager.Texture.ZoomImage(TextureBox_5, Gloves_Bmp, Glove_Image_Zoom_Slider.Value, txt_GloveTexture_Width.Text, txt_GloveTexture_Height.Text, True)
    End Sub

    ''' <summary>
    ''' Reloads "Texture - N.dds.bmp" for the selected glove and zooms TextureBox_5 to the slider
    ''' value, using the width and height shown in the text boxes.
    ''' </summary>
    Private Sub Glove_Image_Zoom_Slider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Glove_Image_Zoom_Slider.ValueChanged
        On Error Resume Next
        Dim Gloves_Bmp As Bitmap
        Dim File_Index As Integer = List_Glove_Panel.SelectedIndex
        Gloves_Bmp = New Bitmap(Application.StartupPath + "\docs\Temp\Glove\Texture - " & File_Index & ".dds.bmp")
        Manager.Texture.ZoomImage(TextureBox_5, Gloves_Bmp, Glove_Image_Zoom_Slider.Value, txt_GloveTexture_Width.Text, txt_GloveTexture_Height.Text, True)
    End Sub

    ''' <summary>
    ''' Glove exports follow the same pattern as the boot-preview ones, guarded by the existence of
    ''' the selected entry's .dds in docs\Temp\Glove.
    ''' </summary>
    Private Sub Btn_Export_Glove_BMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Glove_BMP.Click
        Dim File_Index As Integer = List_Glove_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath + "\docs\Temp\Glove\Texture - " + File_Index.ToString + ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath + "\docs\Temp\Glove\Texture - " + File_Index.ToString + ".dds", True, False, False, False, False)
        End If
    End Sub

    ''' <summary>
    ''' JPG export for gloves, with the second Convert flag set.
    ''' </summary>
    Private Sub Btn_Export_Glove_JPG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Glove_JPG.Click
        Dim File_Index As Integer = List_Glove_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath + "\docs\Temp\Glove\Texture - " + File_Index.ToString + ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath + "\docs\Temp\Glove\Texture - " + File_Index.ToString + ".dds", False, True, False, False, False)
        End If
    End Sub

    ''' <summary>
    ''' PNG export for gloves, with the third Convert flag set.
    ''' </summary>
    Private Sub Btn_Export_Glove_PNG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Glove_PNG.Click
        Dim File_Index As Integer = List_Glove_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath + "\docs\Temp\Glove\Texture - " + File_Index.ToString + ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath + "\docs\Temp\Glove\Texture - " + File_Index.ToString + ".dds", False, False, True, False, False)
        End If
    End Sub

    ''' <summary>
    ''' DDS export for gloves, with the fifth Convert flag set.
    ''' </summary>
    Private Sub Btn_Export_Glove_DDS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Glove_DDS.Click
        Dim File_Index As Integer = List_Glove_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath + "\docs\Temp\Glove\Texture - " + File_Index.ToString + ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath + "\docs\Temp\Glove\Texture - " + File_Index.ToString + ".dds", False, False, False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Tab number 6 tells HDChanger the request comes from the glove tab, matching SelectedIndex 4
    ''' plus 2 in the HD menu handler.
    ''' </summary>
    Private Sub Btn_GloveStartHDProccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GloveStartHDProccess.Click
        HDChanger.Data.Text = 6
        HDChanger.ShowDialog()
    End Sub
#End Region
#End Region
#Region "Truf"
    ''' <summary>
    ''' Same sequence as the glove open. The save flag goes to "No", then Truf.Open fills the turf
    ''' list, and the selection pass that follows loads each entry.
    ''' </summary>
    Private Sub BtnOpenTruf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpenTruf.Click
        lblTrufSaveData.Text = "No"
        Truf.Open(txtTruf_Adress, Btn_TrufStartHDProccess, List_Truf_Panel, Progress)
        ' This is the same pass as for gloves, running the SelectedIndexChanged handler once per
        ' entry.
        For Index As Integer = 0 To List_Truf_Panel.Items.Count - 1
            List_Truf_Panel.SelectedIndex = Index
        Next
        If List_Truf_Panel.Items.Count > 0 Then List_Truf_Panel.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Unlike the glove handler, no index is passed. ReadTexture gets the packed File.Bin path (not
    ''' an .unzlib one) with this tab's preview controls, so every selection makes the same call.
    ''' </summary>
    Private Sub List_Truf_Panel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List_Truf_Panel.SelectedIndexChanged
        Truf.ReadTexture(Application.StartupPath + "\docs\Temp\Truf\File.Bin", TextureBox_6, txt_TrufTexture_Width, txt_TrufTexture_Height, Truf_Image_Zoom_Slider)
    End Sub

#Region "File_Editing_Buttoms"
    ''' <summary>
    ''' Scroll and ValueChanged share one body for the turf preview, zooming TextureBox_6 from the
    ''' selected index's cached bitmap. Errors are passed over.
    ''' </summary>
    Private Sub Truf_Image_Zoom_Slider_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Truf_Image_Zoom_Slider.Scroll
        On Error Resume Next
        Dim Truf_Bmp As Bitmap
        Dim File_Index As Integer = List_Truf_Panel.SelectedIndex
        Truf_Bmp = New Bitmap(Application.StartupPath + "\docs\Temp\Truf\Texture - " & File_Index & ".dds.bmp")
        Manager.Texture.ZoomImage(TextureBox_6, Truf_Bmp, Truf_Image_Zoom_Slider.Value, txt_TrufTexture_Width.Text, txt_TrufTexture_Height.Text, True)
    End Sub

    ''' <summary>
    ''' Reloads the selected turf bitmap and applies the slider value, using the turf width and
    ''' height boxes.
    ''' </summary>
    Private Sub Truf_Image_Zoom_Slider_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Truf_Image_Zoom_Slider.ValueChanged
        On Error Resume Next
        Dim Truf_Bmp As Bitmap
        Dim File_Index As Integer = List_Truf_Panel.SelectedIndex
        Truf_Bmp = New Bitmap(Application.StartupPath + "\docs\Temp\Truf\Texture - " & File_Index & ".dds.bmp")
        Manager.Texture.ZoomImage(TextureBox_6, Truf_Bmp, Truf_Image_Zoom_Slider.Value, txt_TrufTexture_Width.Text, txt_TrufTexture_Height.Text, True)
    End Sub

    ''' <summary>
    ''' Turf exports look for "Texture - N.dds" in docs\Temp\Truf and pick the output format by flag
    ''' position, as for the other tabs.
    ''' </summary>
    Private Sub Btn_Export_Truf_BMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Truf_BMP.Click
        Dim File_Index As Integer = List_Truf_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath + "\docs\Temp\Truf\Texture - " + File_Index.ToString + ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath + "\docs\Temp\Truf\Texture - " + File_Index.ToString + ".dds", True, False, False, False, False)
        End If
    End Sub

    ''' <summary>
    ''' JPG export for turf, with the second Convert flag set.
    ''' </summary>
    Private Sub Btn_Export_Truf_JPG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Truf_JPG.Click
        Dim File_Index As Integer = List_Truf_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath + "\docs\Temp\Truf\Texture - " + File_Index.ToString + ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath + "\docs\Temp\Truf\Texture - " + File_Index.ToString + ".dds", False, True, False, False, False)
        End If
    End Sub

    ''' <summary>
    ''' PNG export for turf, with the third Convert flag set.
    ''' </summary>
    Private Sub Btn_Export_Truf_PNG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Truf_PNG.Click
        Dim File_Index As Integer = List_Truf_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath + "\docs\Temp\Truf\Texture - " + File_Index.ToString + ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath + "\docs\Temp\Truf\Texture - " + File_Index.ToString + ".dds", False, False, True, False, False)
        End If
    End Sub

    ''' <summary>
    ''' DDS export for turf, with the fifth Convert flag set.
    ''' </summary>
    Private Sub Btn_Export_Truf_DDS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export_Truf_DDS.Click
        Dim File_Index As Integer = List_Truf_Panel.SelectedIndex
        If Fs.FileExists(Application.StartupPath + "\docs\Temp\Truf\Texture - " + File_Index.ToString + ".dds") = True Then
            Manager.Texture.Convert(Application.StartupPath + "\docs\Temp\Truf\Texture - " + File_Index.ToString + ".dds", False, False, False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Tab number 7 marks the turf tab for HDChanger.
    ''' </summary>
    Private Sub Btn_TrufStartHDProccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_TrufStartHDProccess.Click
        HDChanger.Data.Text = 7
        HDChanger.ShowDialog()
    End Sub
#End Region
#End Region
#Region "Saving Files"
    ''' <summary>
    ''' The save items for face, hair, ball, boot, boot preview and glove share one sequence. First
    ''' the flag label is checked, then any old .zlib is deleted. Galteto_Pack is then run on the
    ''' .unzlib working file, and the resulting .unzlib.zlib is offered to Manager.Save.
    ''' </summary>
    Private Sub mnuSave_Face_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave_Face.Click
        If lblFaceSaveData.Text = "Yes" Then
            ' Removing the old packed file first means the file handed to Manager.Save can only
            ' come from this Galteto_Pack call, not from an earlier save.
            If Fs.FileExists(Application.StartupPath + "\docs\Temp\Face\File.Bin.unzlib.zlib") Then Kill(Application.StartupPath + "\docs\Temp\Face\File.Bin.unzlib.zlib")
            Data_Edit.Galteto_Pack(Application.StartupPath + "\docs\Temp\Face\File.Bin.unzlib")
            ' Manager.Save gets a dialog title, a *.Bin filter and the packed file. Only a True
            ' result shows the 5000 ms info notification, so a cancelled or failed save stays
            ' silent.
            If Manager.Save("Save Edited Face File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath + "\docs\Temp\Face\File.Bin.unzlib.zlib") = True Then
                Manager.CreateNotify("Successfull Edited Face File Save", 5000, ToolTipIcon.Info)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hair uses its own label and docs\Temp\Hair folder, with the same delete, pack and save
    ''' order.
    ''' </summary>
    Private Sub mnuSave_Hair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave_Hair.Click
        If lblHairSaveData.Text = "Yes" Then
            If Fs.FileExists(Application.StartupPath + "\docs\Temp\Hair\File.Bin.unzlib.zlib") Then Kill(Application.StartupPath + "\docs\Temp\Hair\File.Bin.unzlib.zlib")
            Data_Edit.Galteto_Pack(Application.StartupPath + "\docs\Temp\Hair\File.Bin.unzlib")
            If Manager.Save("Save Edited Hair File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath + "\docs\Temp\Hair\File.Bin.unzlib.zlib") = True Then
                Manager.CreateNotify("Successfull Edited Hair File Save", 5000, ToolTipIcon.Info)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ball saves from docs\Temp\Ball, gated by lblBallSaveData.
    ''' </summary>
    Private Sub mnuSave_Ball_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave_Ball.Click
        If lblBallSaveData.Text = "Yes" Then
            If Fs.FileExists(Application.StartupPath + "\docs\Temp\Ball\File.Bin.unzlib.zlib") Then Kill(Application.StartupPath + "\docs\Temp\Ball\File.Bin.unzlib.zlib")
            Data_Edit.Galteto_Pack(Application.StartupPath + "\docs\Temp\Ball\File.Bin.unzlib")
            If Manager.Save("Save Edited Ball File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath + "\docs\Temp\Ball\File.Bin.unzlib.zlib") = True Then
                Manager.CreateNotify("Successfull Edited Ball File Save", 5000, ToolTipIcon.Info)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Boot saves from docs\Temp\Boot, gated by lblBootSaveData.
    ''' </summary>
    Private Sub mnuSave_Boot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave_Boot.Click
        If lblBootSaveData.Text = "Yes" Then
            If Fs.FileExists(Application.StartupPath + "\docs\Temp\Boot\File.Bin.unzlib.zlib") Then Kill(Application.StartupPath + "\docs\Temp\Boot\File.Bin.unzlib.zlib")
            Data_Edit.Galteto_Pack(Application.StartupPath + "\docs\Temp\Boot\File.Bin.unzlib")
            If Manager.Save("Save Edited Boot File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath + "\docs\Temp\Boot\File.Bin.unzlib.zlib") = True Then
                Manager.CreateNotify("Successfull Edited Boot File Save", 5000, ToolTipIcon.Info)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Boot preview saves from the Boot-Perview folder, whose name must match the folder used by
    ''' the export and zoom handlers above.
    ''' </summary>
    Private Sub mnuSave_BootPrw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave_BootPrw.Click
        If lblBootPrwSaveData.Text = "Yes" Then
            If Fs.FileExists(Application.StartupPath + "\docs\Temp\Boot-Perview\File.Bin.unzlib.zlib") Then Kill(Application.StartupPath + "\docs\Temp\Boot-Perview\File.Bin.unzlib.zlib")
            Data_Edit.Galteto_Pack(Application.StartupPath + "\docs\Temp\Boot-Perview\File.Bin.unzlib")
            If Manager.Save("Save Edited Boot-Perview File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath + "\docs\Temp\Boot-Perview\File.Bin.unzlib.zlib") = True Then
                Manager.CreateNotify("Successfull Edited Boot-Perview File Save", 5000, ToolTipIcon.Info)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Glove saves from docs\Temp\Glove, after packing the same File.Bin.unzlib that
    ''' List_Glove_Panel_SelectedIndexChanged reads textures from.
    ''' </summary>
    Private Sub mnuSave_Glove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave_Glove.Click
        If lblGloveSaveData.Text = "Yes" Then
            If Fs.FileExists(Application.StartupPath + "\docs\Temp\Glove\File.Bin.unzlib.zlib") Then Kill(Application.StartupPath + "\docs\Temp\Glove\File.Bin.unzlib.zlib")
            Data_Edit.Galteto_Pack(Application.StartupPath + "\docs\Temp\Glove\File.Bin.unzlib")
            If Manager.Save("Save Edited Glove File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath + "\docs\Temp\Glove\File.Bin.unzlib.zlib") = True Then
                Manager.CreateNotify("Successfull Edited Glove File Save", 5000, ToolTipIcon.Info)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turf skips the delete-and-pack steps. The File.Bin in docs\Temp\Truf is offered to
    ''' Manager.Save as it stands, which is the same file ReadTexture loads from.
    ''' </summary>
    Private Sub mnuSave_Truf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave_Truf.Click
        If lblTrufSaveData.Text = "Yes" Then
            If Manager.Save("Save Edited Truf File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath + "\docs\Temp\Truf\File.Bin") = True Then
                Manager.CreateNotify("Successfull Edited Truf File Save", 5000, ToolTipIcon.Info)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens HDProcess for the selected tab, with the kind that tab's "HD Proccess" button gives
    ''' HDChanger; it does nothing while that button is disabled, before a file is open.
    ''' </summary>
    Private Sub HDProcessToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HDProcessToolStripMenuItem.Click
        ' The array order must match the tab order, because SelectedIndex indexes it directly. Tab
        ' 0 is face, 1 ball, 2 boot, 3 boot preview, 4 glove and 5 turf.
        Dim Buttons() As ToolStripButton = {Btn_FaceStartHDProccess, Btn_BallStartHDProccess, Btn_BootStartHDProccess, Btn_BootPrwStartHDProccess, Btn_GloveStartHDProccess, Btn_TrufStartHDProccess}
        If Buttons(TabControl1.SelectedIndex).Enabled = False Then Return
        ' Ball is 3 and each later tab one more, up to 7 for turf.
        Dim [Type] As Integer = TabControl1.SelectedIndex + 2
        ' The face tab covers two kinds. Type starts at 0 and becomes 1 when the face radio button
        ' is checked, or 2 when hair is. If neither is checked it stays 0.
        If TabControl1.SelectedIndex = 0 Then
            [Type] = 0
            If RdBtn_Face.Checked = True Then [Type] = 1
            If RdBtn_Hair.Checked = True Then [Type] = 2
        End If
        ' With Option Strict Off the integer is written into HDProcess's Data box as text. Show
        ' opens it modelessly, unlike the ShowDialog calls used for HDChanger.
        HDProcess.Data.Text = [Type]
        HDProcess.Show()
    End Sub
#End Region

#Region "Help"
    ''' <summary>
    ''' Shows the WindowSetting form modelessly, so the main form stays usable.
    ''' </summary>
    Private Sub WindowSettingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowSettingToolStripMenuItem.Click
        WindowSetting.Show()
    End Sub

    Private Sub LanreLinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanreLinToolStripMenuItem.Click
        ' Hands a web address to explorer.exe through Shell, which opens it with the system's
        ' default handler in a maximized, focused window.
        Shell("explorer.exe https://www.facebook.com/SampleAuthor.FansPage", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Shows the about box modelessly.
    ''' </summary>
    Private Sub HDStudio2012ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HDStudio2012ToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    Private Sub GaltetoCoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GaltetoCoToolStripMenuItem.Click
        ' Same Shell and explorer.exe call as above, with a different web address.
        Shell("explorer.exe https://www.sample-team.example", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub VideoTutorialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoTutorialToolStripMenuItem.Click
        ' Only shows an information message box. No file or page is opened.
        MsgBox("You can download the video tutorial for this tool from topics in Evo-Web.co.uk community , Moddingway , and also Sample Team co. © web site", MsgBoxStyle.Information)
    End Sub
#End Region

End Class
